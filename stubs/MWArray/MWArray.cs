// Stand-in for the MATLAB runtime's .NET array types (MathWorks.MATLAB.NET.Arrays), with only
// the members that the components and the main window call. It is not the MATLAB runtime.

namespace MathWorks.MATLAB.NET.Arrays
{
  /// <summary>
  /// An array handed to or returned from an M-function.
  /// </summary>
  public abstract class MWArray
  {
  }

  /// <summary>
  /// A real double array, kept as a row of values.
  /// </summary>
  public class MWNumericArray : MWArray
  {
    private readonly double[] values;

    public MWNumericArray(double[] values)
    {
      this.values= (double[])values.Clone();
    }

    /// <summary>
    /// The values, in MATLAB's column-major order.
    /// </summary>
    public double[] ToVector()
    {
      return (double[])values.Clone();
    }
  }
}
