// Stand-in for the licence web service (Service1.asmx, SOAP 1.1, namespace http://tempuri.org/)
// that ValmeRex/RegistrationSerivce/Reference.vb calls. It listens on 127.0.0.1 only and ALWAYS
// refuses: Trailchecker -> "101" (no trial), ActivationProcess and ActivationProcessforOEM -> a
// table with Status 0 ("Invalid Registration Code."), uninstallAndRegister -> false. Any GET
// (the program's internet probe, when http_proxy points here) gets 200.
// Run: mono LicenceServer.exe PORT
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace LicenceServer
{
    public static class Server
    {
        const string RefusedTable =
            "<xs:schema id=\"NewDataSet\" xmlns=\"\" xmlns:xs=\"http://www.w3.org/2001/XMLSchema\" xmlns:msdata=\"urn:schemas-microsoft-com:xml-msdata\">" +
            "<xs:element name=\"NewDataSet\" msdata:IsDataSet=\"true\"><xs:complexType><xs:choice minOccurs=\"0\" maxOccurs=\"unbounded\">" +
            "<xs:element name=\"Table\"><xs:complexType><xs:sequence><xs:element name=\"Status\" type=\"xs:int\" minOccurs=\"0\"/></xs:sequence></xs:complexType></xs:element>" +
            "</xs:choice></xs:complexType></xs:element></xs:schema>" +
            "<diffgr:diffgram xmlns:msdata=\"urn:schemas-microsoft-com:xml-msdata\" xmlns:diffgr=\"urn:schemas-microsoft-com:xml-diffgram-v1\">" +
            "<NewDataSet xmlns=\"\"><Table diffgr:id=\"Table1\" msdata:rowOrder=\"0\"><Status>0</Status></Table></NewDataSet></diffgr:diffgram>";

        public static void Main(string[] args)
        {
            int port = Start(args.Length > 0 ? int.Parse(args[0]) : 0);
            Console.WriteLine("Licence server (always refuses) on http://127.0.0.1:" + port + "/");
            Thread.Sleep(Timeout.Infinite);
        }

        // Starts listening on 127.0.0.1:port (0 = a free port) in the background; returns the port.
        public static int Start(int port)
        {
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            var thread = new Thread(() =>
            {
                while (true)
                {
                    TcpClient client = listener.AcceptTcpClient();
                    ThreadPool.QueueUserWorkItem(_ => Answer(client));
                }
            });
            thread.IsBackground = true;
            thread.Start();
            return ((IPEndPoint)listener.LocalEndpoint).Port;
        }

        static void Answer(TcpClient client)
        {
            try
            {
                using (client)
                {
                    NetworkStream stream = client.GetStream();
                    string requestLine = ReadLine(stream);
                    string action = "";
                    int length = 0;
                    bool expectContinue = false;
                    // Only SOAPAction, Content-Length and Expect are read, so a body sent with
                    // Transfer-Encoding: chunked is left unread and answered at once, unlike an
                    // HTTP/1.1 server, which must decode chunked bodies.
                    for (string line = ReadLine(stream); line.Length > 0; line = ReadLine(stream))
                    {
                        int colon = line.IndexOf(':');
                        if (colon < 0) continue;
                        string name = line.Substring(0, colon).Trim().ToLowerInvariant();
                        string value = line.Substring(colon + 1).Trim();
                        if (name == "soapaction") action = value.Trim('"');
                        else if (name == "content-length") length = int.Parse(value);
                        else if (name == "expect") expectContinue = value.ToLowerInvariant() == "100-continue";
                    }
                    if (expectContinue) Write(stream, "HTTP/1.1 100 Continue\r\n\r\n");
                    var body = new byte[length];
                    for (int read = 0; read < length;)
                    {
                        int n = stream.Read(body, read, length - read);
                        if (n <= 0) break;
                        read += n;
                    }

                    string reply = "ok", type = "text/plain";
                    if (requestLine.StartsWith("POST", StringComparison.Ordinal))
                    {
                        // The answer depends on the SOAPAction header alone: the body is read but
                        // never parsed, so each operation gets the same refusal whatever its
                        // arguments.
                        string op = action.Substring(action.LastIndexOf('/') + 1);
                        Console.WriteLine("refused " + op);
                        string result = op == "Trailchecker" ? "101" : op == "uninstallAndRegister" ? "false" : RefusedTable;
                        reply = "<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\" " +
                                "xmlns:xsi=\"http://www.w3.org/2001/XMLSchema-instance\" xmlns:xsd=\"http://www.w3.org/2001/XMLSchema\"><soap:Body>" +
                                "<" + op + "Response xmlns=\"http://tempuri.org/\"><" + op + "Result>" + result + "</" + op + "Result></" + op + "Response>" +
                                "</soap:Body></soap:Envelope>";
                        type = "text/xml; charset=utf-8";
                    }
                    byte[] bytes = Encoding.UTF8.GetBytes(reply);
                    Write(stream, "HTTP/1.1 200 OK\r\nContent-Type: " + type + "\r\nContent-Length: " + bytes.Length + "\r\nConnection: close\r\n\r\n");
                    stream.Write(bytes, 0, bytes.Length);
                }
            }
            catch (IOException) { }
        }

        static string ReadLine(Stream stream)
        {
            var sb = new StringBuilder();
            for (int b = stream.ReadByte(); b >= 0 && b != '\n'; b = stream.ReadByte())
                if (b != '\r') sb.Append((char)b);
            return sb.ToString();
        }

        static void Write(Stream stream, string text)
        {
            byte[] bytes = Encoding.ASCII.GetBytes(text);
            stream.Write(bytes, 0, bytes.Length);
        }
    }
}
