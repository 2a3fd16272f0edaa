/*
 * Finds out from the local machine's uninstall registry entries whether four specific products are
 * installed, and adds Windows Firewall exceptions for fixed program paths and one port. The
 * constructor scans the registry once and stores four flags, which the read-only properties
 * return; the flags change only if GetInstalledPrograms runs again. SetWinFirewallException first
 * checks that the firewall is on for the current profile. It then authorizes each listed
 * executable that exists on disk and opens port 3306 for both TCP and UDP. Each firewall helper
 * creates its own COM objects and fetches a fresh manager.
 */
using System;
using Microsoft.Win32;
using System.IO;

namespace Event_Manager.Classes
{
    class Utilities
    {
        #region vars
        const string key = @"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall";
        bool _OfficeSP3, _OfficeHotfix, _AccessRuntime, _SupportSoft;
        /// <summary>
        /// Class ID passed to Type.GetTypeFromCLSID to create the firewall manager COM object.
        /// </summary>
        const string CLSID_FIREWALL_MANAGER = "{304CE942-6E39-40D8-943A-B913C40C9CD4}";
        const string PROGID_AUTHORIZED_APPLICATION = "HNetCfg.FWAuthorizedApplication";
        const string PROGID_OPEN_PORT = "HNetCfg.FWOpenPort";
        #endregion

        #region FW Regs
        /// <summary>
        /// Returns a new manager instance on every call. Callers reach the active profile through
        /// its LocalPolicy.CurrentProfile.
        /// </summary>
        static NetFwTypeLib.INetFwMgr GetFirewallManager()
        {
            Type type = Type.GetTypeFromCLSID(new Guid(CLSID_FIREWALL_MANAGER));
            return (Activator.CreateInstance(type) as NetFwTypeLib.INetFwMgr);
        }
        #endregion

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
        /// Runs the scan here so the Is…Installed properties are already filled in when the
        /// constructor returns.
        /// </summary>
        public Utilities()
        {
            GetInstalledPrograms();
        }

