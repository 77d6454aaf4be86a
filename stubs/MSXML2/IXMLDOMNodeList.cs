// Stand-in for MSXML2.IXMLDOMNodeList of the MSXML2 COM library (no COM here): the nodes an
// XPath query or childNodes returned, by index or in a For Each.
using System.Collections;
using System.Linq;
using System.Xml;

namespace MSXML2
{
    public class IXMLDOMNodeList : IEnumerable
    {
        private readonly XmlNodeList nodes;

        internal IXMLDOMNodeList(XmlNodeList nodes) { this.nodes = nodes; }

        public int length { get { return nodes.Count; } }

        public IXMLDOMNode this[int index] { get { return IXMLDOMNode.Wrap(nodes[index]); } }

        public IEnumerator GetEnumerator() { return nodes.Cast<XmlNode>().Select(IXMLDOMNode.Wrap).GetEnumerator(); }
    }
}
