/*
 * Exercises queue processing against a fresh Workspace in each test. Each test trims or edits the
 * organization file, builds a QueueSetting, runs ProcessQueue or ProcessTempQueue, then reloads
 * the file to check the cases, contacts, e-mail links and queue items left behind, and checks the
 * SMTP listener for the mails sent. Workspace.Keep narrows the queues to the e-mails under test,
 * so the order matters: edits come before the run and assertions after it. Queue membership is
 * judged by QueueOf, where null means the e-mail left every queue.
 */
using System;
using System.IO;
using System.Linq;
using System.Xml.Linq;
using Config;
using QueueManager.Service;
using Xunit;
using static QueueManager.Tests.Workspace;

namespace QueueManager.Tests
{
    /// <summary>
    /// The queue jobs, run through QueueMonitor as TestRun runs them, on a copy of the example
    /// organization. The e-mails are named by the last digits of their ids in the example.
    /// </summary>
    public class QueueMonitorTests
    {
        /// <summary>
        /// Baseline Support settings with contact creation and case mails off, so each test turns
        /// on only the options it checks.
        /// </summary>
        private static QueueSetting Support()
        {
            return new QueueSetting
            {
                Name = "Support", QueueID = SupportQueue, TempQueueId = SupportTempQueue,
                CreateContact = false, SendCaseMail = false
            };
        }

        /// <summary>
        /// The example already holds the OpenCase incident, so Single fails unless the run created
        /// exactly one other incident.
        /// </summary>
        private static XElement NewCase(Workspace workspace)
        {
            return workspace.Records("incident").Single(r => r.Attribute("id").Value != OpenCase);
        }

        [Fact]
        public void TestRunRunsEveryQueueOfTheConfigOnce()
        {
            using (var workspace = new Workspace())
            {
                // TestRun is looked up by name in the service assembly and its static Main is
                // invoked with no arguments, so every queue of App.config is processed in that one
                // run.
                typeof(QueueMonitor).Assembly.GetType("QueueManager.Service.TestRun").GetMethod("Main").Invoke(null, null);

                // The pre-existing "Cannot log in" case is filtered out, leaving the three cases
                // the run is expected to open, sorted for a stable comparison.
                Assert.Equal(new[] { "Invoice question", "Still cannot log in (CAS-01000-AB12)", "The printer is broken" },
                    workspace.Records("incident").Select(i => Value(i, "title")).Where(t => t != "Cannot log in").OrderBy(t => t));
                // After the run, 104 is expected in no queue and 105, 106 and 107 in the temp
                // queues of their queues, and the sender of 107 is expected to get a mail.
                Assert.Null(workspace.QueueOf("104"));
                Assert.Equal(SupportTempQueue, workspace.QueueOf("105"));
                Assert.Equal(SupportTempQueue, workspace.QueueOf("106"));
                Assert.Equal(SalesTempQueue, workspace.QueueOf("107"));
                Assert.NotNull(workspace.Smtp.To("new.customer@example.org"));
            }
        }

        [Fact]
        public void KnownContactGetsACaseForItsAccountAndTheEmailIsFiledOnIt()
        {
            using (var workspace = new Workspace())
            {
                // Only e-mail 101 stays queued, so the new case can come only from it.
                workspace.Keep("101");
                QueueSetting settings = Support();
                settings.MapCaseToAccount = true;

                new QueueMonitor().ProcessQueue(settings);

                XElement incident = NewCase(workspace);
                Assert.Equal("The printer is broken", Value(incident, "title"));
                Assert.Equal(Acme, Value(incident, "customerid"));
                Assert.Equal(Owner, Value(incident, "ownerid"));
                // The test expects origin code 2 and a ticket number shaped like CAS-12345-AB1C.
                Assert.Equal("2", Value(incident, "caseorigincode"));
                Assert.Matches(@"^CAS-\d{5}-\w{4}$", Value(incident, "ticketnumber"));
                // The e-mail must point at the new case through regardingobjectid and no longer
                // sit in any queue.
                Assert.Equal(incident.Attribute("id").Value, Value(workspace.Records("email", "101")[0], "regardingobjectid"));
                Assert.Null(workspace.QueueOf("101"));
            }
        }

