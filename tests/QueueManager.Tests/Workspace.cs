using System;
using System.IO;
using System.Linq;
using System.Xml.Linq;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace QueueManager.Tests
{
    /// <summary>
    /// A temp folder that holds a copy of the example organization and the mail templates; it is
    /// the current directory while a test runs, so the relative paths of App.config point into it.
    /// Mails go to an SMTP listener on the port that App.config names, the event log into a folder.
    /// </summary>
    public sealed class Workspace : IDisposable
    {
        public const string SupportQueue = "00000000-0000-0000-0000-0000000000c1";
        public const string SupportTempQueue = "00000000-0000-0000-0000-0000000000c2";
        public const string SalesQueue = "00000000-0000-0000-0000-0000000000c3";
        public const string SalesTempQueue = "00000000-0000-0000-0000-0000000000c4";
        public const string Owner = "00000000-0000-0000-0000-0000000000b1";
        public const string Acme = "00000000-0000-0000-0000-0000000000d1";
        public const string John = "00000000-0000-0000-0000-0000000000e1";
        public const string Mary = "00000000-0000-0000-0000-0000000000e2";
        public const string OpenCase = "00000000-0000-0000-0000-0000000000f1";

        public readonly string Folder;
        public readonly SmtpListener Smtp = new SmtpListener(2526);
        private readonly string _previousDirectory = Environment.CurrentDirectory;

        public Workspace()
        {
            string bin = AppDomain.CurrentDomain.BaseDirectory;
            Folder = Path.Combine(Path.GetTempPath(), "queuemanager-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(Path.Combine(Folder, "Templates"));
            File.Copy(Path.Combine(bin, "example-organization.xml"), Path.Combine(Folder, "organization.xml"));
            foreach (string template in Directory.GetFiles(Path.Combine(bin, "Templates")))
                File.Copy(template, Path.Combine(Folder, "Templates", Path.GetFileName(template)));
            Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" + Path.Combine(Folder, "eventlog"));
            Environment.CurrentDirectory = Folder;
        }

        public string OrganizationFile
        {
            get { return Path.Combine(Folder, "organization.xml"); }
        }

        /// <summary>The records of one entity in the organization file, by id when given.</summary>
        public XElement[] Records(string entity, string id = null)
        {
            return XDocument.Load(OrganizationFile).Root.Elements("record")
                .Where(r => (string)r.Attribute("entity") == entity && (id == null || ((string)r.Attribute("id")).EndsWith(id)))
                .ToArray();
        }

        public static string Value(XElement record, string attribute)
        {
            return record.Elements("attribute").Where(a => (string)a.Attribute("name") == attribute)
                .Select(a => a.Value).FirstOrDefault();
        }

        /// <summary>The queue that holds an e-mail, or null when it is in none.</summary>
        public string QueueOf(string emailId)
        {
            return Records("queueitem").Where(item => Value(item, "objectid").EndsWith(emailId))
                .Select(item => Value(item, "queueid")).FirstOrDefault();
        }

        /// <summary>Changes the organization file before the program runs.</summary>
        public void Edit(Action<XElement> edit)
        {
            XDocument document = XDocument.Load(OrganizationFile);
            edit(document.Root);
            document.Save(OrganizationFile);
        }

        /// <summary>Leaves only the given e-mails in the queues.</summary>
        public void Keep(params string[] emailIds)
        {
            Edit(root => root.Elements("record")
                .Where(r => (string)r.Attribute("entity") == "queueitem" && !emailIds.Any(id => Value(r, "objectid").EndsWith(id)))
                .Remove());
        }

        /// <summary>Sets an attribute of a record, as a plain string when no type is given.</summary>
        public void Set(string entity, string id, string attribute, string value, string type = null, string target = null)
        {
            var element = new XElement("attribute", new XAttribute("name", attribute), value);
            if (type != null) element.Add(new XAttribute("type", type));
            if (target != null) element.Add(new XAttribute("entity", target));
            Replace(entity, id, element);
        }

        /// <summary>Sets the one party of an e-mail's from, to or cc; a null entity leaves it unresolved.</summary>
        public void SetParty(string emailId, string field, string address, string entity = null, string id = null)
        {
            var party = new XElement("party", new XAttribute("entity", "activityparty"),
                new XElement("attribute", new XAttribute("name", "addressused"), address));
            if (entity != null)
                party.Add(new XElement("attribute", new XAttribute("name", "partyid"), new XAttribute("type", "reference"),
                    new XAttribute("entity", entity), id));
            Replace("email", emailId, new XElement("attribute", new XAttribute("name", field), new XAttribute("type", "parties"), party));
        }

        /// <summary>Puts an attribute element in place of the record's attribute of the same name.</summary>
        private void Replace(string entity, string id, XElement attribute)
        {
            Edit(root =>
            {
                XElement record = root.Elements("record")
                    .Single(r => (string)r.Attribute("entity") == entity && ((string)r.Attribute("id")).EndsWith(id));
                record.Elements("attribute").Where(a => (string)a.Attribute("name") == (string)attribute.Attribute("name")).Remove();
                record.Add(attribute);
            });
        }

        public void Dispose()
        {
            Environment.CurrentDirectory = _previousDirectory;
            Smtp.Dispose();
            try { Directory.Delete(Folder, true); } catch (IOException) { }
        }
    }
}
