/*
 * Detects whether certain software is installed by reading the DisplayName of each entry under the
 * machine-wide Uninstall registry key and matching it against fixed substrings. The constructor
 * runs the scan once, setting private flags that the read-only properties then expose. Flags start
 * false and the scan only ever sets them to true.
 */
using System;
using Microsoft.Win32;
using System.Data;
using System.Windows.Forms;
using System.Drawing.Printing;
using WshShell = IWshRuntimeLibrary.WshShell;

namespace System_Utilities
{
    class Utilities
    {
        private const string key = @"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall";
        /// <summary>
        /// Each flag stays false unless some Uninstall entry's DisplayName contains its substring.
        /// </summary>
        private bool _OfficeSP3;
        private bool _OfficeHotfix;
        private bool _AccessRuntime;
        private bool _SupportSoft;

        public bool IsSupportSoftInstalled
        {
            get
            {
                return _SupportSoft;
            }
        }

        public bool IsOfficeSP3Installed
        {
            get
            {
                return _OfficeSP3;
            }
        }

        public bool IsOfficeSP3HotfixInstalled
        {
            get
            {
                return _OfficeHotfix;
            }
        }

        public bool IsAccessRuntimeInstalled
        {
            get
            {
                return _AccessRuntime;
            }
        }

        /// <summary>
        /// Scanning here means the properties already reflect the registry as soon as an instance
        /// exists.
        /// </summary>
        public Utilities()
        {
            GetInstalledPrograms();
        }

        /// <summary>
        /// Calling this again cannot clear a flag, so an uninstall after construction is not
        /// reflected.
        /// </summary>
        public void GetInstalledPrograms()
        {
            RegistryKey rk = Registry.LocalMachine.OpenSubKey(@"Software\Microsoft\Windows\CurrentVersion\Uninstall"); 

            String[] subKeyNames = rk.GetSubKeyNames(); 
            RegistryKey subKey; 
            string displayName;

            foreach (string keyName in subKeyNames)
            {
                subKey = rk.OpenSubKey(keyName);

                //Start - Grab Office Version
                if (subKey.ValueCount > 0)
                {
                    // Entries without a DisplayName value give null and are passed over.
                    displayName = (string)subKey.GetValue("DisplayName");

                    if (displayName != null)
                    {
                        // Only the first matching branch sets a flag, so a name containing both
                        // "SupportSoft" and "Hotfix for Office 2003" sets only _SupportSoft.
                        // Contains is case-sensitive.
                        if (displayName.Contains("SupportSoft"))
                        {
                            _SupportSoft = true;
                        }
                        else if (displayName.Contains("Office 2003 Service Pack 3"))
                        {
                            _OfficeSP3 = true;
                        }
                        else if (displayName.Contains("Hotfix for Office 2003"))
                        {
                            _OfficeHotfix = true;
                        }
                        else if (displayName.Contains("Access 2003 Runtime"))
                        {
                            _AccessRuntime = true;
                        }
                    }
                    subKey.Close();
                }//End - Grab Office Version
            }

            rk.Close(); 
        }
    }
}
