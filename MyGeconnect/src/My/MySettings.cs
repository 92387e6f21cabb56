namespace MyGeconnect.My
{
    /// <summary>
    ///   The project's settings class named by MySettingsProperty.Designer.cs (it holds no settings).
    /// </summary>
    internal sealed class MySettings : global::System.Configuration.ApplicationSettingsBase
    {
        private static readonly MySettings defaultInstance = (MySettings)Synchronized(new MySettings());

        public static MySettings Default
        {
            get
            {
                return defaultInstance;
            }
        }
    }
}
