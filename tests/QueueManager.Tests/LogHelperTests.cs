/*
 * Runs the logging helper inside a Workspace and checks where entries end up. An error is expected
 * in the log file, in the event log folder and in a mail to the error recipient. A warning is
 * expected to be mailed, while information is only written. The log file is expected to rotate
 * once it passes its size.
 */
using System;
using System.IO;
using System.Linq;
using System.Web.Services.Protocols;
using QueueManager.Helper;
using Xunit;

namespace QueueManager.Tests
{
    public class LogHelperTests
    {
        [Theory]
        [InlineData(false)]
        [InlineData(true)]
        public void AnErrorGoesToTheLogFileTheEventLogAndTheErrorRecipient(bool soapFaultWithoutDetail)
        {
            using (var workspace = new Workspace())
            {
                // Both a SoapException and an ordinary exception are tried, so the error path must
                // report "boom" either way. The cast gives the conditional a common type.
                LogHelper.Log("Could not create case.", soapFaultWithoutDetail
                    ? (Exception)new SoapException("boom", SoapException.ClientFaultCode)
                    : new InvalidOperationException("boom"), LogHelper.LogType.Error);

                string log = File.ReadAllText(Path.Combine(workspace.Folder, "queuemanager.log"));
                Assert.Contains("Could not create case.", log);
                Assert.Contains("boom", log);

                SmtpListener.Mail mail = workspace.Smtp.To("errors@example.com");
                Assert.Equal("CRM Queue Manager Error", mail.Header("Subject"));
                Assert.Contains("boom", mail.Data);

                // Workspace points MONO_EVENTLOG_TYPE at this folder, so any file below it that
                // holds the message counts as the event log entry.
                string[] entries = Directory.GetFiles(Path.Combine(workspace.Folder, "eventlog"), "*", SearchOption.AllDirectories);
                Assert.Contains(entries, entry => File.ReadAllText(entry).Contains("Could not create case."));
            }
        }

        [Fact]
        public void WarningsGoToTheWarningRecipientAndInformationIsNotMailed()
        {
            using (var workspace = new Workspace())
            {
                LogHelper.Log("Queue is missing.", null, LogHelper.LogType.Warning);
                LogHelper.Log("Started.", null, LogHelper.LogType.Information);

                // Single proves that only the warning produced a mail and the information entry
                // did not.
                SmtpListener.Mail mail = Assert.Single(workspace.Smtp.Mails);
                Assert.Equal("warnings@example.com", Assert.Single(mail.Recipients));
                Assert.Equal("CRM Queue Manager Warning", mail.Header("Subject"));
                Assert.Contains("Started.", File.ReadAllText(Path.Combine(workspace.Folder, "queuemanager.log")));
            }
        }

        [Fact]
        public void TheLogFileIsRotatedPastItsSize()
        {
            using (var workspace = new Workspace())
            {
                // The size is checked every 21 writes; a line larger than the limit makes the
                // first check that finds a file rotate it, and 22 writes hold exactly one check
                // after the first write.
                string line = new string('x', 60000);
                for (int i = 0; i < 22; i++)
                    LogHelper.Output("{0} " + line, i.ToString());

                string[] files = Directory.GetFiles(workspace.Folder, "queuemanager*.log");
                Assert.Equal(2, files.Length);
                // Exactly one file carries a 12-digit suffix, and the 22 lines summed over both
                // files show that no line was lost in the rotation.
                Assert.Single(files, f => System.Text.RegularExpressions.Regex.IsMatch(f, @"queuemanager\d{12}\.log$"));
                Assert.Equal(22, files.Sum(f => File.ReadAllLines(f).Length));
            }
        }
    }
}
