// Stand-in for the update site that 010 SystemUtilities (Updates.cs) downloads webversion.txt from.
// A tiny HTTP server on 127.0.0.1: any GET whose path ends in /webversion.txt gets the file given on the
// command line (one line, "version~url"); anything else gets 404. The program reaches it as an HTTP proxy
// (http_proxy=http://127.0.0.1:<port>/ for Mono's WebClient), so the absolute URL in the request stays as the code has it.
// Usage: dotnet UpdateSite.dll <path to webversion.txt> [port, default 8089]
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;

class Program
{
    static void Main(string[] args)
    {
        string file = args.Length > 0 ? args[0] : "webversion.txt";
        int port = args.Length > 1 ? int.Parse(args[1]) : 8089;
        TcpListener listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine("Update site on 127.0.0.1:" + port + " serving " + Path.GetFullPath(file));
        while (true)
        {
            using (TcpClient client = listener.AcceptTcpClient())
            using (NetworkStream stream = client.GetStream())
            {
                StreamReader reader = new StreamReader(stream, Encoding.ASCII);
                string requestLine = reader.ReadLine() ?? "";
                while (!string.IsNullOrEmpty(reader.ReadLine())) { }
                string[] parts = requestLine.Split(' ');
                string path = parts.Length > 1 ? parts[1] : "";
                byte[] body = null;
                if (parts[0] == "GET" && path.EndsWith("/webversion.txt", StringComparison.OrdinalIgnoreCase) && File.Exists(file))
                    body = File.ReadAllBytes(file);
                string status = body != null ? "200 OK" : "404 Not Found";
                body = body ?? Encoding.ASCII.GetBytes("Not found");
                Console.WriteLine(requestLine + " -> " + status);
                byte[] head = Encoding.ASCII.GetBytes("HTTP/1.1 " + status + "\r\nContent-Type: text/plain\r\nContent-Length: " + body.Length + "\r\nConnection: close\r\n\r\n");
                stream.Write(head, 0, head.Length);
                stream.Write(body, 0, body.Length);
            }
        }
    }
}
