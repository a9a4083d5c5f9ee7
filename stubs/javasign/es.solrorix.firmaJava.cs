// Stand-in for the signing front end of the javasign library (es.solrorix.firmaJava.libreria):
// DataToSign collects the settings, FirmaXML.signFile makes an enveloped XAdES-BES signature
// with System.Security.Cryptography.Xml.SignedXml, and UtilidadTratarNodo writes the result.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Numerics;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Text;
using System.Xml;
using es.solrorix.javasign.xml.refs;
using es.solrorix.javasign.xml.xades.policy;

namespace es.solrorix.firmaJava.libreria.xades
{
    /// <summary>
    /// This enum holds only XAdES_BES, and signFile never reads the value that setXadesFormat
    /// stores, so every signature is XAdES-BES. The library's own format enum also offers other
    /// forms, such as XAdES-T, which this stub cannot make.
    /// </summary>
    public enum EnumFormatoFirma
    {
        XAdES_BES
    }

    /// <summary>A XAdES schema version, known by its namespace.</summary>
    public sealed class XAdESSchemas
    {
        public static readonly XAdESSchemas XAdES_132 = new XAdESSchemas("http://uri.etsi.org/01903/v1.3.2#");

        internal readonly string SchemaUri;

        private XAdESSchemas(string schemaUri)
        {
            SchemaUri = schemaUri;
        }
    }

    public class DataToSign
    {
        internal EnumFormatoFirma XadesFormat = EnumFormatoFirma.XAdES_BES;
        internal XAdESSchemas Esquema = XAdESSchemas.XAdES_132;
        internal string PolicyKey;
        internal bool AddPolicy;
        internal string XmlEncoding = "UTF-8";
        internal bool Enveloped = true;
        internal readonly List<ObjectToSign> Objects = new List<ObjectToSign>();
        internal org.w3c.dom.Document Document;

        public DataToSign()
        {
        }

        public void setXadesFormat(EnumFormatoFirma format)
        {
            XadesFormat = format;
        }

        public void setEsquema(XAdESSchemas esquema)
        {
            Esquema = esquema;
        }

        public void setPolicyKey(string key)
        {
            PolicyKey = key;
        }

        public void setAddPolicy(bool addPolicy)
        {
            AddPolicy = addPolicy;
        }

        public void setXMLEncoding(string encoding)
        {
            XmlEncoding = encoding;
        }

        public void setEnveloped(bool enveloped)
        {
            Enveloped = enveloped;
        }

        public void addObject(ObjectToSign objectToSign)
        {
            Objects.Add(objectToSign);
        }

        public void setDocument(org.w3c.dom.Document document)
        {
            Document = document;
        }
    }

    public class FirmaXML
    {
        private const string SignedPropertiesType = "http://uri.etsi.org/01903#SignedProperties";
        private const string RsaSha256Url = "http://www.w3.org/2001/04/xmldsig-more#rsa-sha256";
        private const string Sha256Url = "http://www.w3.org/2001/04/xmlenc#sha256";

        public FirmaXML()
        {
        }

        /// <summary>Signs the document of <paramref name="data"/> in place with an enveloped
        /// XAdES-BES signature (ds:Signature as the last child of the root element) and returns
        /// it as element 0.</summary>
        public object[] signFile(java.security.cert.X509Certificate certificate, DataToSign data, java.security.PrivateKey privateKey, java.security.Provider provider)
        {
            if (data.Document == null) throw new ArgumentException("No document to sign");
            // When setEnveloped(false) has been called, this stub refuses to sign. The library
            // instead produces a signature that is not enveloped.
            if (!data.Enveloped) throw new NotSupportedException("Only enveloped signatures are made here");
            if (privateKey == null || privateKey.Key == null) throw new ArgumentException("No private key to sign with");

