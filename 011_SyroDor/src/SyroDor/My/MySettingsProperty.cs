/*
 * Exposes the settings object as a static Settings property that returns MySettings.Default on
 * every read. The module attributes let Visual Basic code reach it without naming this class.
 */
namespace SyroDor.My
{
    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    [global::Microsoft.VisualBasic.HideModuleNameAttribute()]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    internal sealed class MySettingsProperty
    {

        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")]
        internal static global::SyroDor.My.MySettings Settings
        {
            get
            {
                return global::SyroDor.My.MySettings.Default;
            }
        }
    }
}
