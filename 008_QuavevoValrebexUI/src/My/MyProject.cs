namespace Quavevo.Valrebex.UI.My
{
    /// <summary>
    /// Lets code reach the application services through My.MyProject.Application, as Visual Basic's My.Application.
    /// </summary>
    [global::Microsoft.VisualBasic.HideModuleNameAttribute()]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    internal static class MyProject
    {
        private static readonly MyApplication _application = new MyApplication();

        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Application")]
        internal static MyApplication Application
        {
            get { return _application; }
        }
    }
}