            XmlDocument doc = data.Document.Xml;
            X509Certificate2 cert = certificate.Certificate;
            string xades = data.Esquema.SchemaUri;
            string id = Guid.NewGuid().ToString("N").Substring(0, 12);
            string signatureId = "Signature-" + id;
            string signedPropertiesId = signatureId + "-SignedProperties";

            // xades:QualifyingProperties, carried in a ds:Object of the signature.
            XmlElement qualifying = doc.CreateElement("xades", "QualifyingProperties", xades);
            qualifying.SetAttribute("xmlns:xades", xades);
            qualifying.SetAttribute("Target", "#" + signatureId);
            XmlElement signedProperties = Append(qualifying, "SignedProperties", xades);
            signedProperties.SetAttribute("Id", signedPropertiesId);
            XmlElement signatureProperties = Append(signedProperties, "SignedSignatureProperties", xades);
            Append(signatureProperties, "SigningTime", xades).InnerText = DateTime.Now.ToString("yyyy-MM-dd'T'HH:mm:sszzz", CultureInfo.InvariantCulture);
            XmlElement cert1 = Append(Append(signatureProperties, "SigningCertificate", xades), "Cert", xades);
            XmlElement certDigest = Append(cert1, "CertDigest", xades);
            AppendDs(certDigest, "DigestMethod").SetAttribute("Algorithm", Sha256Url);
            using (SHA256 sha = SHA256.Create())
                AppendDs(certDigest, "DigestValue").InnerText = Convert.ToBase64String(sha.ComputeHash(cert.RawData));
            XmlElement issuerSerial = Append(cert1, "IssuerSerial", xades);
            AppendDs(issuerSerial, "X509IssuerName").InnerText = cert.IssuerName.Name;
            AppendDs(issuerSerial, "X509SerialNumber").InnerText = BigInteger.Parse("0" + cert.SerialNumber, NumberStyles.HexNumber).ToString(CultureInfo.InvariantCulture);
            if (data.AddPolicy)
            {
                PolicyManager policies = PoliciesManager.POLICY_SIGN;
                if (policies == null || !policies.HasPolicy(data.PolicyKey))
                    throw new InvalidOperationException("Unknown signature policy: " + data.PolicyKey);
                policies.AppendPolicyIdentifier(data.PolicyKey, signatureProperties);
            }

            var signedXml = new XadesSignedXml(doc, signedProperties);
            signedXml.SigningKey = privateKey.Key;
            signedXml.Signature.Id = signatureId;
            signedXml.SignedInfo.CanonicalizationMethod = SignedXml.XmlDsigC14NTransformUrl;
            signedXml.SignedInfo.SignatureMethod = RsaSha256Url;

            if (data.Objects.Count > 0)
            {
                XmlElement dataObjectProperties = Append(signedProperties, "SignedDataObjectProperties", xades);
                for (int i = 0; i < data.Objects.Count; i++)
                {
                    ObjectToSign item = data.Objects[i];
                    Reference reference = item.Target.CreateReference();
                    reference.Id = "Reference-" + id + "-" + i;
                    reference.DigestMethod = Sha256Url;
                    signedXml.AddReference(reference);

                    XmlElement format = Append(dataObjectProperties, "DataObjectFormat", xades);
                    format.SetAttribute("ObjectReference", "#" + reference.Id);
                    if (item.Description != null) Append(format, "Description", xades).InnerText = item.Description;
                    if (item.ObjectIdentifier != null) Append(Append(format, "ObjectIdentifier", xades), "Identifier", xades).InnerText = item.ObjectIdentifier;
                    if (item.MimeType != null) Append(format, "MimeType", xades).InnerText = item.MimeType;
                    if (item.Encoding != null) Append(format, "Encoding", xades).InnerText = item.Encoding;
                }
            }

            // The signed properties are digested on their own (exclusive canonicalization), so
            // the digest is the same here and inside the finished document.
            var propertiesReference = new Reference("#" + signedPropertiesId) { Type = SignedPropertiesType, DigestMethod = Sha256Url };
            propertiesReference.AddTransform(new XmlDsigExcC14NTransform());
            signedXml.AddReference(propertiesReference);

