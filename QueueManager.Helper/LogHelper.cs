/*
 * Turns a message and an optional exception into one text block, then sends it to several outputs.
 * The Windows Application event log is used when "logeventlog" is "true". The console and an
 * optional file are written through Output. E-mail goes out for errors or warnings when a
 * recipient is configured. Output formats and timestamps each line and appends it to the file, and
 * a static counter shared by all callers decides when the file's size is checked for rotation.
 * Most failures in the event log, file and mail writes are caught and dropped.
 */
using System;
using System.Diagnostics;
using System.Configuration;
using System.Net.Mail;
using System.Web.Services.Protocols;
using System.Security;

namespace QueueManager.Helper
{
    public class LogHelper
    {
      public enum LogType
      {
        Information,
        Warning,
        Exception,
        /// <summary>
        /// Error is an alias with the same value as Exception, so every check against Exception
        /// below also matches Error.
        /// </summary>
        Error = Exception
      }

      public static void Log(string Message, Exception Ex, LogType Type)
      {
        // Created before any branch so the mail failure handler can reuse it, though its Source is
        // set only when event logging is on.
        EventLog objLogs = new EventLog();
        string strMessage = null;
        SmtpClient smtp = null;
        MailMessage message = null;
        string strTo = null;
        string strSubject = null;

        strMessage = Message;

        if (Ex != null)
        {
          // The text becomes the message, a blank line, an "Exception:" header and the exception
          // message, each section separated the same way.
          if (Ex is SoapException)
          {
            strMessage = strMessage + System.Environment.NewLine + System.Environment.NewLine + "Exception: " + System.Environment.NewLine + Ex.Message;
            // Only SOAP faults add the Detail element text, empty for a fault without one; the
            // inner exception message is not added for them.
            strMessage = strMessage + System.Environment.NewLine + System.Environment.NewLine + "Details: " + System.Environment.NewLine + ((SoapException)Ex).Detail?.InnerText;
          }
          else
          {
            strMessage = strMessage + System.Environment.NewLine + System.Environment.NewLine + "Exception: " + System.Environment.NewLine + Ex.Message;
            if (Ex.InnerException != null)
              strMessage = strMessage + System.Environment.NewLine + System.Environment.NewLine + "InnerException: " + System.Environment.NewLine + Ex.InnerException.Message;
          }
          // Added for every exception type; an exception that was never thrown has no stack trace,
          // so the section is empty.
          strMessage = strMessage + System.Environment.NewLine + System.Environment.NewLine + "Stack trace: " + System.Environment.NewLine + Ex.StackTrace;
        }

        // The comparison is exact and case-sensitive, so a value such as "True" leaves event
        // logging off.
        if (ConfigurationManager.AppSettings["logeventlog"] == "true")
        {
          // Looking for and creating an event source need rights the service account may lack;
          // the write below is still tried, and its failure is ignored.
          try
          {
            if (!EventLog.SourceExists("CRMQueueManager"))
              EventLog.CreateEventSource("CRMQueueManager", "Application");
          }
          catch (Exception)
          {
            //Can't find or create event log source - Most likely a permissions problem
          }

          try
          {
            objLogs.Source = "CRMQueueManager";
            objLogs.Log = "Application";

            // There is no default branch, so a value outside the three named members writes no
            // entry.
            switch (Type)
            {
              case LogType.Exception:
                objLogs.WriteEntry(strMessage, EventLogEntryType.Error);
                break;
              case LogType.Information:
                objLogs.WriteEntry(strMessage, EventLogEntryType.Information);
                break;
              case LogType.Warning:
                objLogs.WriteEntry(strMessage, EventLogEntryType.Warning);
                break;
            }
          }
          catch (Exception)
          {
          }
        }

        // Picks the recipient and subject by severity; Information messages are never mailed, and
        // a blank setting also turns mail off for that severity.
        if (Type == LogType.Exception)
        {
          if (!string.IsNullOrEmpty(ConfigurationManager.AppSettings["logerrornotify"]))
          {
            strTo = ConfigurationManager.AppSettings["logerrornotify"];
            strSubject = "CRM Queue Manager Error";
          }
        }
        else if (Type == LogType.Warning)
        {
          if (!string.IsNullOrEmpty(ConfigurationManager.AppSettings["logwarningnotify"]))
          {
            strTo = ConfigurationManager.AppSettings["logwarningnotify"];
            strSubject = "CRM Queue Manager Warning";
          }
        }

        // Every Log call passes IsException as true, so interactive runs show all logged messages
        // in red, not only errors.
        Output(strMessage, true, true);

        if (!string.IsNullOrEmpty(strTo))
        {          
          message = new MailMessage(ConfigurationManager.AppSettings["lognotifyfrom"], strTo);
          // The parameterless client takes its host and credentials from the application's mail
          // settings configuration.
          smtp = new SmtpClient();
          message.Subject = strSubject;
          message.IsBodyHtml = false;
          message.Body = strMessage;
          try
          {
            // SSL is switched on only when the configured host name contains "gmail".
            if (smtp.Host.Contains("gmail")) smtp.EnableSsl = true;                             
            smtp.Send(message);            
          }
          catch (Exception exx)
          {
            try
            {
              objLogs.WriteEntry("Exception while sending error notification mail: " + exx.Message, EventLogEntryType.Error);
            }
            catch
            {
              //Can't create event log source - Most likely a permissions problem
            }
          }
          finally
          {
            message.Dispose();
            smtp.Dispose();
          }

        }
      }

