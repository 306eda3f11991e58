/*
 * Reads a configuration section whose child elements form a list of queue settings keyed by name.
 * The section's unnamed default property holds a QueueSettingsCollection, so entries sit directly
 * under the section element, and the collection builds each entry through CreateNewElement and
 * indexes it by its Name. A generic base adds typed Add, Remove, Clear and IndexOf wrappers over
 * the protected base-class operations.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Collections;

namespace Config
{
      public class QueueSection : ConfigurationSection
      {
            [ConfigurationProperty("", IsDefaultCollection = true)]
            [ConfigurationCollection(typeof(QueueSetting))]
            public QueueSettingsCollection Queues
            {
                  get
                  {
                        // The empty key matches the default collection declared on this property.
                        return (QueueSettingsCollection)base[""];
                  }
            }
      }

      public abstract class ConfigurationElementCollection<T> : ConfigurationElementCollection where T : ConfigurationElement
      {
            protected ConfigurationElementCollection() { }
            protected ConfigurationElementCollection(IComparer comparer) : base(comparer) { }
            public void Add(T settings) { BaseAdd(settings); }
            public void Clear() { BaseClear(); }
            public void Remove(string name) { BaseRemove(name); }
            /// <summary>
            /// Gets the element's key through GetElementKey, so removal goes by name rather than by
            /// reference.
            /// </summary>
            public void Remove(T settings) { BaseRemove(GetElementKey(settings)); }
            public void RemoveAt(int index) { BaseRemoveAt(index); }
            public int IndexOf(T settings) { return BaseIndexOf(settings); }

            protected override void BaseAdd(int index, ConfigurationElement element)
            {
                  base.BaseAdd(index, element);
            }
      }

      public sealed class QueueSettingsCollection : ConfigurationElementCollection<QueueSetting>
      {
            /// <summary>
            /// Names are compared ignoring case under the current culture, so "Orders" and "orders"
            /// are the same key.
            /// </summary>
            public QueueSettingsCollection() : base(StringComparer.CurrentCultureIgnoreCase) { }

            protected override ConfigurationElement CreateNewElement()
            {
                  return new QueueSetting();
            }
            protected override ConfigurationElement CreateNewElement(string elementName)
            {
                  return new QueueSetting(elementName);
            }
            protected override object GetElementKey(ConfigurationElement element)
            {
                  // This Name is the key that Remove(string) looks up and that the comparer
                  // matches.
                  return ((QueueSetting)element).Name;
            }
      }
}
