using System.Drawing.Printing;
using System.Security.Cryptography;

namespace Event_Manager.Classes
{
    using System.Runtime.CompilerServices;
    using System.Security.Cryptography;
    using System.Windows.Forms;

    public class RegistryKeys
    {
        public string SoundRegistry()
        {
            Microsoft.Win32.RegistryKey currentUser = Microsoft.Win32.Registry.CurrentUser;
            currentUser = currentUser.OpenSubKey(@"AppEvents\EventLabels", false);
            return currentUser.ToString();
        }

        public string SecurityRegistry()
        {
            Microsoft.Win32.RegistryKey currentUser = Microsoft.Win32.Registry.CurrentUser;
            currentUser = currentUser.OpenSubKey(@"Software\Dormetro\SecAttr", false);
            return currentUser.ToString();
        }

        public string RunRegistry()
        {
            Microsoft.Win32.RegistryKey currentUser = Microsoft.Win32.Registry.CurrentUser;
            currentUser = currentUser.OpenSubKey(@"Software\Microsoft\Windows\CurrentVersion\Run", false);
            return currentUser.ToString();
        }
    }
}
