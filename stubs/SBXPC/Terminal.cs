// Stands in for a fingerprint terminal behind the SBXPC and SB100PC ActiveX controls: the part
// of the terminal that SBXPCStandIn and SB100PCStandIn work on (link, clock, users, logs), in memory.
using System;
using System.Collections.Generic;
using System.IO;

namespace SBXPCStandIn
{
    public class TerminalUser
    {
        public int EnrollNumber, EMachineNumber, BackupNumber, Privilege, Enable = 1;
    }

    public class TerminalLog
    {
        public int EnrollNumber, EMachineNumber, VerifyMode;
        public DateTime Time;
    }

    public class Terminal
    {
        public int MachineNumber = 1;
        public string IpAddress = "127.0.0.1";
        public int Port = 5005;
        public int Password;
        /// <summary>Terminal clock minus PC clock.</summary>
        public TimeSpan ClockOffset;
        public readonly List<TerminalUser> Users = new List<TerminalUser>();
        public readonly List<TerminalLog> Logs = new List<TerminalLog>();
        /// <summary>Logs before this index were already read by ReadGeneralLogData.</summary>
        public int LogsRead;
        /// <summary>Where each call and its answer is written; null writes nothing.</summary>
        public TextWriter Trace;

        public string Link { get; private set; }
        private Queue<TerminalUser> userCursor = new Queue<TerminalUser>();
        private Queue<TerminalLog> logCursor = new Queue<TerminalLog>();

        public bool Answer(bool result, string asked, string answered = "")
        {
            if (Trace != null) Trace.WriteLine("  [terminal stand-in] asked " + asked + ", answered " + result + (answered == "" ? "" : " " + answered));
            return result;
        }

        public bool Connect(int machine, string ip, int port, int password)
        {
            bool ok = machine == MachineNumber && ip == IpAddress && port == Port && password == Password;
            if (ok) Link = ip + ":" + port;
            return Answer(ok, "connect(" + machine + ", " + ip + ":" + port + ")");
        }

        public void Disconnect()
        {
            Answer(Link != null, "disconnect(" + Link + ")");
            Link = null;
        }

        /// <summary>A call reaches this terminal only over an open link with its machine number.</summary>
        public bool Reaches(int machine)
        {
            return Link != null && machine == MachineNumber;
        }

        public bool GetTime(int machine, out DateTime now)
        {
            now = DateTime.Now + ClockOffset;
            return Answer(Reaches(machine), "GetDeviceTime(" + machine + ")", now.ToString("yyyy-MM-dd HH:mm:ss"));
        }

        /// <summary>Sets the terminal clock to the PC clock.</summary>
        public bool SetTime(int machine)
        {
            if (Reaches(machine)) ClockOffset = TimeSpan.Zero;
            return Answer(Reaches(machine), "SetDeviceTime(" + machine + ")");
        }

        public bool ReadUsers(int machine)
        {
            userCursor = new Queue<TerminalUser>(Reaches(machine) ? Users : new List<TerminalUser>());
            return Answer(Reaches(machine), "ReadAllUserID(" + machine + ")", userCursor.Count + " users");
        }

        public bool NextUser(int machine, out TerminalUser user)
        {
            user = Reaches(machine) && userCursor.Count > 0 ? userCursor.Dequeue() : null;
            return Answer(user != null, "GetAllUserID(" + machine + ")", user == null ? "" : "user " + user.EnrollNumber);
        }

        /// <summary>Takes the logs not read before; they count as read from now on.</summary>
        public bool ReadNewLogs(int machine)
        {
            logCursor = new Queue<TerminalLog>();
            if (Reaches(machine))
            {
                logCursor = new Queue<TerminalLog>(Logs.GetRange(LogsRead, Logs.Count - LogsRead));
                LogsRead = Logs.Count;
            }
            return Answer(Reaches(machine), "ReadGeneralLogData(" + machine + ")", logCursor.Count + " logs");
        }

        public bool NextLog(int machine, out TerminalLog log)
        {
            log = Reaches(machine) && logCursor.Count > 0 ? logCursor.Dequeue() : null;
            return Answer(log != null, "GetGeneralLogData(" + machine + ")", log == null ? "" : "user " + log.EnrollNumber + " at " + log.Time.ToString("yyyy-MM-dd HH:mm:ss"));
        }
    }
}
