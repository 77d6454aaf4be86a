// Stand-in for MSXML2.IXMLDOMNode of the MSXML2 COM library (no COM here): one node of a
// document, wrapping a System.Xml node; XPath queries through selectNodes/selectSingleNode.
using System.Xml;

namespace MSXML2
{
    public class IXMLDOMNode
    {
        internal XmlNode Node;

        internal IXMLDOMNode(XmlNode node) { Node = node; }

        public string nodeName { get { return Node.Name; } }

        public string text
        {
            get { return Node.InnerText; }
            set { Node.InnerText = value; }
        }

        public IXMLDOMNodeList childNodes { get { return new IXMLDOMNodeList(Node.ChildNodes); } }

        public IXMLDOMNodeList selectNodes(string queryString) { return new IXMLDOMNodeList(Node.SelectNodes(queryString)); }

        public IXMLDOMNode selectSingleNode(string queryString) { return Wrap(Node.SelectSingleNode(queryString)); }

        internal static IXMLDOMNode Wrap(XmlNode node) { return node == null ? null : new IXMLDOMNode(node); }
    }
}
