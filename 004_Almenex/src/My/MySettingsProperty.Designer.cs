using System.ComponentModel.Design;
using System.Diagnostics;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Almenex.My
{
    [HideModuleName]
    [StandardModule]
    [DebuggerNonUserCode]
    internal static class MySettingsProperty
    {
        [HelpKeyword("My.Settings")]
        internal static Settings Settings
        {
            get
            {
                return Almenex.Settings.Default;
            }
        }
    }
}
