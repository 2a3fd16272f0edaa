// Stand-in for the MSWinsock ActiveX control (AxMSWinsockLib.AxWinsock): a plain managed Control,
// since Mono cannot host an AxHost. It sends UDP datagrams from LocalPort to RemoteHost:RemotePort,
// as the control does in UDP mode without a Connect. OcxState is taken and ignored.
using System.ComponentModel;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Windows.Forms;

namespace AxMSWinsockLib
{
    public class AxWinsock : Control, ISupportInitialize
    {
        private UdpClient udp;
        private int localPort;

        // The ActiveX control shows nothing at run time.
        public AxWinsock() { Visible = false; }

        public AxHost.State OcxState { get; set; }
        public string RemoteHost { get; set; }
        public int RemotePort { get; set; }

        public int LocalPort
        {
            get { return localPort; }
            set { localPort = value; CloseSocket(); }
        }

        public void BeginInit() { }
        public void EndInit() { }

        public void SendData(object data)
        {
            if (udp == null)
                udp = new UdpClient(new IPEndPoint(IPAddress.Any, localPort));
            byte[] bytes = data as byte[] ?? Encoding.Default.GetBytes(System.Convert.ToString(data));
            udp.Send(bytes, bytes.Length, RemoteHost, RemotePort);
        }

        private void CloseSocket()
        {
            if (udp != null) { udp.Close(); udp = null; }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) CloseSocket();
            base.Dispose(disposing);
        }
    }
}
