namespace System_Utilities
{
    partial class Home
    {
        private System.Windows.Forms.Label lblSupportSoft;
        private System.Windows.Forms.Label lblOfficeSP3;
        private System.Windows.Forms.Label lblOfficeHotfix;
        private System.Windows.Forms.Label lblAccessRuntime;
        private System.Windows.Forms.Label lblCurrentVersion;
        private System.Windows.Forms.Label lblWebVersion;
        private System.Windows.Forms.Button btnCheckForUpdates;
        private System.Windows.Forms.Label lblStatus;

        private System.Windows.Forms.Label NewLabel(string name, int top)
        {
            System.Windows.Forms.Label label = new System.Windows.Forms.Label();
            label.Name = name;
            label.Location = new System.Drawing.Point(12, top);
            label.Size = new System.Drawing.Size(300, 20);
            this.Controls.Add(label);
            return label;
        }

        private void InitializeComponent()
        {
            this.SuspendLayout();
            this.lblSupportSoft = NewLabel("lblSupportSoft", 12);
            this.lblOfficeSP3 = NewLabel("lblOfficeSP3", 36);
            this.lblOfficeHotfix = NewLabel("lblOfficeHotfix", 60);
            this.lblAccessRuntime = NewLabel("lblAccessRuntime", 84);
            this.lblCurrentVersion = NewLabel("lblCurrentVersion", 120);
            this.lblWebVersion = NewLabel("lblWebVersion", 144);
            this.btnCheckForUpdates = new System.Windows.Forms.Button();
            this.btnCheckForUpdates.Name = "btnCheckForUpdates";
            this.btnCheckForUpdates.Text = "Check for Updates";
            this.btnCheckForUpdates.Location = new System.Drawing.Point(12, 176);
            this.btnCheckForUpdates.Size = new System.Drawing.Size(140, 26);
            this.btnCheckForUpdates.Click += new System.EventHandler(this.btnCheckForUpdates_Click);
            this.Controls.Add(this.btnCheckForUpdates);
            this.lblStatus = NewLabel("lblStatus", 212);
            this.ClientSize = new System.Drawing.Size(324, 244);
            this.Name = "Home";
            this.Text = "System Utilities";
            this.ResumeLayout(false);
        }
    }
}
