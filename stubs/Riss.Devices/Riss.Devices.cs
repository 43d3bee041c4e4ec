// Stands in for the outside Riss.Devices SDK (the fingerprint terminals' connection library), which
// can't be had here. Only the members the program calls exist. There is no network: each terminal is
// a small text file, read on Open and written back after every change.
//
// Where the files are: DeviceConnection.TerminalFolder if set (tests), else the appSettings key
// "TerminalFolder" of the program's .config (relative to the program's folder), else the folder
// "terminals" beside the program. A terminal's file is "<address>_<number>.txt", address being
// Device.IpAddress for TCP ("COM<SerialPort>" for serial, "usb" for USB), number Device.DN, e.g.
// "127.0.0.1_1.txt". Open on a terminal that has no file fails: there is no terminal there.
//
// File format: UTF-8, one record per line; "#" starts a comment line; fields are separated by TABs and
// written key=value; unknown keys are ignored; times are "yyyy-MM-dd HH:mm:ss".
//   clock=2024-05-01 08:00:00    the terminal's time when the file was written (it runs on from the
//                                file's write time); no line = the PC's time
//   door=closed                  door state: closed | open
//   user   din=1  name=Somchai  privilege=0  enable=1  valid=2000-01-01  invalid=2099-01-01
//          (privilege 0 = user, >0 = manager; enable 1/0; name, privilege, enable, valid, invalid optional)
//   enroll din=1  type=0   fp=<hex bytes>   type 0..9 = finger (template, zero-padded to 1404 bytes on read)
//   enroll din=1  type=10  password=1234    type 10 = password
//   enroll din=1  type=11  card=5566778     type 11 = card
//   photo  din=1  file=1.jpg                a photo (JPEG) file, path relative to the terminals folder
//   log    din=1  time=2024-05-01 08:01:00  verify=1   an attendance record (verify: 1 finger,
//                                           2 password, 3 card; any number is kept)
// Lines of other kinds (e.g. the G6 library stand-in's "passtime") are kept as they are.
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace Riss.Devices
{
    public enum CommunicationType { Tcp = 0, Usb = 1, Serial = 2 }

    public enum DeviceProperty
    {
        Enable, USERS, ADMAIN_COUNT, USER_COUNT, USER_IMAGE, AllUsers, DeviceStatus, DeviceGetEnrollDataCmd,
        RTC_TIME, DOOR_STATE, GLogSize, DeleteAllLogs, DeleteAllTransaction, AttRecords
    }

    public enum UserProperty { Enroll = 1, UserEnroll = 2, CommandEnroll = 3, UserEnable = 4, UserName = 5, UserPrivilege = 6 }

    public enum UserEnrollCommand { GetFingerprint, GetPassword, GetCardID, Enroll_Update, EnrollPassword_Update, EnrollCardNum_Update }

    public enum EnrollType
    {
        Finger_Thumb_Left = 0, Finger_Thumb_Right, Finger_Index_Left, Finger_Index_Right, Finger_Middle_Left,
        Finger_Middle_Right, Finger_Ring_Left, Finger_Ring_Right, Finger_Pinky_Left, Finger_Pinky_Right,
        Password = 10, Card = 11, All = 31
    }

    /// <summary>The value SetProperty/GetProperty(DOOR_STATE) take as extraProperty / give as extraData.</summary>
    public enum DoorState { Closed = 0, Open = 1 }

    public class Device
    {
        public string Model { get; set; }
        public int DN { get; set; }
        public string IpAddress { get; set; }
        public int Password { get; set; }
        public int IpPort { get; set; }
        public int Baudrate { get; set; }
        public int SerialPort { get; set; }
        public int SerialNumber { get; set; }
        public CommunicationType CommunicationType { get; set; }
        public int ConnectionModel { get; set; }
    }

    public class Enroll
    {
        public ulong DIN { get; set; }
        public EnrollType EnrollType { get; set; }
        public byte[] Fingerprint { get; set; }
        public string Password { get; set; }
        public string CardID { get; set; }
    }

    public class User
    {
        public ulong DIN { get; set; }
        public string UserName { get; set; }
        public int Privilege { get; set; }
        public bool Enable { get; set; }
        public DateTime ValidDate { get; set; }
        public DateTime InvalidDate { get; set; }
        public List<Enroll> Enrolls { get; set; } = new List<Enroll>();
    }

    /// <summary>An attendance record, as GetProperty(AttRecords) lists them.</summary>
    public class Record
    {
        public ulong DIN { get; set; }
        public DateTime Clock { get; set; }
        public int Verify { get; set; }
    }

    public class DeviceConnection
    {
        const string TimeFormat = "yyyy-MM-dd HH:mm:ss";
        const int TemplateSize = 1404;
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        /// <summary>Folder of the terminal files; when Nothing the .config's "TerminalFolder" or "terminals" is used.</summary>
        public static string TerminalFolder { get; set; }

        readonly Device device;
        string path;
        bool open;
        TimeSpan clockOffset;
        DoorState door;
        List<User> users;
        List<string[]> photos;   // {din, file}
        List<Record> logs;
        List<string> others;     // lines of kinds this stand-in does not read

        DeviceConnection(Device device) { this.device = device; }

        public static DeviceConnection CreateConnection(Device device) { return new DeviceConnection(device); }

        public static string Folder
        {
            get
            {
                string dir = TerminalFolder;
                if (string.IsNullOrEmpty(dir)) dir = ConfigurationManager.AppSettings["TerminalFolder"];
                if (string.IsNullOrEmpty(dir)) dir = "terminals";
                return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dir);
            }
        }

        /// <summary>The file name of a terminal, e.g. "127.0.0.1_1.txt".</summary>
        static string FileName(Device device)
        {
            string address = device.CommunicationType == CommunicationType.Usb ? "usb"
                : device.CommunicationType == CommunicationType.Serial ? "COM" + device.SerialPort : device.IpAddress;
            return address + "_" + device.DN + ".txt";
        }

        /// <summary>Connects to the terminal. Returns 0 on success, 1 when there is no terminal at that address.</summary>
        public int Open()
        {
            open = false;
            if (device == null) return 1;
            path = Path.Combine(Folder, FileName(device));
            if (!File.Exists(path)) return 1;
            Load();
            open = true;
            return 0;
        }

        public void Close() { open = false; }

        // ---- device properties ----
        public bool GetProperty(DeviceProperty property, object extraProperty, Device device, ref object extraData)
        {
            if (!open) return false;
            switch (property)
            {
                case DeviceProperty.USER_COUNT:
                    var rows = Rows();
                    var page = extraProperty as byte[];
                    int offset = page != null && page.Length >= 8 ? BitConverter.ToInt32(page, 0) : 0;
                    int count = page != null && page.Length >= 8 ? BitConverter.ToInt32(page, 4) : 0;
                    if (count == 0) { extraData = rows.Count; return true; }
                    if (offset < 0 || offset + count > rows.Count) return false;
                    var data = new byte[count * 24];
                    for (int i = 0; i < count; i++)
                    {
                        string row = rows[offset + i];
                        if (row.Length > 23) row = row.Substring(0, 23);
                        Encoding.ASCII.GetBytes(row.PadRight(23), 0, 23, data, i * 24);
                    }
                    extraData = data;
                    return true;
                case DeviceProperty.USER_IMAGE:
                    string item = Convert.ToString(extraProperty, Inv) ?? "";
                    item = item.Substring(item.IndexOf(';') + 1);
                    int colon = item.IndexOf(':');
                    string din = (colon >= 0 ? item.Substring(0, colon) : item).Trim();
                    var photo = photos.FirstOrDefault(p => p[0] == din);
                    string file = photo == null ? null : Path.Combine(Folder, photo[1]);
                    if (file == null || !File.Exists(file)) return false;
                    extraData = File.ReadAllBytes(file);
                    return true;
                case DeviceProperty.AllUsers:
                    extraData = users.Select(Copy).ToList();
                    return true;
                case DeviceProperty.AttRecords:
                    extraData = logs.Select(r => new Record { DIN = r.DIN, Clock = r.Clock, Verify = r.Verify }).ToList();
                    return true;
                case DeviceProperty.DeviceStatus:
                    if (extraProperty != null && extraProperty.GetType().IsEnum)
                    {
                        extraData = BitConverter.GetBytes(Status(Convert.ToInt32(extraProperty)));
                        return true;
                    }
                    // the whole status at once: users, managers, fingerprints, cards, passwords, management logs, attendance logs
                    extraData = new[] { 2, 1, 3, 7, 4, 9, 8 }.Select(s => (uint)Status(s)).ToArray();
                    return true;
                case DeviceProperty.RTC_TIME:
                    // The time is the PC's current clock plus the offset loaded from the file's
                    // clock line or set by SetProperty(RTC_TIME). It therefore moves with the PC,
                    // while the real SDK reads the terminal's own clock.
                    extraData = DateTime.Now + clockOffset;
                    return true;
                case DeviceProperty.DOOR_STATE:
                    extraData = door;
                    return true;
            }
            return false;
        }

        public bool SetProperty(DeviceProperty property, object extraProperty, Device device, ref object extraData)
        {
            if (!open) return false;
            switch (property)
            {
                case DeviceProperty.Enable:
                case DeviceProperty.USERS:
                case DeviceProperty.GLogSize:
                case DeviceProperty.DeviceGetEnrollDataCmd:
                    return true;    // the terminal is held while a command runs: nothing to keep
                case DeviceProperty.ADMAIN_COUNT:
                    users.Clear();
                    photos.Clear();
                    break;
                case DeviceProperty.DOOR_STATE:
                    if (extraProperty is DoorState) door = (DoorState)extraProperty;
                    else logs.Clear();  // the program's "clear all logs" command uses this property
                    break;
                case DeviceProperty.DeleteAllLogs:
                case DeviceProperty.DeleteAllTransaction:
                    logs.Clear();
                    break;
                case DeviceProperty.RTC_TIME:
                    // Only the difference from the PC's clock is stored, and no device is set. A
                    // value that is not a DateTime resets the offset to zero, so the reported time
                    // falls back to the PC's time.
                    clockOffset = extraProperty is DateTime ? (DateTime)extraProperty - DateTime.Now : TimeSpan.Zero;
                    break;
                default:
                    return false;
            }
            Save();
            return true;
        }

        // ---- user properties ----
        public bool GetProperty(UserProperty property, object extraProperty, User user, ref object extraData)
        {
            if (!open || user == null || user.Enrolls.Count == 0) return false;
            var known = users.FirstOrDefault(u => u.DIN == user.DIN);
            if (known == null) return false;
            var wanted = user.Enrolls[0];
            int type = (int)wanted.EnrollType;
            if (property == UserProperty.UserEnroll && extraProperty is UserEnrollCommand)
            {
                var command = (UserEnrollCommand)extraProperty;
                if (command == UserEnrollCommand.GetPassword) type = 10;
                if (command == UserEnrollCommand.GetCardID) type = 11;
            }
            else if (property != UserProperty.Enroll) return false;
            var enroll = known.Enrolls.FirstOrDefault(e => (int)e.EnrollType == type);
            if (enroll == null) return false;
            user.UserName = known.UserName;
            user.Privilege = known.Privilege;
            user.Enable = known.Enable;
            user.ValidDate = known.ValidDate;
            user.InvalidDate = known.InvalidDate;
            if (type < 10) wanted.Fingerprint = (byte[])enroll.Fingerprint.Clone();
            if (type == 10) wanted.Password = enroll.Password;
            if (type == 11) wanted.CardID = enroll.CardID;
            return true;
        }

        public bool SetProperty(UserProperty property, object extraProperty, User user, ref object extraData)
        {
            if (!open || user == null) return false;
            var known = users.FirstOrDefault(u => u.DIN == user.DIN);
            switch (property)
            {
                case UserProperty.Enroll:
                case UserProperty.CommandEnroll:
                    if (user.Enrolls.Count == 0) return false;
                    if (known == null)
                    {
                        known = new User { DIN = user.DIN, Enable = true, ValidDate = new DateTime(2000, 1, 1), InvalidDate = new DateTime(2099, 1, 1) };
                        users.Add(known);
                    }
                    if (!string.IsNullOrEmpty(user.UserName)) known.UserName = user.UserName;
                    known.Privilege = user.Privilege;
                    if (property == UserProperty.Enroll)
                    {
                        known.Enable = user.Enable;
                        if (user.ValidDate != default(DateTime)) known.ValidDate = user.ValidDate;
                        if (user.InvalidDate != default(DateTime)) known.InvalidDate = user.InvalidDate;
                    }
                    foreach (var e in user.Enrolls)
                    {
                        int type = (int)e.EnrollType;
                        if (extraProperty is UserEnrollCommand && (UserEnrollCommand)extraProperty == UserEnrollCommand.EnrollPassword_Update) type = 10;
                        if (extraProperty is UserEnrollCommand && (UserEnrollCommand)extraProperty == UserEnrollCommand.EnrollCardNum_Update) type = 11;
                        var copy = new Enroll { DIN = user.DIN, EnrollType = (EnrollType)type, Fingerprint = e.Fingerprint, Password = e.Password, CardID = e.CardID };
                        if (type < 10 ? copy.Fingerprint == null : type == 10 ? string.IsNullOrEmpty(copy.Password) : string.IsNullOrEmpty(copy.CardID))
                            return false;
                        known.Enrolls.RemoveAll(x => (int)x.EnrollType == type);
                        known.Enrolls.Add(copy);
                    }
                    break;
                case UserProperty.UserName:
                    if (known == null) return false;
                    if (!string.IsNullOrEmpty(user.UserName)) known.UserName = user.UserName;
                    break;
                case UserProperty.UserEnable:
                    if (known == null) return false;
                    known.Enable = Convert.ToBoolean(extraProperty);
                    break;
                case UserProperty.UserPrivilege:
                    if (known == null) return false;
                    known.Privilege = user.Privilege;
                    break;
                default:
                    return false;
            }
            Save();
            return true;
        }

        // ---- the terminal's memory ----
        int Status(int code)
        {
            switch (code)
            {
                case 1: return users.Count(u => u.Privilege > 0);
                case 2: return users.Count;
                case 3: return users.Sum(u => u.Enrolls.Count(e => (int)e.EnrollType < 10));
                case 4: return users.Sum(u => u.Enrolls.Count(e => (int)e.EnrollType == 10));
                case 7: return users.Sum(u => u.Enrolls.Count(e => (int)e.EnrollType == 11));
                case 6:
                case 8: return logs.Count;
                default: return 0;
            }
        }

        /// <summary>The user list rows USER_COUNT pages give: one per enrolment, "DIN:type:hasPassword:hasCard:name".</summary>
        List<string> Rows()
        {
            var rows = new List<string>();
            foreach (var u in users)
            {
                string pass = u.Enrolls.Any(e => (int)e.EnrollType == 10) ? "1" : "0";
                string card = u.Enrolls.Any(e => (int)e.EnrollType == 11) ? "1" : "0";
                foreach (var e in u.Enrolls.OrderBy(e => (int)e.EnrollType))
                    rows.Add(u.DIN + ":" + (int)e.EnrollType + ":" + pass + ":" + card + ":" + u.UserName);
            }
            return rows;
        }

        static User Copy(User u)
        {
            return new User
            {
                DIN = u.DIN, UserName = u.UserName, Privilege = u.Privilege, Enable = u.Enable, ValidDate = u.ValidDate, InvalidDate = u.InvalidDate,
                Enrolls = u.Enrolls.Select(e => new Enroll { DIN = e.DIN, EnrollType = e.EnrollType, Fingerprint = e.Fingerprint, Password = e.Password, CardID = e.CardID }).ToList()
            };
        }

        void Load()
        {
            users = new List<User>();
            photos = new List<string[]>();
            logs = new List<Record>();
            others = new List<string>();
            clockOffset = TimeSpan.Zero;
            door = DoorState.Closed;
            DateTime written = File.GetLastWriteTime(path);
            foreach (string raw in File.ReadAllLines(path, Encoding.UTF8))
            {
                string line = raw.Trim();
                if (line.Length == 0 || line.StartsWith("#")) continue;
                var parts = line.Split('\t');
                var f = new Dictionary<string, string>();
                foreach (var p in parts)
                {
                    int eq = p.IndexOf('=');
                    if (eq > 0) f[p.Substring(0, eq).Trim().ToLowerInvariant()] = p.Substring(eq + 1).Trim();
                }
                string kind = parts[0].Trim().ToLowerInvariant();
                ulong din = f.ContainsKey("din") ? ulong.Parse(f["din"], Inv) : 0;
                if (kind.StartsWith("clock=")) clockOffset = Date(f["clock"]) - written;
                else if (kind.StartsWith("door=")) door = f["door"].ToLowerInvariant() == "open" ? DoorState.Open : DoorState.Closed;
                else if (kind == "user")
                    users.Add(new User
                    {
                        DIN = din, UserName = Get(f, "name"), Privilege = int.Parse(Get(f, "privilege", "0"), Inv), Enable = Get(f, "enable", "1") != "0",
                        ValidDate = Date(Get(f, "valid", "2000-01-01")), InvalidDate = Date(Get(f, "invalid", "2099-01-01"))
                    });
                else if (kind == "enroll")
                {
                    var user = users.FirstOrDefault(u => u.DIN == din);
                    if (user == null) { user = new User { DIN = din, Enable = true }; users.Add(user); }
                    int type = int.Parse(f["type"], Inv);
                    var e = new Enroll { DIN = din, EnrollType = (EnrollType)type, Password = Get(f, "password"), CardID = Get(f, "card") };
                    if (type < 10) e.Fingerprint = Hex(Get(f, "fp", ""));
                    user.Enrolls.Add(e);
                }
                else if (kind == "photo") photos.Add(new[] { din.ToString(Inv), Get(f, "file") });
                else if (kind == "log") logs.Add(new Record { DIN = din, Clock = Date(f["time"]), Verify = int.Parse(Get(f, "verify", "1"), Inv) });
                else others.Add(line);
            }
        }

        void Save()
        {
            var sb = new StringBuilder();
            sb.AppendLine("# terminal " + Path.GetFileNameWithoutExtension(path) + " (Riss.Devices stand-in; format: see Riss.Devices.cs)");
            sb.AppendLine("clock=" + (DateTime.Now + clockOffset).ToString(TimeFormat, Inv));
            sb.AppendLine("door=" + (door == DoorState.Open ? "open" : "closed"));
            foreach (var u in users)
            {
                sb.AppendLine(string.Join("\t", "user", "din=" + u.DIN, "name=" + u.UserName, "privilege=" + u.Privilege, "enable=" + (u.Enable ? 1 : 0),
                    "valid=" + u.ValidDate.ToString("yyyy-MM-dd", Inv), "invalid=" + u.InvalidDate.ToString("yyyy-MM-dd", Inv)));
                foreach (var e in u.Enrolls)
                {
                    int type = (int)e.EnrollType;
                    string value = type < 10 ? "fp=" + BitConverter.ToString(e.Fingerprint).Replace("-", "") : type == 10 ? "password=" + e.Password : "card=" + e.CardID;
                    sb.AppendLine(string.Join("\t", "enroll", "din=" + u.DIN, "type=" + type, value));
                }
            }
            foreach (var p in photos) sb.AppendLine(string.Join("\t", "photo", "din=" + p[0], "file=" + p[1]));
            foreach (var l in others) sb.AppendLine(l);
            foreach (var r in logs) sb.AppendLine(string.Join("\t", "log", "din=" + r.DIN, "time=" + r.Clock.ToString(TimeFormat, Inv), "verify=" + r.Verify));
            File.WriteAllText(path, sb.ToString(), new UTF8Encoding(false));
        }

        static string Get(Dictionary<string, string> f, string key, string fallback = null)
        {
            return f.TryGetValue(key, out string v) ? v : fallback;
        }

        static DateTime Date(string text)
        {
            return DateTime.ParseExact(text, new[] { TimeFormat, "yyyy-MM-dd HH:mm", "yyyy-MM-dd" }, Inv, DateTimeStyles.None);
        }

        static byte[] Hex(string hex)
        {
            var bytes = new byte[Math.Max(TemplateSize, hex.Length / 2)];
            for (int i = 0; i < hex.Length / 2; i++) bytes[i] = Convert.ToByte(hex.Substring(i * 2, 2), 16);
            return bytes;
        }
    }
}
