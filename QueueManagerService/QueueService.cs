/*
 * A Windows service that repeatedly runs every configured queue through one shared QueueMonitor.
 * The constructor reads the "queues" configuration section. OnStart reads the delay, creates the
 * monitor, gives it one Exchange2007Helper per queue that routes email, and arms a one-shot timer.
 * On each timer tick, ProcessQueues reloads the two ignore lists from files, processes the queues
 * in configuration order, and then re-arms the timer. A fatal error in the constructor, in OnStart
 * or during a pass is logged and ends the process with exit code -1.
 */
using System;
using System.ServiceProcess;
using System.Configuration;
using System.Collections.Generic;
using QueueManagerHelper;
using Microsoft.Practices.EnterpriseLibrary.Logging;
using System.Timers;
using System.IO;

namespace QueueManagerService
{
    class QueueService : ServiceBase
    {
        /// <summary>
        /// With AutoReset false the timer fires once per arming, so the next pass is scheduled only
        /// after the current one finishes and passes never overlap.
        /// </summary>
        private System.Timers.Timer _timer = new System.Timers.Timer();
        private Config.QueueSection _settings;
        private DateTime _lastTempQueueRun = DateTime.MinValue;
        private QueueMonitor _queueMonitor;
        /// <summary>
        /// Delay in milliseconds, as Timer.Interval uses. For example, 60000 leaves one minute
        /// between the end of one pass and the start of the next.
        /// </summary>
        private double _processingDelayPeriod;

        public QueueService()
        {
            string myId = this.GetType().ToString() + " QueueService: ";
            Logger.Write(myId + "Enter", "Trace", 3);
            try
            {
                InitializeComponent();
                // The queue settings are read only once, here, so queue changes need a restart;
                // the ignore lists are reread on every pass instead.
                _settings = (Config.QueueSection)ConfigurationManager.GetSection("queues");
            }
            catch (Exception exception)
            {
                Logger.Write(myId + "Fatal Exception: Stopping service: " + exception.ToString(), "Fatal Error", 5, 1, System.Diagnostics.TraceEventType.Error);
                System.Environment.Exit(-1);
            }
            finally
            {
                Logger.Write(myId + "Exit", "Trace", 3);
            }
        }

        protected override void OnStart(string[] args)
        {
            string myId = this.GetType().ToString() + " OnStart: ";
            Logger.Write(myId + "Enter", "Trace", 3);
            try
            {
                // double.Parse throws if the setting is missing or not numeric, which lands in the
                // catch below and stops the service.
                _processingDelayPeriod = double.Parse(ConfigurationManager.AppSettings.Get("processingdelayperiod"));
                _queueMonitor = new QueueMonitor();
                // This must run after the monitor is created because it fills the monitor's
                // dictionary; any error it rethrows is treated as fatal here.
                SetupQueueMonitorExchangeHelpers();
                _timer.Enabled = true;
                _timer.AutoReset = false;
                _timer.Interval = _processingDelayPeriod;
                // The handler is subscribed only once; ProcessQueues re-arms the timer without
                // subscribing again, so a second subscription would run every pass twice.
                _timer.Elapsed += new ElapsedEventHandler(ProcessQueues);
                _timer.Start();
            }
            catch (Exception exception)
            {
                Logger.Write(myId + "Fatal Exception: Stopping service: " + exception.ToString(), "Fatal Error", 5, 1, System.Diagnostics.TraceEventType.Error);
                System.Environment.Exit(-1);
            }
            finally
            {
                Logger.Write(myId + "Exit", "Trace", 3);
            }
        }

        private void SetupIgnoreEmailFrom()
        {
            string myId = this.GetType().ToString() + " SetupIgnoreEmailFrom: ";
            Logger.Write(myId + "Enter", "Trace", 3);
            try
            {
                // A new list is built on every call, so entries removed from the file stop
                // applying on the next pass.
                _queueMonitor.IgnoreEmailFrom = new List<string>();
                string[] ignoreAddresses = File.ReadAllLines(ConfigurationManager.AppSettings.Get("ignoreemailaddresslistlocation"));
                foreach (string address in ignoreAddresses)
                {
                    // Entries are trimmed and lowercased before the duplicate check, so " ABC "
                    // and "abc" end up as a single entry.
                    if (!_queueMonitor.IgnoreEmailFrom.Contains(address.Trim().ToLower()))
                    {
                        _queueMonitor.IgnoreEmailFrom.Add(address.Trim().ToLower());
                    }
                }
            }
            catch (Exception exception)
            {
                Logger.Write(myId + "Warning: No emails will be ignored based on from address: " + exception.ToString(), "Warning", 4, 1, System.Diagnostics.TraceEventType.Warning);
                // Any read failure, such as a missing setting or file, resets the list to empty,
                // so a half-read file never leaves a partial list, and the pass carries on.
                _queueMonitor.IgnoreEmailFrom = new List<string>();
            }
            finally
            {
                Logger.Write(myId + "Exit", "Trace", 3);
            }
        }