      /// <summary>
      /// Uses the defaults of timestamp on and normal console colour.
      /// </summary>
      public static void Output(string strMessage,params string[] args)
      {
        Output(strMessage, true, args);
      }

      public static void  Output(string strMessage, bool WriteTime, params string[] args)
      {
        Output(strMessage, WriteTime, false,args);
      }

      /// <summary>
      /// Counts file append attempts across all calls. Rotation is first checked on the 22nd
      /// attempt, when the count is 21, and then on every 21st attempt after the reset.
      /// </summary>
      private static int intFileCheck = 0;
        
      public static void Output(string strMessage, bool WriteTime, bool IsException, params string[] args)
      {
        string strOutput = null;
        string strLogFile = ConfigurationManager.AppSettings["logtofile"];

        // With args, strMessage is a composite format string; without args it is used as is, so
        // braces in it need no escaping.
        if(args.Length > 0)
        {
          strOutput = string.Format(strMessage, args);
        }
        else
        {
          strOutput = strMessage;
        }

        if(WriteTime)
        {
          // Local time of day only, with no date, e.g. "14:05:09 Queue started".
          strOutput = string.Format("{0} {1}", System.DateTime.Now.ToString("HH:mm:ss"),strOutput);
        }

        // A service has no interactive console, so console output happens only when run by a user.
        if (System.Environment.UserInteractive)
        {
          if (IsException)
            Console.ForegroundColor = ConsoleColor.Red;

          System.Console.WriteLine(strOutput);

          if (IsException)
            Console.ResetColor();
        }

        if (!string.IsNullOrEmpty(strLogFile))
        {
          try
          {
            if (intFileCheck > 20)
            {
              if (System.IO.File.Exists(strLogFile))
              {
                System.IO.FileInfo objFInfo = new System.IO.FileInfo(strLogFile);
                // Renames the current file to its base name plus a minute-level timestamp, e.g.
                // app.log becomes app201402031530.log; the next append then starts a fresh file
                // at the configured path. A second rotation in the same minute waits for the next
                // minute, and the current file goes on growing until then.
                string strRotated = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(strLogFile),string.Format("{0}{1}{2}", System.IO.Path.GetFileNameWithoutExtension(strLogFile), System.DateTime.Now.ToString("yyyyMMddHHmm"), System.IO.Path.GetExtension(strLogFile)));
                // Rotation needs a file larger than 50000 bytes and a free name for the current
                // minute.
                if (objFInfo.Length > 50000 && !System.IO.File.Exists(strRotated))
                {                
                  System.IO.File.Move(strLogFile, strRotated);
                }
              }
              intFileCheck = 0;
            }

            // The file is created if it does not yet exist, so the write after a rotation starts a
            // new file.
            System.IO.File.AppendAllText(strLogFile, strOutput + Environment.NewLine);
          }
          catch(Exception)
          {
          }
          finally
          {
            // Counts the attempt even when the write failed, so checks keep their spacing.
            intFileCheck = intFileCheck + 1;
          }
        }
      }
    }
}
