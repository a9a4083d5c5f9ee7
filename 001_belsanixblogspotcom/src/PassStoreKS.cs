namespace belsanix.blogspot.com
{
    /// <summary>
    /// Ignores certificate and alias; every key gets the same password.
    /// </summary>
    public class PassStoreKS : es.solrorix.javasign.pkstore.IPassStoreKS
    {
        // Passphase
        private string password;

        public PassStoreKS(string password)
        {
            this.password = password;
        }

        public char[] getPassword(java.security.cert.X509Certificate certificate, string alias)
        {
            // Returns a new array on each call, so callers may clear it without altering the
            // stored password.
            return password.ToCharArray();
        }
    }

}
