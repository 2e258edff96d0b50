// Stand-in for the MATLAB runtime (MathWorks.MATLAB.NET.Utility.MWMCR), with only the members
// that the components call. It is not the MATLAB runtime.
using System;
using MathWorks.MATLAB.NET.Arrays;

namespace MathWorks.MATLAB.NET.Utility
{
  /// <summary>
  /// Runs the M-functions of one component.
  /// </summary>
  public class MWMCR
  {
    public static bool InitializeApplication(string[] options)
    {
      return true;
    }

    public MWMCR(string componentName, string rootData, string publicData, string sessionData,
                 string[] matlabPath, string[] classPath, string libPath,
                 string[] applicationOptions, string[] runtimeOptions, string prefDir,
                 string[] warningState, string componentPath, bool isLibrary)
    {
    }

    public MWArray EvaluateFunction(string functionName, params MWArray[] argsIn)
    {
      throw new NotImplementedException();
    }

    public MWArray[] EvaluateFunction(int numArgsOut, string functionName, params MWArray[] argsIn)
    {
      throw new NotImplementedException();
    }

    public void EvaluateFunction(string functionName, int numArgsOut, ref MWArray[] argsOut, MWArray[] argsIn)
    {
      throw new NotImplementedException();
    }
  }
}
