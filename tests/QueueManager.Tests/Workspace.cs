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

        public void Dispose()
        {
            Environment.CurrentDirectory = _previousDirectory;
            Smtp.Dispose();
            try { Directory.Delete(Folder, true); } catch (IOException) { }
        }
    }
}