        private void SetupIgnoreWhenSubjectContains()
        {
            string myId = this.GetType().ToString() + " SetupIgnoreWhenSubjectContains: ";
            Logger.Write(myId + "Enter", "Trace", 3);
            try
            {
                // Follows the same rules as the sender list: it is rebuilt on each pass, trimmed,
                // lowercased and de-duplicated, and reset to empty if the file can't be read.
                _queueMonitor.IgnoreWhenSubjectContains = new List<string>();
                string[] ignoreWords = File.ReadAllLines(ConfigurationManager.AppSettings.Get("ignoresubjectlistlocation"));
                foreach (string word in ignoreWords)
                {
                    if (!_queueMonitor.IgnoreWhenSubjectContains.Contains(word.Trim().ToLower()))
                    {
                        _queueMonitor.IgnoreWhenSubjectContains.Add(word.Trim().ToLower());
                    }
                }
            }
            catch (Exception exception)
            {
                Logger.Write(myId + "Warning: No emails will be ignored based on words in subject: " + exception.ToString(), "Warning", 4, 1, System.Diagnostics.TraceEventType.Warning);
                _queueMonitor.IgnoreWhenSubjectContains = new List<string>();
            }
            finally
            {
                Logger.Write(myId + "Exit", "Trace", 3);
            }
        }

        private void SetupQueueMonitorExchangeHelpers()
        {
            string myId = this.GetType().ToString() + " SetupQueueMonitorExchangeHelpers: ";
            Logger.Write(myId + "Enter", "Trace", 3);
            try
            {
                // Keys are lowercased queue IDs, so two queues whose IDs differ only in case make
                // Add throw, and that stops the service at startup.
                _queueMonitor.ExchangeHelpers = new Dictionary<string, QueueManagerHelper.Exchange2007Helper>();
                foreach (Config.QueueSetting setting in _settings.Queues)
                {
                    // Only queues with this flag get a helper; other queues have no entry in the
                    // dictionary.
                    if (setting.RouteEmailsFromExchange)
                    {
                        Logger.Write(myId + "Adding ExchangeHelper for queue " + setting.Name + " with Id " + setting.QueueID, "Trace", 1);
                        QueueManagerHelper.Exchange2007Helper exHelper = new Exchange2007Helper(ConfigurationManager.AppSettings.Get("exchangeserviceurl"), setting.ExchangeDomain, setting.ExchangeUsername, setting.ExchangePassword);
                        _queueMonitor.ExchangeHelpers.Add(setting.QueueID.ToLower(), exHelper);
                    }
                }
            }
            catch (Exception exception)
            {
                Logger.Write(myId + "Error: " + exception.ToString(), "Error", 5, 1, System.Diagnostics.TraceEventType.Error);
                // Rethrown so that OnStart's catch logs the error and exits; unlike the ignore
                // lists, a failure here is not tolerated.
                throw;
            }
            finally
            {
                Logger.Write(myId + "Exit", "Trace", 3);
            }
        }

        private void ProcessQueues(object sender, ElapsedEventArgs e)
        {
            string myId = this.GetType().ToString() + " ProcessQueues: ";
            Logger.Write(myId + "Enter", "Trace", 3);
            try
            {
                _timer.Stop();
                SetupIgnoreEmailFrom();
                SetupIgnoreWhenSubjectContains();
                // Queues are processed one after another in configuration order; an exception from
                // any queue skips the rest and ends the process.
                foreach (Config.QueueSetting setting in _settings.Queues)
                {
                    _queueMonitor.ProcessQueue(setting);
                }
                // The timer is re-armed only after every queue succeeds, so the delay counts from
                // the end of the pass.
                _timer.Interval = _processingDelayPeriod;
                _timer.AutoReset = false;
                _timer.Enabled = true;
                _timer.Start();
            }
            catch (Exception exception)
            {
                Logger.Write(myId + "Fatal Exception: Stopping service: " + exception.ToString(), "Fatal Error", 5, 1, System.Diagnostics.TraceEventType.Error);
                System.Environment.Exit(-1);
            }
            finally
            {
                Logger.Write(myId + "Exit", "Trace", 3);
            }
        }

        protected override void Dispose(bool disposing)
        {
            // Only the managed container is released here; the timer is not part of it.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        private System.ComponentModel.IContainer components;

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.ServiceName = "QueueService";
        }

        #endregion
    }
}
