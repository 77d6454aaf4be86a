// Replaces the licence server's web service that 015 Licensing's LicenseLocalServer.WebService
// calls (GetActivatedLicense, CreateLicenseFile). Listens on http://127.0.0.1:<Port>/ (Port from
// App.config or the first argument) and ALWAYS REFUSES: every request gets a SOAP 1.1 fault;
// it never grants, creates or returns a licence.
using System;
using System.Configuration;
using System.Net;
using System.Text;

namespace LicenseServer
{
    public static class Program
    {
        public const string Refusal = "The licence server refuses this request: no licence is granted.";

        public static void Main(string[] args)
        {
            string port = args.Length > 0 ? args[0] : (ConfigurationManager.AppSettings["Port"] ?? "8732");
            var listener = Start(int.Parse(port));
            Console.WriteLine("LicenseServer (always refuses) listening on " + string.Join(" ", listener.Prefixes));
            System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite);
        }

        /// <summary>Starts listening; every request is answered with the refusal fault.</summary>
        public static HttpListener Start(int port)
        {
            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            listener.BeginGetContext(OnRequest, listener);
            return listener;
        }

        static void OnRequest(IAsyncResult ar)
        {
            var listener = (HttpListener)ar.AsyncState;
            HttpListenerContext ctx;
            try { ctx = listener.EndGetContext(ar); } catch (Exception) { return; }
            listener.BeginGetContext(OnRequest, listener);
            byte[] body = Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body><soap:Fault><faultcode>soap:Client</faultcode><faultstring>" + Refusal + "</faultstring></soap:Fault></soap:Body></soap:Envelope>");
            ctx.Response.StatusCode = 500;
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            ctx.Response.ContentLength64 = body.Length;
            ctx.Response.OutputStream.Write(body, 0, body.Length);
            ctx.Response.Close();
        }
    }
}
