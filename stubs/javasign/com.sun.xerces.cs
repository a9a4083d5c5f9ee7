// Stand-in for IKVM's com.sun.org.apache.xerces.internal.jaxp.SAXParserFactoryImpl
// (IKVM.OpenJDK.XML). Facturae.vb creates one and never uses it; XML is read by
// javax.xml.parsers.DocumentBuilder.
namespace com.sun.org.apache.xerces.@internal.jaxp
{
    public class SAXParserFactoryImpl
    {
        public SAXParserFactoryImpl()
        {
        }
    }
}
