// Stand-in for IKVM's java.security classes (IKVM.OpenJDK.Core) as Facturae.vb and the javasign
// key-store manager use them: a PKCS#12 KeyStore read by .NET (X509Certificate2Collection.Import),
// its certificates, private keys and provider.
using System;
using System.Collections.Generic;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;

namespace java.security
{
    public class KeyStore
    {
        private readonly string type;
        /// <summary>
        /// A fixed name, where Java's KeyStore.getProvider gives the registered JCA provider that
        /// made the store.
        /// </summary>
        private readonly Provider provider = new Provider("System.Security.Cryptography");
        private readonly List<string> aliases = new List<string>();
        private readonly Dictionary<string, X509Certificate2> certificates = new Dictionary<string, X509Certificate2>();
        private readonly HashSet<string> keyEntries = new HashSet<string>();
        private byte[] content;

        private KeyStore(string type)
        {
            this.type = type;
        }

        /// <summary>Only the PKCS12 type exists here.</summary>
        public static KeyStore getInstance(string type)
        {
            // Any type but PKCS12 throws NotSupportedException, where Java's getInstance accepts
            // other types and throws KeyStoreException for unknown ones.
            if (!string.Equals(type, "PKCS12", StringComparison.OrdinalIgnoreCase))
                throw new NotSupportedException(type + " KeyStore not available");
            return new KeyStore(type);
        }

        /// <summary>Reads the PKCS#12 data. A wrong password fails the integrity check and throws.</summary>
        public void load(java.io.InputStream stream, char[] password)
        {
            // A null stream throws here, where Java's load(null, password) makes an empty key
            // store.
            byte[] data = stream.ReadAllBytes();
            var imported = new X509Certificate2Collection();
            imported.Import(data, password == null ? null : new string(password), X509KeyStorageFlags.Exportable);
            aliases.Clear();
            certificates.Clear();
            keyEntries.Clear();
            foreach (X509Certificate2 cert in imported)
            {
                string alias = string.IsNullOrEmpty(cert.FriendlyName) ? cert.Thumbprint : cert.FriendlyName;
                alias = alias.ToLowerInvariant();
                if (certificates.ContainsKey(alias)) alias = alias + "-" + aliases.Count;
                aliases.Add(alias);
                certificates.Add(alias, new X509Certificate2(cert.RawData));
                if (cert.HasPrivateKey) keyEntries.Add(alias);
                cert.Reset();
            }
            content = data;
        }

        internal IEnumerable<string> Aliases
        {
            get { return aliases; }
        }

        internal X509Certificate2 GetCertificate(string alias)
        {
            return certificates[alias];
        }

        internal bool IsKeyEntry(string alias)
        {
            return keyEntries.Contains(alias);
        }

        internal Provider Provider
        {
            get { return provider; }
        }

        /// <summary>The private key of an entry, unlocked with its own password (a wrong one throws).</summary>
        internal AsymmetricAlgorithm GetKey(string alias, char[] password)
        {
            // An unknown alias throws KeyNotFoundException, where Java's getKey returns null; a
            // wrong password throws CryptographicException rather than UnrecoverableKeyException.
            X509Certificate2 wanted = certificates[alias];
            var imported = new X509Certificate2Collection();
            imported.Import(content, password == null ? null : new string(password), X509KeyStorageFlags.Exportable);
            foreach (X509Certificate2 cert in imported)
            {
                if (cert.HasPrivateKey && cert.Thumbprint == wanted.Thumbprint)
                {
                    AsymmetricAlgorithm key = cert.GetRSAPrivateKey();
                    if (key == null) key = cert.PrivateKey;
                    return key;
                }
            }
            throw new CryptographicException("No private key for alias " + alias);
        }
    }

    public class PrivateKey
    {
        internal readonly AsymmetricAlgorithm Key;

        internal PrivateKey(AsymmetricAlgorithm key)
        {
            Key = key;
        }
    }

    public class Provider
    {
        private readonly string name;

        internal Provider(string name)
        {
            this.name = name;
        }

        public override string ToString()
        {
            return name;
        }
    }
}

namespace java.security.cert
{
    public class X509Certificate
    {
        internal readonly System.Security.Cryptography.X509Certificates.X509Certificate2 Certificate;

        internal X509Certificate(System.Security.Cryptography.X509Certificates.X509Certificate2 certificate)
        {
            Certificate = certificate;
        }

        public override string ToString()
        {
            return Certificate.Subject;
        }
    }
}
