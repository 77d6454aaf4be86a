// Replaces the data-sync web service (binding "ServiceSoap", namespace
// http://microsoft.com/webservices/) that 002 DataSync's Service proxies call. Listens on
// http://127.0.0.1:<Port>/ (Port from App.config or the first argument) and answers the
// document/literal SOAP 1.1 operations from its own state (see CompanyRegistry).
using System;
using System.Configuration;
using System.IO;
using System.Net;
using System.Text;
using System.Xml;

namespace DataSyncService
{
    /// <summary>
    /// Main takes the port from the first argument, else the Port appSetting, else 8731, then
    /// sleeps forever while Start's listener works. OnRequest re-arms BeginGetContext before
    /// answering, so requests can overlap, and each registry call is locked. The Body's first child
    /// names the operation, and its same-namespace children are the arguments, with absent ones
    /// read as "". Any exception becomes status 500 with a soap:Fault.
    /// </summary>
    public static class Program
    {
        const string Ns = "http://microsoft.com/webservices/";
        const string SoapNs = "http://schemas.xmlsoap.org/soap/envelope/";

        public static void Main(string[] args)
        {
            string port = args.Length > 0 ? args[0] : (ConfigurationManager.AppSettings["Port"] ?? "8731");
            var listener = Start(int.Parse(port), new CompanyRegistry());
            Console.WriteLine("DataSyncService listening on " + string.Join(" ", listener.Prefixes));
            System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite);
        }

        /// <summary>Starts listening; requests are answered on pool threads.</summary>
        public static HttpListener Start(int port, CompanyRegistry registry)
        {
            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            listener.BeginGetContext(OnRequest, Tuple.Create(listener, registry));
            return listener;
        }

        static void OnRequest(IAsyncResult ar)
        {
            var state = (Tuple<HttpListener, CompanyRegistry>)ar.AsyncState;
            HttpListenerContext ctx;
            try { ctx = state.Item1.EndGetContext(ar); } catch (Exception) { return; }
            state.Item1.BeginGetContext(OnRequest, state);
            string reply; int status = 200;
            try
            {
                var doc = new XmlDocument();
                using (var reader = new StreamReader(ctx.Request.InputStream, Encoding.UTF8)) doc.LoadXml(reader.ReadToEnd());
                var ns = new XmlNamespaceManager(doc.NameTable);
                ns.AddNamespace("soap", SoapNs);
                var op = (XmlElement)doc.SelectSingleNode("/soap:Envelope/soap:Body/*", ns);
                Func<string, string> arg = name => op[name, Ns] == null ? "" : op[name, Ns].InnerText;
                string result;
                lock (state.Item2) result = state.Item2.Answer(op.LocalName, arg);
                reply = "<" + op.LocalName + "Response xmlns=\"" + Ns + "\">"
                      + (result == null ? "" : "<" + op.LocalName + "Result>" + SecurityElement(result) + "</" + op.LocalName + "Result>")
                      + "</" + op.LocalName + "Response>";
            }
            catch (Exception ex)
            {
                status = 500;
                reply = "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" + SecurityElement(ex.Message) + "</faultstring></soap:Fault>";
            }
            byte[] body = Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"" + SoapNs + "\"><soap:Body>" + reply + "</soap:Body></soap:Envelope>");
            ctx.Response.StatusCode = status;
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            ctx.Response.ContentLength64 = body.Length;
            ctx.Response.OutputStream.Write(body, 0, body.Length);
            ctx.Response.Close();
        }

        static string SecurityElement(string text) { return System.Security.SecurityElement.Escape(text); }
    }
}
