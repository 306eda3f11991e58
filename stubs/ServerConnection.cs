// Stand-in for the ServerConnection helper of the CRM SDK's samples, which is not a package: only
// the nested Configuration and GetOrganizationProxy that the project calls. The proxy it returns is
// FileOrganizationService, a stand-in for the CRM server (see FileOrganizationService.cs).
using System;
using System.Net;

namespace Microsoft.Crm.Sdk.Samples
{
    public class ServerConnection
    {
        public class Configuration
        {
            /// <summary>The organization file's path (or a file: URL).</summary>
            public String ServerAddress;
            public String OrganizationName;
            public NetworkCredential Credentials;
        }

        public static FileOrganizationService GetOrganizationProxy(Configuration serverConfiguration)
        {
            Uri uri;
            string path = Uri.TryCreate(serverConfiguration.ServerAddress, UriKind.Absolute, out uri) && uri.IsFile
                ? uri.LocalPath
                : serverConfiguration.ServerAddress;
            return new FileOrganizationService(path, serverConfiguration.Credentials);
        }
    }
}
