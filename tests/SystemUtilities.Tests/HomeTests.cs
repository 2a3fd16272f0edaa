/*
 * Drives the System Utilities Home form as a user would. Installed components come from Uninstall
 * registry entries, and the installed version comes from a registry value. The web version comes
 * from a file that a separate HTTP process, started once as the class fixture, serves through the
 * process-wide proxy. A form timer answers the update message box while the click on Check for
 * Updates is still running. A script planted on PATH shows whether the update URL was opened.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using System.Windows.Forms;
using Microsoft.Win32;
using System_Utilities;
using Xunit;

namespace SystemUtilities.Tests
{
    /// <summary>
    /// IClassFixture makes xUnit build one UpdateSite for all tests in this class and dispose it
    /// after the last one.
    /// </summary>
    public class HomeTests : IClassFixture<UpdateSite>
    {
        const string Uninstall = @"Software\Microsoft\Windows\CurrentVersion\Uninstall";

        static void SetVersion(string version)
        {
            // Home reads the installed version from this value, which it compares with the web
            // version.
            using (RegistryKey k = Registry.CurrentUser.CreateSubKey(@"Software\Dormetro\SecAttr")) k.SetValue("Version", version);
        }

        readonly UpdateSite site;

        public HomeTests(UpdateSite site)
        {
            this.site = site;
        }

        // Has the project's update site serve this webversion.txt to the program, which reaches it as its HTTP proxy (as http_proxy does for the program).
        void ServeWebVersion(string line)
        {
            File.WriteAllText(site.WebVersionFile, line);
            // DefaultWebProxy is process-wide, so it persists into later tests; each test sets it
            // again.
            WebRequest.DefaultWebProxy = new WebProxy("http://127.0.0.1:" + site.Port + "/");
        }

        // Clicks "Check for Updates"; answers the message box, if one comes up, with the given button. Returns its caption.
        static string CheckForUpdates(Home home, string answer)
        {
            string caption = null;
            // A Forms timer ticks on the UI thread, and it keeps ticking while the modal message
            // box runs its own message loop.
            System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer { Interval = 200 };
            timer.Tick += (s, e) =>
            {
                // After Show, Home is in OpenForms, so any other open form is the message box.
                Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f != home);
                if (box == null) return;
                timer.Stop();
                caption = box.Text;
                // Button texts can hold & for access keys, so these are removed before comparing
                // with the answer.
                box.Controls.OfType<Button>().First(b => b.Text.Replace("&", "") == answer).PerformClick();
            };
            timer.Start();
            home.Show();
            ((Button)home.Controls["btnCheckForUpdates"]).PerformClick();
            // Stops the timer when no box came up; the caption is then still null.
            timer.Stop();
            return caption;
        }

        [Fact]
        public void HomeShowsInstalledComponents()
        {
            string id = "SystemUtilitiesTest-" + Guid.NewGuid();
            // A GUID keeps both subkeys apart from real entries; only their DisplayName values
            // matter.
            using (RegistryKey k = Registry.LocalMachine.CreateSubKey(Uninstall + @"\" + id + "-1")) k.SetValue("DisplayName", "SupportSoft Assisted Service");
            using (RegistryKey k = Registry.LocalMachine.CreateSubKey(Uninstall + @"\" + id + "-2")) k.SetValue("DisplayName", "Microsoft Office 2003 Service Pack 3");
            SetVersion("1.0");
            ServeWebVersion("1.0~http://updates.example/download/setup.exe");
            try
            {
                using (Home home = new Home())
                {
                    Assert.Equal("SupportSoft: Installed", home.Controls["lblSupportSoft"].Text);
                    Assert.Equal("Office 2003 Service Pack 3: Installed", home.Controls["lblOfficeSP3"].Text);
                }
            }
            finally
            {
                // With false, a missing key does not throw.
                Registry.LocalMachine.DeleteSubKeyTree(Uninstall + @"\" + id + "-1", false);
                Registry.LocalMachine.DeleteSubKeyTree(Uninstall + @"\" + id + "-2", false);
            }
        }

        // Mono starts a URL as a command line first: an executable at the URL's path, on PATH, stands for the browser here.
        static string PlantBrowser(string urlPath)
        {
            string dir = Path.Combine(Path.GetTempPath(), "su-" + Guid.NewGuid().ToString("N"));
            // Path.Combine keeps urlPath's folders under dir:
            // http:/updates.example/download/setup.exe becomes
            // dir/http:/updates.example/download/setup.exe.
            string exe = Path.Combine(dir, urlPath), marker = Path.Combine(dir, "opened");
            Directory.CreateDirectory(Path.GetDirectoryName(exe));
            File.WriteAllText(exe, "#!/bin/sh\ntouch '" + marker + "'\n");
            // chmod +x lets the script run.
            System.Diagnostics.Process.Start(new System.Diagnostics.ProcessStartInfo("chmod", "+x '" + exe + "'") { UseShellExecute = false }).WaitForExit();
            // The new folder comes first on PATH.
            Environment.SetEnvironmentVariable("PATH", dir + ":" + Environment.GetEnvironmentVariable("PATH"));
            return marker;
        }

        [Fact]
        public void NewerWebVersionAsksAndOpensTheUpdateUrlOnYes()
        {
            string marker = PlantBrowser("http:/updates.example/download/setup.exe");
            SetVersion("1.0");
            ServeWebVersion("2.5~http://updates.example/download/setup.exe");
            using (Home home = new Home())
            {
                Assert.Equal("Web version: 2.5", home.Controls["lblWebVersion"].Text);
                Assert.Equal("Update Available!", CheckForUpdates(home, "Yes"));
                Assert.Equal("Opening the update.", home.Controls["lblStatus"].Text);
            }
            // Starting the URL does not wait for it, so this polls for up to five seconds: 50
            // tries, 100 ms apart.
            for (int i = 0; i < 50 && !File.Exists(marker); i++) Thread.Sleep(100);
            Assert.True(File.Exists(marker));
        }

        [Fact]
        public void UpdateUrlThatIsNotHttpIsNotOpened()
        {
            string marker = PlantBrowser("ftp:/updates.example/download/setup.exe");
            SetVersion("1.0");
            ServeWebVersion("2.5~ftp://updates.example/download/setup.exe");
            using (Home home = new Home())
                CheckForUpdates(home, "Yes");
            // One second gives a wrongly started script time to create the marker.
            Thread.Sleep(1000);
            Assert.False(File.Exists(marker));
        }

        [Fact]
        public void NoOnTheQuestionOpensNothing()
        {
            string marker = PlantBrowser("http:/updates.example/download/later.exe");
            SetVersion("1.0");
            ServeWebVersion("2.5~http://updates.example/download/later.exe");
            using (Home home = new Home())
            {
                Assert.Equal("Update Available!", CheckForUpdates(home, "No"));
                Assert.Equal("No update.", home.Controls["lblStatus"].Text);
            }
            Thread.Sleep(1000);
            Assert.False(File.Exists(marker));
        }

        [Fact]
        public void SameWebVersionReportsNoUpdate()
        {
            SetVersion("2.5");
            ServeWebVersion("2.5~http://updates.example/download/setup.exe");
            using (Home home = new Home())
            {
                Assert.Null(CheckForUpdates(home, "Yes"));
                Assert.Equal("No update.", home.Controls["lblStatus"].Text);
            }
        }

        [Fact]
        public void UnreachableSiteReadsWebVersionZero()
        {
            // A port is bound and released at once, so nothing listens on it, and Home's request
            // through the proxy fails; it should then show version 0.
            TcpListener closed = new TcpListener(IPAddress.Loopback, 0);
            closed.Start();
            int port = ((IPEndPoint)closed.LocalEndpoint).Port;
            closed.Stop();
            WebRequest.DefaultWebProxy = new WebProxy("http://127.0.0.1:" + port + "/");
            SetVersion("1.0");
            using (Home home = new Home())
                Assert.Equal("Web version: 0", home.Controls["lblWebVersion"].Text);
        }
    }

    // stubs/UpdateSite, started once for these tests on a free port, serving a file of their own.
    public sealed class UpdateSite : IDisposable
    {
        /// <summary>
        /// A unique file in the temp folder, written by ServeWebVersion and served by the site.
        /// </summary>
        public readonly string WebVersionFile = Path.Combine(Path.GetTempPath(), "webversion-" + Guid.NewGuid().ToString("N") + ".txt");
        public readonly int Port;
        readonly Process server;

        public UpdateSite()
        {
            // Port 0 lets the system choose a free port, which is freed again for the server to
            // bind.
            TcpListener free = new TcpListener(IPAddress.Loopback, 0);
            free.Start();
            Port = ((IPEndPoint)free.LocalEndpoint).Port;
            free.Stop();
            // The built UpdateSite assembly, found relative to the test output folder.
            string dll = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/UpdateSite/bin/Debug/net10.0/UpdateSite.dll"));
            // The site is given the file to serve and the port to listen on.
            server = Process.Start(new ProcessStartInfo("dotnet", "\"" + dll + "\" \"" + WebVersionFile + "\" " + Port) { UseShellExecute = false, RedirectStandardOutput = true });
            server.StandardOutput.ReadLine(); // "Update site on 127.0.0.1:<port> ...", once it listens
        }

        public void Dispose()
        {
            server.Kill();
        }
    }
}
