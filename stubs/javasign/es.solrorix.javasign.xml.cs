// Stand-in for the XML part of the javasign library (es.solrorix.javasign.xml): its exception
// base (which 006's ResourceDataException extends), the objects to sign, and the signature
// policies, with the Facturae 3.1 policy that a Facturae signature names.
using System;
using System.Runtime.Serialization;
using System.Security.Cryptography.Xml;
using System.Xml;

namespace es.solrorix.javasign.xml
{
    [Serializable]
    public class XmlException : Exception
    {
        public XmlException()
        {
        }

        public XmlException(string message)
            : base(message)
        {
        }

        public XmlException(Exception cause)
            : base(cause == null ? null : cause.GetType().FullName + ": " + cause.Message, cause)
        {
        }

        public XmlException(string message, Exception cause)
            : base(message, cause)
        {
        }

        protected XmlException(SerializationInfo info, StreamingContext context)
            : base(info, context)
        {
        }
    }
}

namespace es.solrorix.javasign.xml.refs
{
    /// <summary>The whole document, signed in place: the reference is URI="" with the
    /// enveloped-signature transform, so the signature leaves itself out.</summary>
    public class AllXMLToSign
    {
        public AllXMLToSign()
        {
        }

        internal Reference CreateReference()
        {
            var reference = new Reference("");
            reference.AddTransform(new XmlDsigEnvelopedSignatureTransform());
            return reference;
        }
    }

    /// <summary>A signed object and the XAdES DataObjectFormat that describes it.</summary>
    public class ObjectToSign
    {
        internal readonly AllXMLToSign Target;
        internal readonly string Description;
        internal readonly string ObjectIdentifier;
        internal readonly string MimeType;
        internal readonly string Encoding;

        public ObjectToSign(AllXMLToSign toSign, string description, string objectIdentifier, string mimeType, string encoding)
        {
            Target = toSign;
            Description = description;
            ObjectIdentifier = objectIdentifier;
            MimeType = mimeType;
            Encoding = encoding;
        }
    }
}

namespace es.solrorix.javasign.xml.xades.policy
{
    /// <summary>A set of signature policies, each one known by a key.</summary>
    public abstract class PolicyManager
    {
        internal abstract bool HasPolicy(string key);

        /// <summary>Appends the xades:SignaturePolicyIdentifier of the policy to the
        /// SignedSignatureProperties element.</summary>
        internal abstract void AppendPolicyIdentifier(string key, XmlElement signedSignatureProperties);
    }

    public static class PoliciesManager
    {
        public static PolicyManager POLICY_SIGN;
        public static PolicyManager POLICY_VALIDATION;
    }
}

namespace es.solrorix.javasign.xml.xades.policy.facturae
{
    /// <summary>The signature policy of the Facturae format, version 3.1, key "facturae31".</summary>
    public class Facturae31Manager : PolicyManager
    {
        private const string Key = "facturae31";
        private const string Identifier = "http://www.facturae.es/politica_de_firma_formato_facturae/politica_de_firma_formato_facturae_v3_1.pdf";
        private const string Description = "Política de firma electrónica para facturación electrónica con formato Facturae";
        // SHA-1 of the policy document named by Identifier.
        private const string PolicyDigest = "Ohixl6upD6av8N7pEvDABhEL6hM=";

        public Facturae31Manager()
        {
        }

        internal override bool HasPolicy(string key)
        {
            return string.Equals(key, Key, StringComparison.OrdinalIgnoreCase);
        }

        internal override void AppendPolicyIdentifier(string key, XmlElement signedSignatureProperties)
        {
            string xades = signedSignatureProperties.NamespaceURI;
            string prefix = signedSignatureProperties.Prefix;
            XmlElement policyId = Append(Append(signedSignatureProperties, prefix, "SignaturePolicyIdentifier", xades), prefix, "SignaturePolicyId", xades);
            XmlElement sigPolicyId = Append(policyId, prefix, "SigPolicyId", xades);
            Append(sigPolicyId, prefix, "Identifier", xades).InnerText = Identifier;
            Append(sigPolicyId, prefix, "Description", xades).InnerText = Description;
            XmlElement hash = Append(policyId, prefix, "SigPolicyHash", xades);
            Append(hash, "ds", "DigestMethod", SignedXml.XmlDsigNamespaceUrl).SetAttribute("Algorithm", SignedXml.XmlDsigSHA1Url);
            Append(hash, "ds", "DigestValue", SignedXml.XmlDsigNamespaceUrl).InnerText = PolicyDigest;
        }

        private static XmlElement Append(XmlElement parent, string prefix, string name, string ns)
        {
            return (XmlElement)parent.AppendChild(parent.OwnerDocument.CreateElement(prefix, name, ns));
        }
    }
}
