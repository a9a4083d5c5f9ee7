// Stand-in for the key-store part of the javasign library (es.solrorix.javasign.pkstore):
// a manager over a java.security.KeyStore that lists the signing certificates and hands out
// their private keys, asking an IPassStoreKS for each key's password.
using System;
using System.Collections.Generic;

namespace es.solrorix.javasign.pkstore
{
    public interface IPassStoreKS
    {
        char[] getPassword(java.security.cert.X509Certificate certificate, string alias);
    }

    public interface IPKStoreManager
    {
        java.util.List getSignCertificates();

        java.security.PrivateKey getPrivateKey(java.security.cert.X509Certificate certificate);

        java.security.Provider getProvider(java.security.cert.X509Certificate certificate);
    }
}

namespace es.solrorix.javasign.pkstore.keystore
{
    public class KSStore : IPKStoreManager
    {
        private readonly java.security.KeyStore ks;
        private readonly IPassStoreKS passStore;

        public KSStore(java.security.KeyStore ks, IPassStoreKS passStore)
        {
            this.ks = ks;
            this.passStore = passStore;
        }

        /// <summary>The certificates of the entries that hold a private key.</summary>
        public java.util.List getSignCertificates()
        {
            var result = new List<object>();
            foreach (string alias in ks.Aliases)
            {
                if (ks.IsKeyEntry(alias))
                    result.Add(new java.security.cert.X509Certificate(ks.GetCertificate(alias)));
            }
            return new java.util.List(result);
        }

        public java.security.PrivateKey getPrivateKey(java.security.cert.X509Certificate certificate)
        {
            string alias = FindAlias(certificate);
            char[] password = passStore.getPassword(certificate, alias);
            try
            {
                return new java.security.PrivateKey(ks.GetKey(alias, password));
            }
            finally
            {
                if (password != null) Array.Clear(password, 0, password.Length);
            }
        }

        public java.security.Provider getProvider(java.security.cert.X509Certificate certificate)
        {
            return ks.Provider;
        }

        private string FindAlias(java.security.cert.X509Certificate certificate)
        {
            foreach (string alias in ks.Aliases)
            {
                if (ks.IsKeyEntry(alias) && ks.GetCertificate(alias).Thumbprint == certificate.Certificate.Thumbprint)
                    return alias;
            }
            throw new ArgumentException("The certificate is not in the key store: " + certificate);
        }
    }
}
