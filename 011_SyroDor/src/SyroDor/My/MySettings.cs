namespace SyroDor.My
{
    /// <summary>
    /// The settings of the library, as Visual Basic's My.Settings; it holds no values yet.
    /// </summary>
    internal sealed partial class MySettings : global::System.Configuration.ApplicationSettingsBase
    {
        private static MySettings defaultInstance = (MySettings)Synchronized(new MySettings());

        public static MySettings Default
        {
            get { return defaultInstance; }
        }
    }
}
