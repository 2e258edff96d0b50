namespace atrpsim
{
  /// <summary internal= "true">
  /// The component data that the static constructor of atrpsimc hands to the MATLAB runtime:
  /// the component's name, no key data, and no extra paths or options.
  /// </summary>
  internal class MCRComponentState
  {
    internal static string MCC_atrpsim_name_data= "atrpsim";

    internal static string MCC_atrpsim_root_data= "";

    internal static string MCC_atrpsim_public_data= "";

    internal static string MCC_atrpsim_session_data= "";

    internal static string[] MCC_atrpsim_matlabpath_data= new string[0];

    internal static string[] MCC_atrpsim_classpath_data= new string[0];

    internal static string MCC_atrpsim_libpath_data= "";

    internal static string[] MCC_atrpsim_mcr_application_options= new string[0];

    internal static string[] MCC_atrpsim_mcr_runtime_options= new string[0];

    internal static string MCC_atrpsim_mcr_pref_dir= "";

    internal static string[] MCC_atrpsim_set_warning_state= new string[0];
  }
}