        /// <summary>
        /// Reads the DisplayName of each Uninstall subkey and matches it against fixed substrings.
        /// Flags are only ever set to true, so a repeat call never clears one. The else-if chain
        /// sets at most one flag per entry. For example, a name containing both "Office 2003
        /// Service Pack 3" and "Hotfix for Office 2003" sets only _OfficeSP3.
        /// </summary>
        public void GetInstalledPrograms()
        {
            RegistryKey UninstallKey = Registry.LocalMachine.OpenSubKey(@"Software\Microsoft\Windows\CurrentVersion\Uninstall");
            string[] SubKeys = UninstallKey.GetSubKeyNames();
            RegistryKey SubKey;
            string displayName;
            foreach (string SubKeyName in SubKeys)
            {
                
                SubKey = UninstallKey.OpenSubKey(SubKeyName);
                if (SubKey.ValueCount > 0)
                {
                    // If an entry has no DisplayName value, GetValue returns null, and the check
                    // below skips that entry.
                    displayName = (string)SubKey.GetValue(@"DisplayName");
                    if (displayName != null)
                    {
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
                    SubKey.Close();
                }   
            }
            UninstallKey.Close();
        }

        public void SetWinFirewallException()
        {
            // Any exception, whether from COM creation, the status query or a helper, ends the
            // method silently, and the steps after it are not run.
            try
            {
                // When the current profile's firewall is disabled, no exceptions or ports are
                // added.
                if (!CheckFirewallStatus())
                    return;
                FileInfo OfficeTools = new FileInfo(@"C:\Program Files\Office Tools\Event Manager.exe");
                FileInfo Access = new FileInfo(@"C:\Program Files\Microsoft Office\Office11\MSACCESS.exe");
                FileInfo Mde = new FileInfo(@"C:\Program Files\Office Tools\Program.mde");
                FileInfo Tools = new FileInfo(@"C:\Program Files\Office Tools\System Utilities.exe");
                NetFwTypeLib.NET_FW_SCOPE_ scope = NetFwTypeLib.NET_FW_SCOPE_.NET_FW_SCOPE_ALL;
                NetFwTypeLib.NET_FW_IP_VERSION_ ipVer = NetFwTypeLib.NET_FW_IP_VERSION_.NET_FW_IP_VERSION_ANY;
                // Each application is added only if its file exists, so a missing component is
                // skipped without affecting the others. All of them use the all-networks scope and
                // any IP version.
                if(OfficeTools.Exists)
                    AuthorizeApplication("Office Tools Event Manager", OfficeTools.FullName, scope, ipVer);
                if(Access.Exists)
                    AuthorizeApplication("Microsoft Access", Access.FullName, scope, ipVer); 
                if(Mde.Exists)
                    AuthorizeApplication("Office Tools Professional", Mde.FullName, scope, ipVer); 
                if (Tools.Exists)
                    AuthorizeApplication("Office Tools System Utilities", Tools.FullName, scope, ipVer);
                NetFwTypeLib.NET_FW_IP_PROTOCOL_ proto = NetFwTypeLib.NET_FW_IP_PROTOCOL_.NET_FW_IP_PROTOCOL_TCP;
                // The port rules are limited to the local subnet, unlike the application rules
                // above, which allow all networks.
                scope = NetFwTypeLib.NET_FW_SCOPE_.NET_FW_SCOPE_LOCAL_SUBNET;
                GloballyOpenPort("DropFolder.net TCP", 3306, scope, proto, ipVer); 
                proto = NetFwTypeLib.NET_FW_IP_PROTOCOL_.NET_FW_IP_PROTOCOL_UDP;
                // UDP needs its own entry with the same port number, because each open-port object
                // carries a single protocol.
                GloballyOpenPort("DropFolder.net UDP", 3306, scope, proto, ipVer); 
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Returns FirewallEnabled for the currently active profile only, not for the other
        /// profiles.
        /// </summary>
        private bool CheckFirewallStatus()
        {
            NetFwTypeLib.INetFwMgr mgr = GetFirewallManager();
            bool Enabled = mgr.LocalPolicy.CurrentProfile.FirewallEnabled;
            return Enabled;
        }

        /// <summary>
        /// Builds an enabled authorized-application entry and adds it to the current profile's
        /// list. Returns false only when Add throws. Failures while creating the object or the
        /// manager propagate to the caller.
        /// </summary>
        private bool AuthorizeApplication(string title, string applicationPath, NetFwTypeLib.NET_FW_SCOPE_ scope, NetFwTypeLib.NET_FW_IP_VERSION_ ipVersion)
        {
            // Add the application to the collection.
            Type type = Type.GetTypeFromProgID(PROGID_AUTHORIZED_APPLICATION);
            NetFwTypeLib.INetFwAuthorizedApplication auth = (Activator.CreateInstance(type)) as NetFwTypeLib.INetFwAuthorizedApplication;
            auth.Name = title;
            auth.ProcessImageFileName = applicationPath;
            auth.Scope = scope;
            auth.IpVersion = ipVersion;
            auth.Enabled = true;

            NetFwTypeLib.INetFwMgr mgr = GetFirewallManager();
            try
            {
                mgr.LocalPolicy.CurrentProfile.AuthorizedApplications.Add(auth);
            }
            catch (Exception)
            {
                return false;
            }
            return true;
        }


        /// <summary>
        /// Builds an open-port entry and adds it to the current profile's globally open ports. As
        /// in AuthorizeApplication, only a failing Add is turned into false; earlier exceptions
        /// reach the caller.
        /// </summary>
        public bool GloballyOpenPort(string title, int portNo, NetFwTypeLib.NET_FW_SCOPE_ scope, NetFwTypeLib.NET_FW_IP_PROTOCOL_ protocol, NetFwTypeLib.NET_FW_IP_VERSION_ ipVersion)
        {
            // Open a port.
            Type type = Type.GetTypeFromProgID(PROGID_OPEN_PORT);
            NetFwTypeLib.INetFwOpenPort port = (Activator.CreateInstance(type)) as NetFwTypeLib.INetFwOpenPort;
            port.Name = title;
            port.Port = portNo;
            port.Scope = scope;
            port.Protocol = protocol;
            port.IpVersion = ipVersion;
            // Opens the port and adds it to the collection.
            NetFwTypeLib.INetFwMgr mgr = GetFirewallManager();
            try
            {
                mgr.LocalPolicy.CurrentProfile.GloballyOpenPorts.Add(port);
            }
            catch (Exception)
            {
                return false;
            }
            return true;
        }

    }
}
