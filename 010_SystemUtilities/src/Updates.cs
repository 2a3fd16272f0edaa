/*
 * Checks for a newer release by comparing a version number from the current user's registry with
 * one published in a file at a fixed web address, then offers to open the update link. The web
 * file is downloaded to a fixed local path, replacing any earlier copy. Its first line is split on
 * "~": the first field is the web version and the second is the update address. CheckForUpdates
 * drives the flow, and DownloadUpdate rereads the file that the WebVersion read just downloaded.
 */
using System;
using System.Windows.Forms;
using System.IO;
using System.Net;
using Microsoft.Win32;
using System.Diagnostics;

namespace System_Utilities
{
    class Updates
    {
	    private string otPath = "C:\\Program Files\\Office Tools\\webversion.txt";
	    private Uri otURI = new Uri("http://updates.example/download/webversion.txt");

        private float mCurVersion;
        public float CurrentVersion
        {
            get
            {
                // Every read goes back to the registry, so a value given to the setter is replaced
                // on the next read.
                mCurVersion = GetCurrentVersion();
                return mCurVersion;
            }
            set
            {
                mCurVersion = value;
            }
        }

        private string mWebVersion;
        public string WebVersion
        {
            get
            {
                mWebVersion = GetWebVersion();
                // Null or empty text becomes "0", so a missing web file gives version 0 in the
                // comparison.
                if (mWebVersion == null)
                {
                    mWebVersion = "0";
                }
                if (mWebVersion == "")
                {
                    mWebVersion = "0";
                }
                return mWebVersion;
            }
        }

        public string filePath
        {
            get
            {
                return otPath;
            }
        }

        public Uri OfficeToolsWebsite
        {
            get
            {
                return otURI;
            }
        }

        private string GetWebVersion()
        {
            DownloadFile();
            string retVal = GetVersionFromFile();
            if (retVal.Equals(""))
            {
                return "";
            }
            return retVal;
        }
        
        private void DownloadFile()
        {
            try
            {
                // Deleting the old copy first means a failed download leaves no file, so
                // GetVersionFromFile returns "" rather than stale data. Any download error is
                // swallowed here.
                FileInfo f = new FileInfo(filePath);
                if (f.Exists)
                {
                    f.Delete();
                }
                WebClient client = new WebClient();
                client.DownloadFile(otURI, filePath);
            }
            catch (Exception)
            {
            }
        }
        
        private string GetVersionFromFile()
        {
            FileInfo f = new FileInfo(filePath);
            if (!f.Exists)
            {
                return "";
            }
            StreamReader stream = f.OpenText();
            // For example, a first line of "2.5~addr" gives "2.5" here, and GetUpdateURI returns
            // "addr".
            string[] result = stream.ReadLine().Split("~".ToCharArray());
            stream.Close();
            return (string)result.GetValue(0);
        }
        
        public bool CheckForUpdates()
        {
            // For example, a registry value of "1.2" and a web value of "1.3" give 1.2 < 1.3, so
            // the prompt is shown.
            if (CurrentVersion < float.Parse(WebVersion))
            {
                if (MessageBox.Show("There is a new update available! \r\nWould you like to update now?", "Update Available!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == System.Windows.Forms.DialogResult.Yes)
                {
                    DownloadUpdate();
                    return true;
                }
                else
                {
                    return false;
                }
            }
            else
            {
                return false;
            }
        }
        
        private float GetCurrentVersion()
        {	
		    RegistryKey Rkey = Registry.CurrentUser.OpenSubKey(@"Software\Dormetro\SecAttr");
		    float Rvalue = float.Parse((string)Rkey.GetValue("Version"));
		    Rkey.Close();
		    return Rvalue;
        }
        
        private string GetUpdateURI()
        {
            FileInfo f = new FileInfo(filePath);
            if (!f.Exists)
            {
                return "";
            }
            StreamReader stream = f.OpenText();
            string[] result = stream.ReadLine().Split("~".ToCharArray());
            stream.Close();
            return (string)result.GetValue(1);
        }
        
        private void DownloadUpdate()
        {
            Uri updateUri;
            // Only an absolute http or https address is passed on to be opened. Any other text
            // returns without action.
            if (!Uri.TryCreate(GetUpdateURI(), UriKind.Absolute, out updateUri))
            {
                return;
            }
            if (updateUri.Scheme != Uri.UriSchemeHttp && updateUri.Scheme != Uri.UriSchemeHttps)
            {
                return;
            }
            Process.Start(updateUri.AbsoluteUri);
        }
    }
}
