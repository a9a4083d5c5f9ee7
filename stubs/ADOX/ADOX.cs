// Stands in for ADOX ("ADOX.Catalog", created with CreateObject by Pribeza's CnnAccess and
// CnnAccessX to make a new Access database). It holds only the member Pribeza calls. The Access
// database engine (Jet/ACE) does not exist here, so creating a database reads the provider from
// the connection string and refuses, as ADOX does when the provider is not registered.
using System;
using System.Data.Common;
using System.Runtime.InteropServices;

namespace ADOX
{
    [ProgId("ADOX.Catalog")]
    public class Catalog
    {
        // adErrProviderNotFound
        private const int ProviderNotFound = unchecked((int)0x800A0E7A);

        public object Create(string ConnectString)
        {
            var b = new DbConnectionStringBuilder { ConnectionString = ConnectString ?? string.Empty };
            string provider = b.TryGetValue("Provider", out object p) ? Convert.ToString(p) : string.Empty;
            throw new COMException("Provider cannot be found. It may not be properly installed. [Provider = " + provider + "]", ProviderNotFound);
        }
    }
}
