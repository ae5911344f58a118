// Stands in for the centre's SMTP mail server: an SMTP sink on 127.0.0.1 that writes each message it receives to the mail folder (.eml).
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Servers
{
    public static class Smtp
    {
        public static void Run(int port, string folder)
        {
            Directory.CreateDirectory(folder);
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            while (true)
            {
                var client = listener.AcceptTcpClient();
                new Thread(() => Session(client, folder)) { IsBackground = true }.Start();
            }
        }

        private static void Session(TcpClient client, string folder)
        {
            using (client)
            using (var stream = client.GetStream())
            using (var reader = new StreamReader(stream, Encoding.UTF8))
            using (var writer = new StreamWriter(stream, new UTF8Encoding(false)) { NewLine = "\r\n", AutoFlush = true })
            {
                string from = null;
                var to = new StringBuilder();
                writer.WriteLine("220 evnefen-stubs SMTP sink ready");
                string line;
                while ((line = reader.ReadLine()) != null)
                {
                    var verb = line.Split(' ')[0].ToUpperInvariant();
                    switch (verb)
                    {
                        case "EHLO":
                            writer.WriteLine("250-evnefen-stubs");
                            writer.WriteLine("250-AUTH LOGIN PLAIN");
                            writer.WriteLine("250 8BITMIME");
                            break;
                        case "HELO":
                            writer.WriteLine("250 evnefen-stubs");
                            break;
                        case "AUTH":
                            // Sign-in: plain. LOGIN asks for the user and password, PLAIN for both at once, then either is accepted.
                            var parts = line.Trim().Split(' ');
                            if (parts.Length > 1 && parts[1].ToUpperInvariant() == "LOGIN")
                            {
                                if (parts.Length < 3)
                                {
                                    writer.WriteLine("334 VXNlcm5hbWU6");
                                    reader.ReadLine();
                                }

                                writer.WriteLine("334 UGFzc3dvcmQ6");
                                reader.ReadLine();
                            }
                            else if (parts.Length < 3)
                            {
                                writer.WriteLine("334 ");
                                reader.ReadLine();
                            }

                            writer.WriteLine("235 Authentication succeeded");
                            break;
                        case "MAIL":
                            from = line.Substring(line.IndexOf(':') + 1).Trim();
                            to.Clear();
                            writer.WriteLine("250 OK");
                            break;
                        case "RCPT":
                            if (from == null)
                            {
                                writer.WriteLine("503 MAIL first");
                                break;
                            }

                            to.Append(to.Length > 0 ? ", " : "").Append(line.Substring(line.IndexOf(':') + 1).Trim());
                            writer.WriteLine("250 OK");
                            break;
                        case "DATA":
                            if (to.Length == 0)
                            {
                                writer.WriteLine("503 RCPT first");
                                break;
                            }

                            writer.WriteLine("354 End data with <CR><LF>.<CR><LF>");
                            var message = new StringBuilder($"X-Envelope-From: {from}\r\nX-Envelope-To: {to}\r\n");
                            while ((line = reader.ReadLine()) != null && line != ".") message.Append(line.StartsWith("..") ? line.Substring(1) : line).Append("\r\n");
                            var name = $"{DateTime.Now:yyyyMMdd-HHmmss-fff}-smtp-{Guid.NewGuid():N}.eml";
                            File.WriteAllText(Path.Combine(folder, name + ".part"), message.ToString());
                            File.Move(Path.Combine(folder, name + ".part"), Path.Combine(folder, name));
                            from = null;
                            writer.WriteLine("250 OK queued as " + name);
                            break;
                        case "RSET":
                            from = null;
                            to.Clear();
                            writer.WriteLine("250 OK");
                            break;
                        case "NOOP":
                            writer.WriteLine("250 OK");
                            break;
                        case "QUIT":
                            writer.WriteLine("221 Bye");
                            return;
                        default:
                            writer.WriteLine("502 Command not implemented");
                            break;
                    }
                }
            }
        }
    }
}