        /// <summary>
        /// Each row gives the sender's entity and id, MapCaseToAccount, ParentAccountMissing and
        /// the expected customer. A null customer means no case, the e-mail kept in the queue and a
        /// warning mailed. The systemuser row expects John; that row gets John's address because
        /// only Mary's id selects her address.
        /// </summary>
        [Theory]
        [InlineData("contact", Mary, false, false, Mary)]
        [InlineData("contact", Mary, true, true, Mary)]
        [InlineData("contact", Mary, true, false, null)]
        [InlineData("contact", John, true, false, Acme)]
        [InlineData("account", Acme, true, false, Acme)]
        [InlineData("systemuser", Owner, false, false, John)]
        [InlineData(null, Mary, true, false, null)]
        public void TheSenderDecidesTheCustomer(string entity, string id, bool mapCaseToAccount, bool parentAccountMissing,
            string customer)
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("101");
                // An unresolved sender (no entity) is matched to a contact by its address.
                workspace.SetParty("101", "from", id == Mary ? "mary.jones@home.example.net" : "john.smith@acme.com", entity, id);
                QueueSetting settings = Support();
                settings.MapCaseToAccount = mapCaseToAccount;
                settings.ParentAccountMissing = parentAccountMissing;

                new QueueMonitor().ProcessQueue(settings);

