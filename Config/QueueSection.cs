/*
 * Reads queue settings from a configuration section.
 */
using System.Configuration;

namespace Config
{
    public class QueueSection:ConfigurationSection
    {
        /// <summary>
        /// IsDefaultCollection lets the setting elements sit directly inside the section.
        /// </summary>
        [ConfigurationProperty("", IsDefaultCollection = true)]
        [ConfigurationCollection(typeof(QueueSetting))]
        public QueueSettingsCollection Queues
        {
            get { return (QueueSettingsCollection)this[""]; }
        }
    }
}
