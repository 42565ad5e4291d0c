// Stand-in for the NIST daytime service (port 13 of time.nist.gov), which can't be reached from here.
// Run as "mono NISTDaytime.exe PORT": it listens on the loopback address at PORT and answers each
// connection with one line, "JJJJJ YR-MO-DA HH:MM:SS TT L H msADV UTC(NIST) *", from the UTC clock.
using System;
using System.Globalization;
using System.Net;
using System.Net.Sockets;
using System.Text;

namespace NISTDaytime
{
    public static class Program
    {
        public static void Main(string[] args)
        {
            var lListener = new TcpListener(IPAddress.Loopback, int.Parse(args[0]));
            lListener.Start();
            Console.WriteLine("NIST daytime stand-in listening on " + lListener.LocalEndpoint);
            Serve(lListener);
        }

        /// <summary>
        /// Answers each connection with one line and closes it, until the listener is stopped.
        /// </summary>
        public static void Serve(TcpListener pListener)
        {
            while (true)
            {
                using (TcpClient lClient = pListener.AcceptTcpClient())
                {
                    byte[] lLine = Encoding.ASCII.GetBytes(DaytimeLine(DateTime.UtcNow) + "\n");
                    lClient.GetStream().Write(lLine, 0, lLine.Length);
                }
            }
        }

        /// <summary>
        /// The Modified Julian Date counts days from 1858-11-17. TT is 50 while US Eastern time is
        /// on daylight saving time, else 00; no leap second, a healthy server and no advance.
        /// </summary>
        public static string DaytimeLine(DateTime pUtc)
        {
            int lMJD = (pUtc.Date - new DateTime(1858, 11, 17)).Days;
            bool lDST = TimeZoneInfo.FindSystemTimeZoneById("America/New_York").IsDaylightSavingTime(pUtc);
            return lMJD.ToString("00000") + " " + pUtc.ToString("yy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                + (lDST ? " 50" : " 00") + " 0 0 0.0 UTC(NIST) *";
        }
    }
}
