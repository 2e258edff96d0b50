namespace atrpsimi
{
  using System;
  using System.Reflection;
  using MathWorks.MATLAB.NET.Utility;
  using MathWorks.MATLAB.NET.Arrays;

  #region Class atrpsimic
 
  /// <summary>
  /// The atrpsimic class provides a CLS compliant, Object (native) interface to the MATLAB
  /// functions contained in the files:
  /// <newpara></newpara>
  /// atrpi.m
  /// <newpara></newpara>
  /// atrpsimi.m
  /// </summary>
  public class atrpsimic : IDisposable
  {
    #region Constructors

    /// <summary internal= "true">
    /// The static constructor instantiates and initializes the MATLAB Compiler Runtime
    /// instance.
    /// </summary>
    static atrpsimic()
    { 
      Assembly assembly= Assembly.GetExecutingAssembly();
   
      string ctfFilePath= assembly.Location;
   
      int lastDelimeterIndex= ctfFilePath.LastIndexOfAny(new char[]{'\\', '/'});
   
      ctfFilePath= ctfFilePath.Remove(lastDelimeterIndex, (ctfFilePath.Length - lastDelimeterIndex));

      if (MWMCR.InitializeApplication(new string[0]))
      {
        mcr= new MWMCR(MCRComponentState.MCC_atrpsimi_name_data,
                       MCRComponentState.MCC_atrpsimi_root_data,
                       MCRComponentState.MCC_atrpsimi_public_data,
                       MCRComponentState.MCC_atrpsimi_session_data,
                       MCRComponentState.MCC_atrpsimi_matlabpath_data,
                       MCRComponentState.MCC_atrpsimi_classpath_data,
                       MCRComponentState.MCC_atrpsimi_libpath_data,
                       MCRComponentState.MCC_atrpsimi_mcr_application_options,
                       MCRComponentState.MCC_atrpsimi_mcr_runtime_options,
                       MCRComponentState.MCC_atrpsimi_mcr_pref_dir,
                       MCRComponentState.MCC_atrpsimi_set_warning_state,
                       ctfFilePath, true);
      }
    }
    
    /// <summary>
    /// Constructs a new instance of the atrpsimic class.
    /// </summary>
    public atrpsimic()
    {
    }
    #endregion Constructors

    #region Finalize

    /// <summary internal= "true">
    /// Class destructor called by the CLR garbage collector.
    /// </summary>
    ~atrpsimic()
    {
      Dispose(false);
    }
    #endregion Finalize

    #region Dispose

    /// <summary>
    /// Frees the native resources associated with this object
    /// </summary>
    public void Dispose()
    {
      Dispose(true);
   
      GC.SuppressFinalize(this);
    }
    #endregion Dispose

    #region Protected Methods

    /// <summary internal= "true">
    /// Utility function for disposing instances of atrpsimic
    /// </summary>
    protected virtual void Dispose(bool disposing)
    {
      if(! disposed)
      {
        disposed= true;
      }
    }
    #endregion Protected Methods

    #region Public Methods

    /// <summary>
    /// Provides the standard interface to call the atrpi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:th = (0:360)/180*pi; Picture = plot(sin(th), cos(2*th));
    ///
    /// </remarks>
    ///
    ///
    public MWArray atrpi()
    {
      return mcr.EvaluateFunction("atrpi", new MWArray[]{});
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:th = (0:360)/180*pi; Picture = plot(sin(th), cos(2*th));
    ///
    /// </remarks>
    ///
    ///
    /// <param name="t">Input argument #1</param>
    ///
    public MWArray atrpi(MWArray t)
    {
      return mcr.EvaluateFunction("atrpi", t);
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:th = (0:360)/180*pi; Picture = plot(sin(th), cos(2*th));
    ///
    /// </remarks>
    ///
    ///
    /// <param name="t">Input argument #1</param>
    ///
    /// <param name="y">Input argument #2</param>
    ///
    public MWArray atrpi(MWArray t, MWArray y)
    {
      return mcr.EvaluateFunction("atrpi", t, y);
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:th = (0:360)/180*pi; Picture = plot(sin(th), cos(2*th));
    ///
    /// </remarks>
    ///
    ///
    /// <param name="t">Input argument #1</param>
    ///
    /// <param name="y">Input argument #2</param>
    ///
    /// <param name="atrpc">Input argument #3</param>
    ///
    public MWArray atrpi(MWArray t, MWArray y, MWArray atrpc)
    {
      return mcr.EvaluateFunction("atrpi", t, y, atrpc);
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:th = (0:360)/180*pi; Picture = plot(sin(th), cos(2*th));
    ///
    /// </remarks>
    ///
    /// <param name="numArgsOut">The desired number of arguments to be returned from the
    /// function</param>
    ///
    ///
    public MWArray[] atrpi(int numArgsOut)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrpi", new MWArray[]{});
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:th = (0:360)/180*pi; Picture = plot(sin(th), cos(2*th));
    ///
    /// </remarks>
    ///
    /// <param name="numArgsOut">The desired number of arguments to be returned from the
    /// function</param>
    ///
    /// <param name="t">Input argument #1</param>
    ///
    public MWArray[] atrpi(int numArgsOut, MWArray t)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrpi", t);
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:th = (0:360)/180*pi; Picture = plot(sin(th), cos(2*th));
    ///
    /// </remarks>
    ///
    /// <param name="numArgsOut">The desired number of arguments to be returned from the
    /// function</param>
    ///
    /// <param name="t">Input argument #1</param>
    ///
    /// <param name="y">Input argument #2</param>
    ///
    public MWArray[] atrpi(int numArgsOut, MWArray t, MWArray y)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrpi", t, y);
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:th = (0:360)/180*pi; Picture = plot(sin(th), cos(2*th));
    ///
    /// </remarks>
    ///
    /// <param name="numArgsOut">The desired number of arguments to be returned from the
    /// function</param>
    ///
    /// <param name="t">Input argument #1</param>
    ///
    /// <param name="y">Input argument #2</param>
    ///
    /// <param name="atrpc">Input argument #3</param>
    ///
    public MWArray[] atrpi(int numArgsOut, MWArray t, MWArray y, MWArray atrpc)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrpi", t, y, atrpc);
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:th = (0:360)/180*pi; Picture = plot(sin(th), cos(2*th));
    ///
    /// </remarks>
    ///
    /// <param name="numArgsOut">The desired number of arguments to be returned from the
    /// function</param>
    /// <param name="argsOut">Array of MWArray output arguments</param>
    /// <param name="argsIn">Array of MWArray input arguments</param>
    ///
    ///
    public
            void atrpi(int numArgsOut, ref MWArray[] argsOut, MWArray[] argsIn)
    {
      mcr.EvaluateFunction("atrpi", numArgsOut, ref argsOut, argsIn);
   }
   
    /// <summary>
    /// Provides the standard interface to call the atrpsimi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:Matlab support function call sequence:
    /// </remarks>
    ///
    ///
    public void atrpsimi()
    {
      mcr.EvaluateFunction(0, "atrpsimi", new MWArray[]{});
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpsimi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:Matlab support function call sequence:
    /// </remarks>
    ///
    ///
    /// <param name="iniconst">Input argument #1</param>
    ///
    public void atrpsimi(MWArray iniconst)
    {
      mcr.EvaluateFunction(0, "atrpsimi", iniconst);
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpsimi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:Matlab support function call sequence:
    /// </remarks>
    ///
    /// <param name="numArgsOut">The desired number of arguments to be returned from the
    /// function</param>
    ///
    ///
    public MWArray[] atrpsimi(int numArgsOut)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrpsimi", new MWArray[]{});
   }
   
   
    /// <summary>
    /// Provides the standard interface to call the atrpsimi MATLAB function.
    /// </summary>
    ///
    /// <remarks>
    ///
    /// M-Documentation:Matlab support function call sequence:
    /// </remarks>
    ///
    /// <param name="numArgsOut">The desired number of arguments to be returned from the
    /// function</param>
    ///
    /// <param name="iniconst">Input argument #1</param>
    ///
    public MWArray[] atrpsimi(int numArgsOut, MWArray iniconst)
    {
      return mcr.EvaluateFunction(numArgsOut, "atrpsimi", iniconst);
   }
   
   #endregion Public Methods

    #region Member Variables

    private static MWMCR mcr= null;

    private bool disposed= false;
    #endregion Member Variables
  }
  #endregion Class atrpsimic
}
