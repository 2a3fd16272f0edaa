/*
 * Shows in the Home form whether each support component is installed, along with the current and
 * web versions. These values are read once, when the form is built. The button runs the update
 * check and reports its result in the status label.
 */
using System;
using System.Windows.Forms;

namespace System_Utilities
{
    public partial class Home : Form
    {
        private Utilities utilities = new Utilities();
        private Updates updates = new Updates();

        public Home()
        {
            // InitializeComponent must run first, because it creates the labels that are filled
            // below.
            InitializeComponent();
            lblSupportSoft.Text = "SupportSoft: " + InstalledText(utilities.IsSupportSoftInstalled);
            lblOfficeSP3.Text = "Office 2003 Service Pack 3: " + InstalledText(utilities.IsOfficeSP3Installed);
            lblOfficeHotfix.Text = "Hotfix for Office 2003: " + InstalledText(utilities.IsOfficeSP3HotfixInstalled);
            lblAccessRuntime.Text = "Access 2003 Runtime: " + InstalledText(utilities.IsAccessRuntimeInstalled);
            lblCurrentVersion.Text = "Current version: " + updates.CurrentVersion;
            lblWebVersion.Text = "Web version: " + updates.WebVersion;
        }

        private static string InstalledText(bool installed)
        {
            return installed ? "Installed" : "Not installed";
        }

        private void btnCheckForUpdates_Click(object sender, EventArgs e)
        {
            // The status label shows only whether CheckForUpdates returned true.
            lblStatus.Text = updates.CheckForUpdates() ? "Opening the update." : "No update.";
        }
    }
}
