// Stand-in for IKVM's javax.xml.parsers (IKVM.OpenJDK.XML.API): a DocumentBuilder that reads a
// stream into an org.w3c.dom.Document held as a System.Xml.XmlDocument.
using System.Xml;

namespace javax.xml.parsers
{
    public class DocumentBuilderFactory
    {
        private bool namespaceAware;

        protected DocumentBuilderFactory()
        {
        }

        public static DocumentBuilderFactory newInstance()
        {
            return new DocumentBuilderFactory();
        }

        public void setNamespaceAware(bool awareness)
        {
            namespaceAware = awareness;
        }

        public DocumentBuilder newDocumentBuilder()
        {
            return new DocumentBuilder(namespaceAware);
        }
    }

    public class DocumentBuilder
    {
        private readonly bool namespaceAware;

        internal DocumentBuilder(bool namespaceAware)
        {
            this.namespaceAware = namespaceAware;
        }

        /// <summary>Reads the whole stream, closes it and returns the document. Whitespace is
        /// kept as it is, as in a Java DOM, so that a signature covers the text as written.</summary>
        public org.w3c.dom.Document parse(java.io.InputStream @is)
        {
            var doc = new XmlDocument { PreserveWhitespace = true, XmlResolver = null };
            try
            {
                using (var reader = new XmlTextReader(@is.BaseStream))
                {
                    reader.Namespaces = namespaceAware;
                    reader.DtdProcessing = DtdProcessing.Ignore;
                    reader.XmlResolver = null;
                    doc.Load(reader);
                }
            }
            finally
            {
                @is.Close();
            }
            return new org.w3c.dom.Document(doc);
        }
    }
}
