// Stand-in for MSXML2.DOMDocument of the MSXML2 COM library (no COM here): an XML document loaded
// from a file or a string through System.Xml; load/loadXML return False when the XML is bad.
using System.Runtime.InteropServices;
using System.Xml;

namespace MSXML2
{
    [ProgId("MSXML2.DOMDocument")]
    public class DOMDocument : IXMLDOMNode
    {
        public DOMDocument() : base(new XmlDocument()) { }

        public bool async { get; set; }

        public IXMLDOMNode documentElement { get { return Wrap(((XmlDocument)Node).DocumentElement); } }

        public bool load(object xmlSource) { return Read(() => ((XmlDocument)Node).Load(xmlSource.ToString())); }

        public bool loadXML(string bstrXML) { return Read(() => ((XmlDocument)Node).LoadXml(bstrXML)); }

        private static bool Read(System.Action read)
        {
            try { read(); return true; }
            catch (XmlException) { return false; }
            catch (System.IO.IOException) { return false; }
        }
    }
}
