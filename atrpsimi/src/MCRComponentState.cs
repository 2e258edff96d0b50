namespace atrpsimi
{
  /// <summary internal= "true">
  /// The component data that the static constructor of atrpsimic hands to the MATLAB runtime:
  /// the component's name, no key data, and no extra paths or options.
  /// </summary>
  internal class MCRComponentState
  {
    internal static string MCC_atrpsimi_name_data= "atrpsimi";

    internal static string MCC_atrpsimi_root_data= "";

    internal static string MCC_atrpsimi_public_data= "";

    internal static string MCC_atrpsimi_session_data= "";

    internal static string[] MCC_atrpsimi_matlabpath_data= new string[0];

    internal static string[] MCC_atrpsimi_classpath_data= new string[0];

    internal static string MCC_atrpsimi_libpath_data= "";

    internal static string[] MCC_atrpsimi_mcr_application_options= new string[0];

    internal static string[] MCC_atrpsimi_mcr_runtime_options= new string[0];

    internal static string MCC_atrpsimi_mcr_pref_dir= "";

    internal static string[] MCC_atrpsimi_set_warning_state= new string[0];
  }
}
