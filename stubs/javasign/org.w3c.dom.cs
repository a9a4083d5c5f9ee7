// Stand-in for IKVM's org.w3c.dom.Document (IKVM.OpenJDK.XML.API): a DOM document backed by a
// System.Xml.XmlDocument.
using System.Xml;

namespace org.w3c.dom
{
    public class Document
    {
        internal readonly XmlDocument Xml;

        internal Document(XmlDocument xml)
        {
            Xml = xml;
        }
    }
}
