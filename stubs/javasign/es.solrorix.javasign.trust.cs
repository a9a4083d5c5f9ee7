// Stand-in for the trust settings of the javasign library (es.solrorix.javasign.trust), which
// Facturae.vb sets before signing. A XAdES-BES signature carries no validation data, so the
// signer here does not consult them.
namespace es.solrorix.javasign.trust
{
    public class TrustFactory
    {
        public static TrustFactory instance;
        public static PropsTruster truster;

        protected TrustFactory()
        {
        }

        public static TrustFactory newInstance()
        {
            return new TrustFactory();
        }
    }

    public class PropsTruster
    {
        private static PropsTruster single;

        protected PropsTruster()
        {
        }

        public static PropsTruster getInstance()
        {
            if (single == null) single = new PropsTruster();
            return single;
        }
    }
}