                // No new case was opened, so the single incident is the pre-existing one.
                if (customer == null)
                {
                    Assert.Single(workspace.Records("incident"));
                    Assert.Equal(SupportQueue, workspace.QueueOf("101"));
                    Assert.Contains("missing a parent account", workspace.Smtp.To("warnings@example.com").Data);
                }
                else
                    Assert.Equal(customer, Value(NewCase(workspace), "customerid"));
            }
        }

        [Fact]
        public void AnEmailThatFailsIsLeftInTheQueueAndTheNextOnesAreProcessed()
        {
            using (var workspace = new Workspace())
            {
                // Removing the from attribute of 101 makes that e-mail fail, and 103 is kept to
                // show that processing continues past it.
                workspace.Keep("101", "103");
                workspace.Edit(root => root.Elements("record").Single(r => r.Attribute("id").Value.EndsWith("101"))
                    .Elements("attribute").Single(a => (string)a.Attribute("name") == "from").Remove());

                new QueueMonitor().ProcessQueue(Support());

                Assert.Equal(SupportQueue, workspace.QueueOf("101"));
                Assert.Equal("Still cannot log in (CAS-01000-AB12)", Value(NewCase(workspace), "title"));
                Assert.Null(workspace.QueueOf("103"));
                // The failure of 101 is expected to be mailed to the error recipient, naming that
                // e-mail's subject.
                Assert.Contains("The printer is broken", workspace.Smtp.To("errors@example.com").Data);
            }
        }

        [Fact]
        public void UnknownSenderBecomesAContactOfTheAccountOfItsMailDomain()
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("102");
                QueueSetting settings = Support();
                settings.CreateContact = true;
                settings.ResolveParent = true;
                settings.ResolveParentNotify = "crm-admin@example.com";
                settings.ResolveParentFrom = "queuemanager@example.com";
                settings.MapCaseToAccount = true;

                new QueueMonitor().ProcessQueue(settings);

                XElement contact = workspace.Records("contact").Single(c => Value(c, "emailaddress1") == "peter.parker@acme.com");
                Assert.Equal("Peter", Value(contact, "firstname"));
                Assert.Equal("Parker", Value(contact, "lastname"));
                Assert.Equal(Acme, Value(contact, "parentcustomerid"));
                Assert.Equal(Acme, Value(NewCase(workspace), "customerid"));
                Assert.Equal("CRM Queue Manager parent account matching (success)",
                    workspace.Smtp.To("crm-admin@example.com").Header("Subject"));
                Assert.Null(workspace.QueueOf("102"));
            }
        }

        [Fact]
        public void UnknownSenderOfAVerifyingQueueIsAskedToConfirmItsAddress()
        {
            using (var workspace = new Workspace())
            {
                // Sales is set up by hand here. VerificationMailFrom "*" is expected to send from
                // the queue owner's address, as the From header check shows.
                var settings = new QueueSetting
                {
                    Name = "Sales", QueueID = SalesQueue, TempQueueId = SalesTempQueue, CreateContact = false,
                    SendVerificationMail = true, VerificationMailUrl = "http://localhost/verify", VerificationMailFrom = "*",
                    VerificationMailSubject = "Please confirm", VerificationMailTemplate = "Templates/verification.html"
                };

                new QueueMonitor().ProcessQueue(settings);

                Assert.Equal(SalesTempQueue, workspace.QueueOf("107"));
                // The token written on e-mail 107 must be 18 digits and must appear in the link
                // together with the temp queue id and the queue id.
                string token = Value(workspace.Records("email", "107")[0], "trackingtoken");
                Assert.Matches(@"^\d{18}$", token);
                SmtpListener.Mail mail = workspace.Smtp.To("new.customer@example.org");
                Assert.Equal("owner@example.com", mail.Header("From"));
                Assert.Contains(string.Format("http://localhost/verify?key={0}&s={1}&t={2}", token, SalesTempQueue, SalesQueue), mail.Data);
                // A single incident means no case was opened for the unverified sender.
                Assert.Single(workspace.Records("incident"));
            }
        }

        /// <summary>
        /// The first row has a number in both subject and body and expects the subject's OpenCase.
        /// The second has one only in the body and expects the added f2 case.
        /// </summary>
        [Theory]
        [InlineData("Still cannot log in (CAS-01000-AB12)", "See CAS-01001-ZZ99", OpenCase)]
        [InlineData("Still cannot log in", "See CAS-01001-ZZ99", "00000000-0000-0000-0000-0000000000f2")]
        public void ACaseNumberInTheSubjectOrElseTheBodyFilesTheEmailOnThatCase(string subject, string body, string incident)
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("103");
                // A second case with ticket CAS-01001-ZZ99 is added so the body's number has a
                // case to match.
                workspace.Edit(root => root.Add(new XElement("record", new XAttribute("entity", "incident"),
                    new XAttribute("id", "00000000-0000-0000-0000-0000000000f2"),
                    new XElement("attribute", new XAttribute("name", "ticketnumber"), "CAS-01001-ZZ99"))));
                workspace.Set("email", "103", "subject", subject);
                workspace.Set("email", "103", "description", body);
                QueueSetting settings = Support();
                settings.MatchCaseTicketNumber = true;

                new QueueMonitor().ProcessQueue(settings);

                Assert.Equal(incident, Value(workspace.Records("email", "103")[0], "regardingobjectid"));
                // Two incidents mean the match filed the e-mail on an existing case instead of
                // opening a new one.
                Assert.Equal(2, workspace.Records("incident").Length);
                Assert.Null(workspace.QueueOf("103"));
            }
        }

        /// <summary>
        /// E-mail 104 is expected to get no new case in either row, and to leave the queue only
        /// with RemoveRepliesFromQueue.
        /// </summary>
        [Theory]
        [InlineData(true, null)]
        [InlineData(false, SupportQueue)]
        public void RepliesLeaveTheQueueOnlyWhenAskedTo(bool removeReplies, string queue)
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("104");
                QueueSetting settings = Support();
                settings.RemoveRepliesFromQueue = removeReplies;

                new QueueMonitor().ProcessQueue(settings);

                Assert.Equal(queue, workspace.QueueOf("104"));
                Assert.Single(workspace.Records("incident"));
            }
        }

        /// <summary>
        /// Rows expect IgnoreList split on semicolons and matched regardless of case. "OUT OF
        /// OFFICE" hits, and MoveIgnored moves 105 to the temp queue. "out of office" hits and,
        /// without MoveIgnored, leaves 105 where it is. " ;;holiday" matches nothing, so blank
        /// entries do not match every subject and a case is opened.
        /// </summary>
        [Theory]
        [InlineData("automatic reply;OUT OF OFFICE", true, SupportTempQueue, false)]
        [InlineData("out of office", false, SupportQueue, false)]
        [InlineData(" ;;holiday", true, null, true)]
        public void IgnoredWordsInTheSubjectSkipTheEmail(string ignoreList, bool moveIgnored, string queue, bool caseOpened)
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("105");
                QueueSetting settings = Support();
                settings.IgnoreList = ignoreList;
                settings.MoveIgnored = moveIgnored;

                new QueueMonitor().ProcessQueue(settings);

                Assert.Equal(queue, workspace.QueueOf("105"));
                Assert.Equal(caseOpened ? 2 : 1, workspace.Records("incident").Length);
            }
        }

        /// <summary>
        /// Rows cover a foreign To address, the queue address only in Cc, and the queue address in
        /// To with other casing. Only the last counts as addressed to the queue, so only it gets no
        /// reply.
        /// </summary>
        [Theory]
        [InlineData("to", "friends@example.com", SupportTempQueue)]
        [InlineData("cc", "support@example.com", SupportTempQueue)]
        [InlineData("to", "SUPPORT@example.com", null)]
        public void EmailsNotAddressedToTheQueueMoveToTheTempQueueAndTheSenderIsTold(string field, string address,
            string queue)
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("106");
                if (field == "cc") workspace.SetParty("106", "cc", address);
                else workspace.SetParty("106", "to", address);
                QueueSetting settings = Support();
                settings.AllowOnlyTo = true;
                settings.AllowOnlyToReply = true;
                settings.AllowOnlyToFrom = "support@example.com";
                settings.AllowOnlyToSubject = "Not for us";
                settings.AllowOnlyToTemplate = "Templates/allowonlyto.txt";

                new QueueMonitor().ProcessQueue(settings);

                Assert.Equal(queue, workspace.QueueOf("106"));
                SmtpListener.Mail mail = workspace.Smtp.To("john.smith@acme.com");
                if (queue == null)
                    Assert.Null(mail);
                else
                    Assert.Contains("Your e-mail \"Lunch on Friday?\" was not addressed to support@example.com", mail.Data);
            }
        }

        [Fact]
        public void TheSenderGetsTheCaseMailAndTheNotifyAddressACopy()
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("101");
                // The template lists each placeholder once per line. The expected text shows them
                // filled in, with {#prioritycode#} taken from CaseAttributes and the unknown
                // {#nosuch#} left as written.
                File.WriteAllText("Templates/case.txt", string.Join("\n", "{ticketnumber}", "{title}", "{firstname}", "{lastname}",
                    "{sender}", "{caseid}", "{queuename}", "{emailid}", "{#prioritycode#}", "{#nosuch#}", "{emailbodytext}"));
                QueueSetting settings = Support();
                settings.SendCaseMail = true;
                settings.CaseMailFrom = "support@example.com";
                settings.CaseMailNotify = "archive@example.com";
                settings.CaseMailSubject = "[{ticketnumber}] {title}";
                settings.CaseMailTemplate = "Templates/case.txt";
                settings.CaseMailUseHtml = false;
                settings.CaseAttributes = "prioritycode#1";

                new QueueMonitor().ProcessQueue(settings);

                XElement incident = NewCase(workspace);
                string ticket = Value(incident, "ticketnumber");
                SmtpListener.Mail mail = workspace.Smtp.To("john.smith@acme.com");
                Assert.Contains("archive@example.com", mail.Recipients);
                Assert.Equal("support@example.com", mail.Header("From"));
                Assert.Equal("[" + ticket + "] The printer is broken", mail.Header("Subject"));
                // The template's LF breaks come back as CRLF because the listener rejoins received
                // lines with CRLF.
                Assert.Contains(string.Join("\r\n", ticket, "The printer is broken", "John", "Smith", "john.smith@acme.com",
                    incident.Attribute("id").Value, "Support", "00000000-0000-0000-0000-000000000101", "1", "{#nosuch#}"), mail.Data);
                Assert.Contains("Hello,\r\nthe printer on floor 2 prints blank pages.\r\nJohn", mail.Data);
            }
        }

        [Fact]
        public void ACaseMailFromACrmUserIsSentThroughCrm()
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("101");
                QueueSetting settings = Support();
                settings.SendCaseMail = true;
                // With a systemuser as sender, the case mail is expected as an e-mail record with
                // status 3 that regards the case, and nothing goes through SMTP.
                settings.CaseMailFrom = Owner;
                settings.CaseMailFromType = "systemuser";
                settings.CaseMailSubject = "Case {ticketnumber}";
                settings.CaseMailTemplate = "Templates/casemail.html";

                new QueueMonitor().ProcessQueue(settings);

                XElement incident = NewCase(workspace);
                XElement sent = workspace.Records("email").Single(e => Value(e, "subject") == "Case " + Value(incident, "ticketnumber"));
                Assert.Equal(incident.Attribute("id").Value, Value(sent, "regardingobjectid"));
                Assert.Equal("3", Value(sent, "statuscode"));
                // Parties are found by walking from each attribute up to the enclosing from or to
                // attribute.
                Assert.Contains(Owner, sent.Descendants("attribute").Where(a => (string)a.Parent.Parent.Attribute("name") == "from").Select(a => a.Value));
                Assert.Contains(John, sent.Descendants("attribute").Where(a => (string)a.Parent.Parent.Attribute("name") == "to").Select(a => a.Value));
                Assert.Empty(workspace.Smtp.Mails);
            }
        }

        /// <summary>
        /// A "*" recipient is expected to mean the queue owner, and the "*" sender likewise gives
        /// the owner's address.
        /// </summary>
        [Theory]
        [InlineData("*", "owner@example.com")]
        [InlineData("helpdesk@example.com", "helpdesk@example.com")]
        public void TheNotificationGoesToTheQueueOwnerOrAnAddress(string to, string recipient)
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("101");
                QueueSetting settings = Support();
                settings.SendCaseNotification = true;
                settings.CaseNotificationFrom = "*";
                settings.CaseNotificationTo = to;
                settings.CaseNotificationSubject = "New case {ticketnumber} in {queuename}";
                settings.CaseNotificationTemplate = "Templates/casenotification.txt";

                new QueueMonitor().ProcessQueue(settings);

                SmtpListener.Mail mail = workspace.Smtp.To(recipient);
                Assert.Equal("owner@example.com", mail.Header("From"));
                Assert.Equal("New case " + Value(NewCase(workspace), "ticketnumber") + " in Support", mail.Header("Subject"));
            }
        }

        [Fact]
        public void TheCaseGetsTheBodyWithoutHtmlTypedAttributesAndTheResponsibleContact()
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("101");
                // Limiting description to 20 characters in the metadata checks that the stored
                // body, with its HTML removed, stays within that length. The expected " Hello, the
                // printer" is 19 characters once newlines become spaces.
                workspace.Edit(root => root.Element("metadata").Elements("attribute")
                    .Single(a => (string)a.Attribute("name") == "description").SetAttributeValue("maxlength", "20"));
                QueueSetting settings = Support();
                settings.UpdateCaseDescription = true;
                settings.SetResponsibleContact = true;
                // Pairs are separated by | and split at #. The same Acme id is expected as a guid
                // for new_externalid but as an account reference for new_partnerid, so the type
                // follows the attribute, not the value.
                settings.CaseAttributes = "prioritycode#2|new_seats#12|new_estimatedhours#1.5|new_ordervalue#99.95|" +
                                          "followupby#2027-01-31|new_onsite#true|new_externalid#" + Acme + "|statuscode#1|new_partnerid#" + Acme;

                new QueueMonitor().ProcessQueue(settings);

                XElement incident = NewCase(workspace);
                Assert.Equal(" Hello, the printer", Value(incident, "description").Replace("\n", " "));
                Assert.Equal(John, Value(incident, "responsiblecontactid"));
                Func<string, string> type = name => (string)incident.Elements("attribute").Single(a => (string)a.Attribute("name") == name).Attribute("type");
                Assert.Equal(new[] { "option", "int", "double", "money", "datetime", "bool", "guid", "option", "reference" },
                    new[] { "prioritycode", "new_seats", "new_estimatedhours", "new_ordervalue", "followupby", "new_onsite", "new_externalid",
                        "statuscode", "new_partnerid" }.Select(type));
                Assert.Equal("account", (string)incident.Elements("attribute").Single(a => (string)a.Attribute("name") == "new_partnerid").Attribute("entity"));
            }
        }

        /// <summary>
        /// Rows expect a pair without # or one for new_image to be skipped with a warning. An empty
        /// pair or a value that does not parse ends the list at that point, without a warning.
        /// </summary>
        [Theory]
        [InlineData("new_seats#12|nohash|new_onsite#true", "new_seats,new_onsite", true)]
        [InlineData("new_seats#12|new_image#x|new_onsite#true", "new_seats,new_onsite", true)]
        [InlineData("new_seats#12||new_onsite#true", "new_seats", false)]
        [InlineData("new_seats#many|new_onsite#true", "", false)]
        public void ABadAttributeDefinitionIsSkippedOrEndsTheRest(string caseAttributes, string set, bool warned)
        {
            using (var workspace = new Workspace())
            {
                workspace.Keep("101");
                QueueSetting settings = Support();
                settings.CaseAttributes = caseAttributes;

                new QueueMonitor().ProcessQueue(settings);

                XElement incident = NewCase(workspace);
                Assert.Equal(set, string.Join(",", new[] { "new_seats", "new_onsite" }.Where(name => Value(incident, name) != null)));
                Assert.Equal(warned, workspace.Smtp.To("warnings@example.com") != null);
            }
        }

        [Theory]
        [InlineData(48, false)]
        [InlineData(0, true)]
        public void OldItemsLeaveTheTempQueue(int tempQueueAge, bool oldItemStays)
        {
            using (var workspace = new Workspace())
            {
                // Item 205 is placed in the Support temp queue 47 hours back. The test expects
                // e-mail 108 out of the temp queue with TempQueueAge 48 and still in it with 0,
                // while 105 stays and the e-mail record of 108 remains.
                workspace.Set("queueitem", "205", "queueid", SupportTempQueue, "reference", "queue");
                workspace.Set("queueitem", "205", "enteredon", DateTime.UtcNow.AddHours(-47).ToString("o"), "datetime");
                QueueSetting settings = Support();
                settings.TempQueueAge = tempQueueAge;

                new QueueMonitor().ProcessTempQueue(settings);

                Assert.Equal(oldItemStays ? SupportTempQueue : null, workspace.QueueOf("108"));
                Assert.Equal(SupportTempQueue, workspace.QueueOf("105"));
                Assert.Single(workspace.Records("email", "108"));
            }
        }
    }
}
