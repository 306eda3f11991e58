/*
 * Supplies a typed base over ConfigurationElementCollection and a queue collection that builds
 * QueueSetting elements keyed by Name. Keys compare with current-culture, case-insensitive rules.
 * Indexer setters replace an existing entry rather than adding a second one.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using Config;
using System.Collections;

namespace QueueManager.Service
{
	public abstract class ConfigurationElementCollection<T> : ConfigurationElementCollection where T : ConfigurationElement
	{
		protected ConfigurationElementCollection() : base()
		{
		}
		
		protected ConfigurationElementCollection(IComparer comparer) : base(comparer)
		{
		}
		
		public T this[int index]
		{
			get { return (T)BaseGet(index); }
			set
			{
				// Removing first makes the setter a replace, so the old element does not linger
				// beside the new one.
				if (BaseGet(index) != null)
				{
					BaseRemoveAt(index);
				}

				BaseAdd(index, value);
			}
		}

		public new T this[String name]
		{
			get { return (T)BaseGet(name); }
			set
			{
				if (BaseGet(name) != null)
				{
					// The old entry is found by key and removed by position, but the new one is
					// appended at the end, not put into the old slot.
					BaseRemoveAt(BaseIndexOf(BaseGet(name)));
				}

				BaseAdd(value);
			}
		}

		public void Add(T settings)
		{
			this.BaseAdd(settings);
		}

		public void Clear()
		{
			this.BaseClear();
		}

		public void Remove(string name)
		{
			this.BaseRemove(name);
		}

		public void Remove(T settings)
		{
			// Removes by the Name key, so any entry with that name goes, not only this instance.
			this.BaseRemove(this.GetElementKey(settings));
		}

		public void RemoveAt(int index)
		{
			this.BaseRemoveAt(index);
		}

		public int IndexOf(T settings)
		{
			return this.BaseIndexOf(settings);
		}

		protected override void BaseAdd(int index, ConfigurationElement element)
		{
			base.BaseAdd(index, element);
		}
	}

    public sealed class QueueSettingsCollection : ConfigurationElementCollection<QueueSetting>
    {
		/// <summary>
		/// "Orders" and "orders" count as the same key.
		/// </summary>
		public QueueSettingsCollection() : base(StringComparer.CurrentCultureIgnoreCase)
        { }

		protected override ConfigurationElement CreateNewElement()
		{
			return new QueueSetting();
		}

		protected override ConfigurationElement CreateNewElement(string elementName)
		{
			return new QueueSetting(elementName);
		}

    	protected override Object GetElementKey(ConfigurationElement element)
        {
            return ((QueueSetting)element).Name;
        }
    }
}
