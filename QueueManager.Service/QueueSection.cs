/*
 * Reads queue entries placed directly inside the section as its unnamed default collection of
 * QueueSetting elements.
 */
using System.Configuration;
using Config;

namespace QueueManager.Service
{
    public class QueueSection : ConfigurationSection
    {
        [ConfigurationProperty("", IsDefaultCollection = true)]
        [ConfigurationCollection(typeof(QueueSetting))]
        public QueueSettingsCollection Queues
        {
            get
            {
                return (QueueSettingsCollection)this[""];
            }
        }
    }
}
