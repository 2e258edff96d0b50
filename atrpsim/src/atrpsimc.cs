using System;
using System.Reflection;
using MathWorks.MATLAB.NET.Arrays;
using MathWorks.MATLAB.NET.Utility;

namespace atrpsim
{
  /// <summary>
  /// The atrpsimc class provides a CLS compliant interface to the M-functions
  /// atrp and atrpsims.
  /// </summary>
  public class atrpsimc : IDisposable
  {
    #region Constructors

    /// <summary internal= "true">
    /// The static constructor instantiates and initializes the MATLAB Common Runtime instance.
    /// </summary>
    static atrpsimc()
    {
      Assembly assembly= Assembly.GetExecutingAssembly();

      string ctfFilePath= assembly.Location;

      int lastDelimiter= ctfFilePath.LastIndexOfAny(new char[]{'\\', '/'});

      ctfFilePath= ctfFilePath.Remove(lastDelimiter, (ctfFilePath.Length - lastDelimiter));

      if (MWMCR.InitializeApplication(new string[0]))
      {
        mcr= new MWMCR(MCRComponentState.MCC_atrpsim_name_data,
                       MCRComponentState.MCC_atrpsim_root_data,
                       MCRComponentState.MCC_atrpsim_public_data,
                       MCRComponentState.MCC_atrpsim_session_data,
                       MCRComponentState.MCC_atrpsim_matlabpath_data,
                       MCRComponentState.MCC_atrpsim_classpath_data,
                       MCRComponentState.MCC_atrpsim_libpath_data,
                       MCRComponentState.MCC_atrpsim_mcr_application_options,
                       MCRComponentState.MCC_atrpsim_mcr_runtime_options,
                       MCRComponentState.MCC_atrpsim_mcr_pref_dir,
                       MCRComponentState.MCC_atrpsim_set_warning_state,
                       ctfFilePath, true);
      }
    }


    /// <summary>
    /// Constructs a new instance of the atrpsimc class.
    /// </summary>
    public atrpsimc()
    {
    }


    #endregion Constructors

    #region Finalize

    /// <summary internal= "true">
    /// Class destructor called by the CLR garbage collector.
    /// </summary>
    ~atrpsimc()
    {
      Dispose(false);
    }


    /// <summary>
    /// Frees the native resources associated with this object
    /// </summary>
    public void Dispose()
    {
      Dispose(true);

      GC.SuppressFinalize(this);
    }


    /// <summary internal= "true">
    /// Internal dispose function
    /// </summary>
    protected virtual void Dispose(bool disposing)
    {
      if (!disposed)
      {
        disposed= true;
      }
    }


    #endregion Finalize

    #region Methods

    /// <summary>
    /// Provides a single output, 0-input interface to the atrp M-function.
    /// </summary>
    public MWArray atrp()
    {
      return mcr.EvaluateFunction("atrp", new MWArray[]{});
    }


    /// <summary>
    /// Provides a single output, 1-input interface to the atrp M-function.
    /// </summary>
    /// <param name="t">Input argument.</param>
    public MWArray atrp(MWArray t)
    {
      return mcr.EvaluateFunction("atrp", t);
    }


    /// <summary>
    /// Provides a single output, 2-input interface to the atrp M-function.
    /// </summary>
    /// <param name="t">Input argument.</param>
    /// <param name="y">Input argument.</param>
    public MWArray atrp(MWArray t, MWArray y)
    {
      return mcr.EvaluateFunction("atrp", t, y);
    }


    /// <summary>
    /// Provides a single output, 3-input interface to the atrp M-function.
    /// </summary>
    /// <param name="t">Input argument.</param>
    /// <param name="y">Input argument.</param>
    /// <param name="atrpc">Input argument.</param>
    public MWArray atrp(MWArray t, MWArray y, MWArray atrpc)
    {
      return mcr.EvaluateFunction("atrp", t, y, atrpc);
    }


    /// <summary>
    /// Provides the standard 0-input interface to the atrp M-function.
    /// </summary>
    /// <param name="numArgsOut">The number of output arguments to return.</param>
    /// <returns>Array of MWArray output arguments.</returns>
    public MWArray[] atrp(int numArgsOut)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrp", new MWArray[]{});
    }


    /// <summary>
    /// Provides the standard 1-input interface to the atrp M-function.
    /// </summary>
    /// <param name="numArgsOut">The number of output arguments to return.</param>
    /// <param name="t">Input argument.</param>
    /// <returns>Array of MWArray output arguments.</returns>
    public MWArray[] atrp(int numArgsOut, MWArray t)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrp", t);
    }


    /// <summary>
    /// Provides the standard 2-input interface to the atrp M-function.
    /// </summary>
    /// <param name="numArgsOut">The number of output arguments to return.</param>
    /// <param name="t">Input argument.</param>
    /// <param name="y">Input argument.</param>
    /// <returns>Array of MWArray output arguments.</returns>
    public MWArray[] atrp(int numArgsOut, MWArray t, MWArray y)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrp", t, y);
    }


    /// <summary>
    /// Provides the standard 3-input interface to the atrp M-function.
    /// </summary>
    /// <param name="numArgsOut">The number of output arguments to return.</param>
    /// <param name="t">Input argument.</param>
    /// <param name="y">Input argument.</param>
    /// <param name="atrpc">Input argument.</param>
    /// <returns>Array of MWArray output arguments.</returns>
    public MWArray[] atrp(int numArgsOut, MWArray t, MWArray y, MWArray atrpc)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrp", t, y, atrpc);
    }


    /// <summary>
    /// Provides the standard N-input interface to the atrp M-function.
    /// </summary>
    /// <param name="numArgsOut">The number of output arguments to return.</param>
    /// <param name="argsOut">Array of MWArray output arguments.</param>
    /// <param name="argsIn">Array of MWArray input arguments.</param>
    public void atrp(int numArgsOut, ref MWArray[] argsOut, MWArray[] argsIn)
    {
      mcr.EvaluateFunction("atrp", numArgsOut, ref argsOut, argsIn);
    }



    /// <summary>
    /// Provides a void output, 0-input interface to the atrpsims M-function.
    /// </summary>
    public void atrpsims()
    {
      mcr.EvaluateFunction(0, "atrpsims", new MWArray[]{});
    }


    /// <summary>
    /// Provides a void output, 1-input interface to the atrpsims M-function.
    /// </summary>
    /// <param name="iniconst">Input argument.</param>
    public void atrpsims(MWArray iniconst)
    {
      mcr.EvaluateFunction(0, "atrpsims", iniconst);
    }


    /// <summary>
    /// Provides the standard 0-input interface to the atrpsims M-function.
    /// </summary>
    /// <param name="numArgsOut">The number of output arguments to return.</param>
    /// <returns>Array of MWArray output arguments.</returns>
    public MWArray[] atrpsims(int numArgsOut)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrpsims", new MWArray[]{});
    }


    /// <summary>
    /// Provides the standard 1-input interface to the atrpsims M-function.
    /// </summary>
    /// <param name="numArgsOut">The number of output arguments to return.</param>
    /// <param name="iniconst">Input argument.</param>
    /// <returns>Array of MWArray output arguments.</returns>
    public MWArray[] atrpsims(int numArgsOut, MWArray iniconst)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrpsims", iniconst);
    }


    #endregion Methods

    #region Class Members

    private static MWMCR mcr= null;

    private bool disposed= false;

    #endregion Class Members
  }
}
