/*
 * Runs a minimal SMTP conversation on a loopback port so tests can inspect what the program
 * mailed. The constructor starts a background thread that accepts one connection at a time and
 * serves it to the end. Each DATA block becomes a Mail holding the RCPT addresses collected since
 * the previous message. Tests read Mails from another thread, so both the reader and the writer
 * lock the list. Dispose stops the listener, and the accept loop then ends through the exception
 * it catches.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace QueueManager.Tests
{
    /// <summary>
    /// A small SMTP server on loopback that keeps the mails it receives.
    /// </summary>
    public sealed class SmtpListener : IDisposable
    {
        public sealed class Mail
        {
            public readonly List<string> Recipients = new List<string>();
            public string Data = "";

            public string Header(string name)
            {
                // Headers are found by scanning every line of the data, body included, for the
                // first "Name: " prefix, ignoring case; for example "Subject: Hi" gives "Hi".
                string line = Data.Split(new[] { "\r\n" }, StringSplitOptions.None)
                    .FirstOrDefault(l => l.StartsWith(name + ": ", StringComparison.OrdinalIgnoreCase));
                return line == null ? null : line.Substring(name.Length + 2);
            }
        }

        private readonly TcpListener _listener;
        private readonly List<Mail> _mails = new List<Mail>();

        public SmtpListener(int port)
        {
            _listener = new TcpListener(IPAddress.Loopback, port);
            // ReuseAddress lets a new listener bind the same port again soon after the previous
            // one stopped.
            _listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, true);
            _listener.Start();
            new Thread(Accept) { IsBackground = true }.Start();
        }

        public List<Mail> Mails
        {
            get { lock (_mails) return _mails.ToList(); }
        }

        public Mail To(string recipient)
        {
            return Mails.FirstOrDefault(m => m.Recipients.Contains(recipient, StringComparer.OrdinalIgnoreCase));
        }

        private void Accept()
        {
            try
            {
                while (true)
                {
                    using (TcpClient client = _listener.AcceptTcpClient())
                        Serve(client.GetStream());
                }
            }
            catch (Exception)
            {
                // the listener was stopped
            }
        }

        private void Serve(Stream stream)
        {
            var reader = new StreamReader(stream, Encoding.ASCII);
            var writer = new StreamWriter(stream, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true };
            var mail = new Mail();
            writer.WriteLine("220 localhost");
            string line;
            while ((line = reader.ReadLine()) != null)
            {
                // Commands are matched on their first four characters, upper-cased, so "rcpt
                // to:<a@b>" counts as RCPT and records "a@b".
                string command = line.Length < 4 ? line.ToUpperInvariant() : line.Substring(0, 4).ToUpperInvariant();
                if (command == "RCPT")
                    mail.Recipients.Add(line.Substring(line.IndexOf(':') + 1).Trim().Trim('<', '>'));
                if (command == "DATA")
                {
                    writer.WriteLine("354 go on");
                    var data = new StringBuilder();
                    while ((line = reader.ReadLine()) != null && line != ".")
                        data.Append(line.StartsWith("..") ? line.Substring(1) : line).Append("\r\n");
                    mail.Data = data.ToString();
                    lock (_mails) _mails.Add(mail);
                    mail = new Mail();
                }
                if (command == "QUIT")
                {
                    writer.WriteLine("221 bye");
                    return;
                }
                writer.WriteLine("250 ok");
            }
        }

        public void Dispose()
        {
            _listener.Stop();
        }
    }
}
