// The C# device parts used as libraries, each against its stand-in in stubs/
// (terminals and controller at 127.0.0.1). The stand-ins print what they were asked and answered.
using System;
using System.IO;
using DorroFen;
using SBXPCStandIn;

namespace DeviceExamples
{
    static class Program
    {
        static void Main()
        {
            AxSBXPCWrapper();
            SB100PCInterface();
            DorroFenCard();
        }

        /// <summary>
        /// Each call builds a new Terminal, so both the AxSBXPC and the SB100PC examples start from
        /// the same two users (1 with privilege 1, 2 left at the default) and one log for user 2 at
        /// 08:00 today, with tracing to the console.
        /// </summary>
        static Terminal NewTerminal()
        {
            Terminal terminal = new Terminal { ClockOffset = TimeSpan.FromMinutes(-90), Trace = Console.Out };
            terminal.Users.Add(new TerminalUser { EnrollNumber = 1, Privilege = 1 });
            terminal.Users.Add(new TerminalUser { EnrollNumber = 2 });
            terminal.Logs.Add(new TerminalLog { EnrollNumber = 2, VerifyMode = 1, Time = DateTime.Today.AddHours(8) });
            return terminal;
        }

        // Open a link, read the clock, the users and the new logs through the AxSBXPC wrapper.
        static void AxSBXPCWrapper()
        {
            Console.WriteLine("AxSBXPC over the SBXPC stand-in");
            // The using block disposes the wrapper even when the method returns early after a
            // failed connect.
            using (AxSBXPCLib.AxSBXPC ax = new AxSBXPCStandIn(new SBXPCStandIn.SBXPCStandIn(NewTerminal())))
            {
                // The address is a local because ConnectTcpip takes it by ref, and a literal can't
                // be passed by ref.
                string ip = "127.0.0.1";
                if (!ax.ConnectTcpip(1, ref ip, 5005, 0)) return;
                // Variables passed by ref must be definitely assigned, hence the zeros; y to s are
                // reused later for each log's date.
                int y = 0, mo = 0, d = 0, h = 0, mi = 0, s = 0, dow = 0;
                if (ax.GetDeviceTime(1, ref y, ref mo, ref d, ref h, ref mi, ref s, ref dow))
                    Console.WriteLine("clock {0:0000}-{1:00}-{2:00} {3:00}:{4:00}:{5:00}", y, mo, d, h, mi, s);
                int enroll = 0, emachine = 0, backup = 0, privilege = 0, enable = 0, verify = 0, t = 0;
                // ReadAllUserID has to succeed first; then each true GetAllUserID fills the refs
                // with one user, and the loop stops on false.
                if (ax.ReadAllUserID(1))
                    while (ax.GetAllUserID(1, ref enroll, ref emachine, ref backup, ref privilege, ref enable))
                        Console.WriteLine("user {0} privilege {1} enabled {2}", enroll, privilege, enable);
                // The log loop overwrites the clock's y, mo, d, h, mi and s; t and verify are
                // received but not printed.
                if (ax.ReadGeneralLogData(1))
                    while (ax.GetGeneralLogData(1, ref t, ref enroll, ref emachine, ref verify, ref y, ref mo, ref d, ref h, ref mi, ref s))
                        Console.WriteLine("log user {0} {1:0000}-{2:00}-{3:00} {4:00}:{5:00}", enroll, y, mo, d, h, mi);
                ax.Disconnect();
            }
        }

        // The same through SB100PCLib's SB100PC interface (no wrapper).
        static void SB100PCInterface()
        {
            Console.WriteLine("SB100PCLib._DSB100PC over the SB100PC stand-in");
            // Typed as the interface, so every call goes through _DSB100PC rather than a wrapper.
            SB100PCLib._DSB100PC sb = new SB100PCStandIn(NewTerminal());
            string ip = "127.0.0.1";
            // The address is set before OpenCommPort, which then opens machine 1.
            sb.SetIPAddress(ref ip, 5005, 0);
            if (!sb.OpenCommPort(1)) return;
            // This GetDeviceTime has no seconds argument, so the clock prints only to minutes.
            int y = 0, mo = 0, d = 0, h = 0, mi = 0, dow = 0;
            if (sb.GetDeviceTime(1, ref y, ref mo, ref d, ref h, ref mi, ref dow))
                Console.WriteLine("clock {0:0000}-{1:00}-{2:00} {3:00}:{4:00}", y, mo, d, h, mi);
            int enroll = 0, emachine = 0, backup = 0, privilege = 0, enable = 0;
            if (sb.ReadAllUserID(1))
                while (sb.GetAllUserID(1, ref enroll, ref emachine, ref backup, ref privilege, ref enable))
                    Console.WriteLine("user {0} privilege {1} enabled {2}", enroll, privilege, enable);
            sb.CloseCommPort();
        }

        // Card over TCP to the CM60 stand-in: set and read the controller clock, collect records.
        static void DorroFenCard()
        {
            Console.WriteLine("DorroFen Card over the CM60 stand-in");
            // The stand-in controller: clock 90 minutes behind, two records not yet collected.
            File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cm60.state"),
                "offset=-5400\nrec=0001234567 " + DateTime.Today.AddHours(8).ToString("yyyy-MM-dd HH:mm:ss") +
                "\nrec=0007654321 " + DateTime.Today.AddHours(9).ToString("yyyy-MM-dd HH:mm:ss") + "\n");
            Environment.SetEnvironmentVariable("CM60_TRACE", "1");
            using (Card card = new Card())
            {
                Card.CardParameter p = new Card.CardParameter(true);
                p.MachineNumber = "1".ToCharArray();
                p.IpAddress = "127.0.0.1".ToCharArray();
                p.IpPort = "5005".ToCharArray();
                if (!Check(card, "ConnectTcp", card.ConnectTcp(ref p, 0))) return;
                // The controller's answer is read from p.Baudrate after the call and turned into
                // text by Card.ToString.
                if (Check(card, "GetCtrlDatetime", Card.GetCtrlDatetime(ref p, 0)))
                    Console.WriteLine("controller clock " + Card.ToString(p.Baudrate));
                // Nothing is written into p before this call; the second GetCtrlDatetime shows the
                // clock after the set.
                Check(card, "SetCtrlDatetime", Card.SetCtrlDatetime(ref p, 0));
                if (Check(card, "GetCtrlDatetime", Card.GetCtrlDatetime(ref p, 0)))
                    Console.WriteLine("controller clock " + Card.ToString(p.Baudrate));
                // Console.Write adds no newline of its own, so the record text follows straight
                // after "records:".
                if (Check(card, "Collect", Card.Collect(ref p, 0)))
                    Console.Write("records:\n" + Card.ToString(p.Baudrate));
                Check(card, "DisConnectTcp", card.DisConnectTcp(ref p, 0));
            }
        }

        /// <summary>
        /// Compares the result with Card.Result.Success. On success it prints a fixed text;
        /// otherwise it prints the code and GetErrMessage's text. It returns the outcome so callers
        /// can branch on it.
        /// </summary>
        static bool Check(Card card, string call, int result)
        {
            bool ok = result == (int)Card.Result.Success;
            Console.WriteLine(call + ": " + (ok ? "105 success" : result + " " + card.GetErrMessage(result)));
            return ok;
        }
    }
}
