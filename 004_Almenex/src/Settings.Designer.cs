using System.ComponentModel;
using System.Configuration;
using System.Diagnostics;

namespace Almenex
{
    [EditorBrowsable(EditorBrowsableState.Advanced)]
    internal sealed class Settings : ApplicationSettingsBase
    {
        private static Settings defaultInstance = new Settings();

        [DebuggerNonUserCode]
        public Settings()
        {
        }

        public static Settings Default
        {
            get
            {
                return defaultInstance;
            }
        }
    }
}
