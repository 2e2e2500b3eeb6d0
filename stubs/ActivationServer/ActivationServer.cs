// Stand-in for the product's activation web service (activate, trial and credential requests): it listens on this
// machine and refuses every request with 403, so no activation, trial or credential is ever granted.
using System;
using System.IO;
using System.Net;
using System.Threading;

namespace ActivationServer
{
    public static class RefusingActivationServer
    {
        public const string DefaultPrefix = "http://127.0.0.1:8095/activation/";

        public static HttpListener Start(string prefix = DefaultPrefix)
        {
            HttpListener listener = new HttpListener();
            listener.Prefixes.Add(prefix);
            listener.Start();
            new Thread(() =>
            {
                while (listener.IsListening)
                {
                    try
                    {
                        HttpListenerContext c = listener.GetContext();
                        using (StreamReader r = new StreamReader(c.Request.InputStream)) r.ReadToEnd();
                        c.Response.StatusCode = 403;
                        byte[] text = System.Text.Encoding.UTF8.GetBytes("Refused");
                        c.Response.OutputStream.Write(text, 0, text.Length);
                        c.Response.Close();
                    }
                    catch (Exception) { }
                }
            }) { IsBackground = true }.Start();
            return listener;
        }

        public static void Main(string[] args)
        {
            HttpListener l = Start(args.Length > 0 ? args[0] : DefaultPrefix);
            Console.WriteLine("Refusing activation requests on " + string.Join(" ", l.Prefixes) + "; Enter stops.");
            Console.ReadLine();
            l.Stop();
        }
    }
}
