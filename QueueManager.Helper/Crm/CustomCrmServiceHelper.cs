using System.Configuration;
using System.Net;
using Microsoft.Crm.Sdk.Samples;

namespace QueueManager.Helper.Crm
{
    public class CustomCrmServiceHelper
    {
        /// <summary>
        /// Builds the CRM connection from the appSettings keys that the Settings dialog edits.
        /// </summary>
        public ServerConnection.Configuration GetServerConfiguration()
        {
            var settings = ConfigurationManager.AppSettings;
            return new ServerConnection.Configuration
            {
                ServerAddress = settings["crmserviceurl"],
                OrganizationName = settings["organization"],
                Credentials = new NetworkCredential(settings["username"], settings["password"], settings["domain"])
            };
        }
    }
}