            var keyInfo = new KeyInfo { Id = signatureId + "-KeyInfo" };
            keyInfo.AddClause(new KeyInfoX509Data(cert));
            RSA publicKey = cert.GetRSAPublicKey();
            if (publicKey != null) keyInfo.AddClause(new RSAKeyValue(publicKey));
            signedXml.KeyInfo = keyInfo;

            var wrapper = doc.CreateElement("Object", SignedXml.XmlDsigNamespaceUrl);
            wrapper.AppendChild(qualifying);
            signedXml.AddObject(new DataObject { Data = wrapper.ChildNodes });

            signedXml.ComputeSignature();
            doc.DocumentElement.AppendChild(doc.ImportNode(signedXml.GetXml(), true));

            SetEncoding(doc, data.XmlEncoding);
            return new object[] { data.Document };
        }

        private static void SetEncoding(XmlDocument doc, string encoding)
        {
            XmlDeclaration declaration = doc.FirstChild as XmlDeclaration;
            if (declaration == null)
                doc.InsertBefore(doc.CreateXmlDeclaration("1.0", encoding, null), doc.DocumentElement);
            else
                declaration.Encoding = encoding;
        }

        private static XmlElement Append(XmlElement parent, string name, string ns)
        {
            return (XmlElement)parent.AppendChild(parent.OwnerDocument.CreateElement(parent.Prefix, name, ns));
        }

        private static XmlElement AppendDs(XmlElement parent, string name)
        {
            return (XmlElement)parent.AppendChild(parent.OwnerDocument.CreateElement("ds", name, SignedXml.XmlDsigNamespaceUrl));
        }

        /// <summary>SignedXml that also finds the SignedProperties element while it is still
        /// outside the document (it is placed there with the signature).</summary>
        private sealed class XadesSignedXml : SignedXml
        {
            private readonly XmlElement signedProperties;

            public XadesSignedXml(XmlDocument document, XmlElement signedProperties)
                : base(document)
            {
                this.signedProperties = signedProperties;
            }

            public override XmlElement GetIdElement(XmlDocument document, string idValue)
            {
                XmlElement found = base.GetIdElement(document, idValue);
                if (found == null && idValue == signedProperties.GetAttribute("Id")) found = signedProperties;
                return found;
            }
        }
    }
}

namespace es.solrorix.firmaJava.libreria.utilidades
{
    public static class UtilidadTratarNodo
    {
        /// <summary>Writes the document as it is (no re-indenting, which would break the
        /// signature), in the encoding its XML declaration names; with
        /// <paramref name="xmlDeclaration"/> the declaration is written first.</summary>
        public static void saveDocumentToOutputStream(org.w3c.dom.Document document, java.io.OutputStream @out, bool xmlDeclaration)
        {
            XmlDocument doc = document.Xml;
            XmlDeclaration declaration = doc.FirstChild as XmlDeclaration;
            string name = declaration == null || string.IsNullOrEmpty(declaration.Encoding) ? "UTF-8" : declaration.Encoding;
            Encoding encoding = string.Equals(name, "UTF-8", StringComparison.OrdinalIgnoreCase) ? new UTF8Encoding(false) : Encoding.GetEncoding(name);
            if (xmlDeclaration)
            {
                byte[] text = encoding.GetBytes("<?xml version=\"1.0\" encoding=\"" + name + "\"?>");
                @out.BaseStream.Write(text, 0, text.Length);
            }
            var settings = new XmlWriterSettings { Encoding = encoding, Indent = false, OmitXmlDeclaration = true, CloseOutput = false };
            using (XmlWriter writer = XmlWriter.Create(@out.BaseStream, settings))
            {
                foreach (XmlNode node in doc.ChildNodes)
                    if (node.NodeType != XmlNodeType.XmlDeclaration) node.WriteTo(writer);
            }
        }
    }
}
