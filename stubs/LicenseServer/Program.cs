// Stand-in for the activation server and the floating-licence (lease) server: every request is refused.
using System;
using System.Net;
using System.Text;

namespace LicenseServer
{
    public static class Program
    {
        /// <summary>
        /// LicenseServer.exe [activation port] [lease port] (defaults 9551 and 9550, on 127.0.0.1).
        /// Activation requests get "INVALID", trial requests "FINGERPRINTBLOCKED" (the refusal the trial dialog shows);
        /// lease requests get "1:" and the encoded refusal text.
        /// </summary>
        public static void Main(string[] args)
        {
            string activation = args.Length > 0 ? args[0] : "9551", lease = args.Length > 1 ? args[1] : "9550";
            var l = new HttpListener();
            l.Prefixes.Add("http://127.0.0.1:" + activation + "/");
            l.Prefixes.Add("http://127.0.0.1:" + lease + "/");
            l.Start();
            Console.WriteLine("Refusing activation requests on " + activation + " and lease requests on " + lease);
            while (true)
            {
                var c = l.GetContext();
                string answer = c.Request.Url.Port.ToString() == lease
                    ? "1:" + Uri.EscapeDataString(Convert.ToBase64String(Encoding.UTF8.GetBytes("The license server has no license available for this request.")))
                    : c.Request.Url.AbsolutePath.EndsWith("activateSimulatorTrial.php") ? "FINGERPRINTBLOCKED" : "INVALID";
                Console.WriteLine(c.Request.Url.PathAndQuery + " -> refused");
                byte[] b = Encoding.UTF8.GetBytes(answer);
                c.Response.OutputStream.Write(b, 0, b.Length);
                c.Response.Close();
            }
        }
    }
}
