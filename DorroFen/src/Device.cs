using System;
using System.Collections.Generic;

namespace DorroFen
{
    ///access control settings
    public class AccessControlSettings
    {
        /// Open door time from 1-255 seconds, 0-normally open
        private int _openDoorTime;
        /// Open door time exceeds the input signal alarm time from 1-99 seconds, 0 non-time-out when opened 
        private int _openAlarmTime;
       /// Open door time of the Force to open the input signal alarm time from 1-99 seconds, 0 non-time-out when opened
        private int _forceOpenTime;
        /// Input signal alarm time 1-99 seconds, 0 non-time-out alarm
        private int _inputAlarm1;
        /// Unlock combinations, 1-- default is 1
        private int _unlockGroupFlag;
        /// Opening the theft-proof device input switch
        private int _forceAlarmFlag;
        /// Door switch to trigger open remote action
        private int _forceAlarmAct;
        /// Front access verification mode
        private int _vrefyMode;
        // User access time zone
        private int _userPeriod;
        /// "Wiegand" output format, 26 or 34.
        private int _weigand;
        /// Anti-passback
        private int _antiPassback;

        /// Get or set open door time from 1-255 seconds
        public int OpenDoorTime
        {
            // The value is stored as given; the 1-255 range and the meaning of 0 as normally open
            // are not checked here.
            get { return _openDoorTime; }
            set { _openDoorTime = value; }
        }
        /// Get or set open door time exceeds the input signal alarm time-1-99 seconds, 0 non-time-out
        public int OpenAlarmTime
        {
            // Stored unchecked; the 1-99 range and 0 meaning no time-out alarm are left to the
            // caller and the device.
            get { return _openAlarmTime; }
            set { _openAlarmTime = value; }
        }
        /// Get or set open door time of the Force to open the input signal alarm time from 1-99 seconds, 0 no time-out alarm
        public int ForceOpenTime
        {
            // Stored unchecked; a value outside 1-99 is passed on as is.
            get { return _forceOpenTime; }
            set { _forceOpenTime = value; }
        }
        /// Get or set input signal alarm time from 1-99 seconds, 0 when opened
        public int InputAlarm1
        {
            // Stored unchecked; 0 is the value that means no time-out alarm.
            get { return _inputAlarm1; }
            set { _inputAlarm1 = value; }
        }
        /// Get or set unlock combinations, each group by a few users in the day to get to open
        ///1-- Need to use the default 1 single
        public int UnlockGroupFlag
        {
            // Stored unchecked; 1 is the documented default for a single-user unlock.
            get { return _unlockGroupFlag; }
            set { _unlockGroupFlag = value; }
        }
        /// Get or set opening the theft-proof device input switch
        public int ForceAlarmFlag
        {
            get { return _forceAlarmFlag; }
            set { _forceAlarmFlag = value; }
        }
        /// Get or set switch to trigger open remote action
        public int ForceAlarmAct
        {
            get { return _forceAlarmAct; }
            set { _forceAlarmAct = value; }
        }
        /// Get or set front access to verify mode
        public int VrefyMode
        {
            get { return _vrefyMode; }
            set { _vrefyMode = value; }
        }
        /// Get or set user access time zone
        /// Device support up to 50 time zone
        public int UserPeriod
        {
            // Up to 50 time zones are named for the device, but the value is not limited here.
            get { return _userPeriod; }
            set { _userPeriod = value; }
        }
        /// Get or set "Wiegand" output format, 26 or 34.
        public int Weigand
        {
            // Only 26 or 34 are named as output formats, but any integer is accepted here.
            get { return _weigand; }
            set { _weigand = value; }
        }
        /// Get or set anti-passback
        public int AntiPassback
        {
            get { return _antiPassback; }
            set { _antiPassback = value; }
        }
    }
    /// Enroll
    [Serializable]
    public class Enroll
    {
        #region private members
        /// Device number
        private int dn;
        /// User ID card number
        private int din;
        /// Make a backup of the fingerprint, only support up to 255
        private int backupNumber;
        /// User rights
        private int privilege;
        /// Personal identification numbers
        private int password;
        /// Template fingerprint
        private object fingerprint;
        /// User name
        private string userName;
        /// Has signed
        private bool enable;
        ///Process of validation
        private DateTime validDate;
        ///Process of invalid
        private DateTime invalidDate;
        /// Personnel time zone
        private int timeAccessZone;
        /// Unlock combinations
        private int accessGroup;
        /// Holiday control
        private string userExtInfo;
        #endregion
        #region property of the class
        /// Get or set device number
        public int DN
        {
            get { return dn; }
            set { dn = value; }
        }
        /// Get or set user ID card number
        public int DIN
        {
            get { return din; }
            set { din = value; }
        }
        /// Get or set Make a backup of the fingerprint, only support up to 255
        public int BackupNumber
        {
            // Up to 255 backups are named, but no limit is applied in this setter.
            get { return backupNumber; }
            set { backupNumber = value; }
        }
        ///Get or set user rights
        public int Privilege
        {
            get { return privilege; }
            set { privilege = value; }
        }
        ///Get or set personal identification numbers
        public int Password
        {
            get { return password; }
            set { password = value; }
        }
        ///Get or set template fingerprint
        public object Fingerprint
        {
            // The template is held as an untyped object, so its layout depends on the device class
            // that reads or writes it.
            get { return fingerprint; }
            set { fingerprint = value; }
        }
        ///Get or set user name
        public string UserName
        {
            get { return userName; }
            set { userName = value; }
        }
        ///Get or set has signed
        public bool Enable
        {
            get { return enable; }
            set { enable = value; }
        }
        ///Get or set process of validation
        public DateTime ValidDate
        {
            // Valid and invalid dates are stored independently; nothing here keeps the valid date
            // before the invalid date.
            get { return validDate; }
            set { validDate = value; }
        }
        ///Get or set process of invalid
        public DateTime InvalidDate
        {
            get { return invalidDate; }
            set { invalidDate = value; }
        }
        ///Get or set personnel time zone
        public int TimeAccessZone
        {
            get { return timeAccessZone; }
            set { timeAccessZone = value; }
        }
        /// Get or set unlock combinations
        public int UnlockGroup
        {
            // This property reads and writes the field named accessGroup, so the property name and
            // the field name differ for the same value.
            get { return accessGroup; }
            set { accessGroup = value; }
        }
        /// Get or set holiday control
        public string UserExtInfo
        {
            get { return userExtInfo; }
            set { userExtInfo = value; }
        }
        #endregion
    }
    /// Device 
    [Serializable]
    public abstract class Device
    {
        #region protected members
        /// Device is busy
        protected const int DEVICE_BUSY = 0;
        /// Device is idle
        protected const int DEVICE_IDLE = 1;
        /// Default device number
        protected const int DEFAULT_MACHINE_NUMBER = 1;
        /// Default port when accessed by network
        protected const int DEFAULT_PORT = 5005;
        /// Default device password
        protected const int DEFAULT_PASSWORD = 0;
        /// Default communication baudrate
        protected const int DEFAULT_BAUDRATE = 38400;
        /// Default com port 1.
        protected const int DEFAULT_COM_PORT = 1;
        /// Default device IP address
        protected const string DEFAULT_IP = "192.168.10.224";
        /// Communication by serial port
        protected const int COMMUNICATION_BY_COM = 0;
        /// Communication by network
        protected const int COMMUNICATION_BY_TCP_IP = 1;
        ///Communication by usb
        protected const int COMMUNICATION_BY_USB = 2;
        #endregion
        #region private members
        /// <summary>
        /// The device password starts at zero, the same value as the default password constant.
        /// </summary>
        private int password;
        private int communication;
        protected bool IsSB3000Operate;
        /// The device number
        private int dn = DEFAULT_MACHINE_NUMBER;
        /// The device's IP address.
        private string ipAddress = DEFAULT_IP;
        /// The device communition IP port.
        private int ipPort = DEFAULT_PORT;
        /// Com port of the device.
        private int comPort = DEFAULT_COM_PORT;
        /// The device baudrate.
        private int baudrate = DEFAULT_BAUDRATE;
        #endregion
        #region public Property
        /// The device status
        public Status Status = new Status();
        /// Get or set communition
        public int Communication
        {
            // Expected to hold one of the communication constants: 0 for serial, 1 for network, 2
            // for USB; other values are not rejected here.
            get { return communication; }
            set { communication = value; }
        }
        /// device model
        private string _model;

        /// Default constructor
        public Device()
        {
            // Model starts as an empty string so the static model checks can call ToUpper on a new
            // device without a null error.
            _model = string.Empty;
        }
        /// Device model nunber.
        public string Model
        {set { _model = value; }
            get { return _model; }
        }
        /// Communication baudrate
        public int Baudrate
        {
            // The baudrate starts at 38400 and the serial port at 1, the defaults for serial
            // communication.
            get { return baudrate; }
            set { baudrate = value; }
        }
        /// com port on the Local.
        public int ComPort
        {
            get { return comPort; }
            set { comPort = value; }
        }
        /// Device password
        public int Password
        {
            get { return password; }
            set { password = value; }
        }
        /// communication port when linked by net
        public int IpPort
        {
            // The port starts at the network default of 5005 and is used only when the device is
            // reached over the network.
            get { return ipPort; }
            set { ipPort = value; }
        }
        /// Is linking
        private bool _isBusy;

        /// Set SB3000 operate model.
        public void SetOperateModel()
        {
            // Despite the method name, this always clears the flag; the shown code never sets it
            // to true.
            IsSB3000Operate = false;
        }

        /// Device IP address
        public string IpAddress
        {
            get
            {
                // A null or empty address is replaced by the default and stored, so later reads
                // keep returning the default until a new address is set; a caller can never read
                // back null or empty.
                if (string.IsNullOrEmpty(ipAddress))
                {
                    ipAddress = DEFAULT_IP;
                }
                return ipAddress;
            }
            set { ipAddress = value; }
        }
        /// Device number
        public int DN
        {
            // The device number starts at 1, the default machine number.
            get { return dn; }
            set { dn = value; }
        }
        /// Is already linked by network?
        public bool IsBusy
        {
            // Only a stored flag; nothing in this class sets it, so derived classes or callers
            // must keep it in step with the connection.
            get { return _isBusy; }
            set { _isBusy = value; }
        }

        /// Determine whether the device type SB3000 series.
        /// <param name="device">Device Instance</param>
        /// <returns>Whether the device SB3000</returns>
        public static bool IsSB3000(Device device)
        {
            bool bResult = false;
            // ToUpper throws if Model is null; the constructor starts it as empty, but the setter
            // accepts null, so a model cleared to null makes this check fail with an exception
            // rather than return false.
            string temp = device.Model.ToUpper();
            // The match is by substring, not by exact model, so any model text that contains "ZDC"
            // in any letter case counts as this series.
            if (!string.IsNullOrEmpty(temp) && temp.Contains("ZDC"))
            {
                bResult = true;
            }
            return bResult;
        }

        /// Determine whether the device support IC-card.
        /// <param name="device">Device Instance</param>
        /// <returns>Whether the device support IC-card</returns>
        public static bool SupportICCard(Device device)
        {
            bool bResult = false;
            string temp = device.Model.ToUpper();
            // Same substring rule as the series check: any model text containing "ZD2F20C", in any
            // case, is taken to support IC cards; an empty model always gives false.
            if (temp.Contains("ZD2F20C"))
            {
                bResult = true;
            }
            return bResult;
        }

        /// Determine whether the string is an IP address.
        /// <param name="ipString">IPstring</param>
        /// <returns>Whether the string is an IP address</returns>
        public static bool IsIpAddress(string ipString)
        {
            return System.Text.RegularExpressions.Regex.IsMatch(ipString, 
                @"^[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}$");
        }
        #endregion

        #region Methods and events of the class
        #region general methods
        /// General method to get the device status
        /// <returns>Device status</returns>
        public abstract Status GetStatus();
        /// General method to get the device status - Open/Close
        /// <returns>Device status</returns>
        public abstract Status GetStatusO();
        /// What's new to read the record
        /// <returns></returns>
        public abstract List<Record> GetNewlyRecords();
        /// Get what's new records
        /// <returns>Whether get newly logs data (true--yes, false--no)</returns>
        public abstract bool GetGeneralLogDataO(Record record);
        ///get all new records
        /// <returns>Whether get general logs data (true--yes, false--no)</returns>
        public abstract bool GetAllGLogDataO(Record record);
        /// Gets all the records
        /// <returns></returns>
        public abstract List<Record> GetAllRecords();
        /// What's new to read the management records
        /// <returns></returns>
        public abstract List<SuperRecord> GetNewlySuperRecords();
        /// Get what's new records
        /// <returns>Whether get newly logs data (true--yes, false--no)</returns>
        public abstract bool ReadGeneralLogData();
        ///read all new records
        /// <returns>Whether get general logs data (true--yes, false--no)</returns>
        public abstract bool ReadAllGLogData();
        /// Read what's new to manage the record
        /// <returns>Whether get newly management logs data (true--yes, false--no)</returns>
        public abstract bool ReadSuperLogData();
        /// Read all the management of record
        /// <returns>Whether get management logs data (true--yes, false--no)</returns>
        public abstract bool ReadAllSLogData();
        /// Gets all the management of record
        /// <returns></returns>
        public abstract List<SuperRecord> GetAllSuperRecords();
        /// Read the the user's information. 
        /// <param name="enroll">Enroll</param>
        /// <returns>Whether get enroll (true--yes, false--no)</returns>
        public abstract bool GetEnroll(Enroll enroll);
        /// Open Read the the user's information. 
        /// <param name="enroll">Enroll</param>
        /// <returns>Whether get enroll (true--yes, false--no)</returns>
        public abstract bool GetEnrollO(Enroll enroll);
        ///with valid fingerprint template to the device.
        /// <param name="enroll">Enroll</param>
        /// <returns>Whether set enroll (true--yes, false--no)</returns>
        public abstract bool SetEnroll(Enroll enroll);
        /// with valid fingerprint template to the device.
        /// <param name="enroll">Enroll</param>
        /// <returns>Whether set enroll (true--yes, false--no)</returns>
        public abstract bool SetEnrollO(Enroll enroll);
        /// Delete users' information and fingerprints 
        /// <param name="enroll">Enroll</param>
        /// <param name="isOpened">Whether is opened.</param>
        /// <returns>Whether delete user (true--yes, false--no)</returns>
        public abstract bool DelEnroll(Enroll enroll, bool isOpened);
        /// Read all the enroll information. 
        /// <returns>Enroll's collection</returns>
        public abstract List<Enroll> GetAllEnroll();
        /// Read all the enroll information.(Communication method: tcp/ip)
        /// <returns>Enroll's collection</returns>
        public abstract List<Enroll> GetAllEnrollO();
        /// Clear all enroll information and fingerprint 
        public abstract bool EmptyAllEnroll();
        /// Get the short Id.
        /// <param name="enroll">Enroll</param>
        /// <param name="isOpened">Whether is opened.</param>
        /// <returns>Whether get user name (true--yes, false--no)</returns>
        public abstract bool GetUserName(Enroll enroll, bool isOpened);
        /// Set the user Id and fingerprint
        /// <param name="enroll">Enroll</param>
        /// <returns>Whether set user name (true--yes, false--no)</returns>
        public abstract bool SetUserName(Enroll enroll);
        /// Get the long Id.
        /// <param name="enroll">Enroll</param>
        /// <param name="isOpened">Whether is opened.</param>
        /// <returns>Whether get user's long name (true--yes, false--no)</returns>
        public abstract bool GetUserLongName(Enroll enroll, bool isOpened);
        /// Set the user Id long and fingerprint
        /// <param name="enroll">Enroll</param>
        /// <param name="isOpened">Whether is opened.</param>
        /// <returns>Whether set user's long name (true--yes, false--no)</returns>
        public abstract bool SetUserLongName(Enroll enroll, bool isOpened);
        /// Set the user Id and fingerprint
        /// <param name="enroll">Enroll</param>
        /// <returns>Whether set user name (true--yes, false--no)</returns>
        public abstract bool SetUserNameO(Enroll enroll);
        /// Clear all records 
        /// <returns>Whether delete all logs data (true--yes, false--no)</returns>
        public abstract bool EmptyAllRecords();
        /// Clear all management records 
        /// <returns>Whether delete all managers logs data (true--yes, false--no)</returns>
        public abstract bool EmptyAllSuperRecords();

        ///open the device
        ///<returns>Whether open the device (true--yes, false--no)</returns>
        public abstract bool OpenDevice();
        /// close the device
        /// <returns>Whether the device has been closed 
        /// (true - yes/false-no)</returns>
        public abstract bool CloseDevice();
        /// Gets the device's date and time
        /// <returns>Date and dime</returns>
        public abstract DateTime GetDateTime();
        /// Set until the device's date and time
        /// <param name="isOpened">Whether is opened.</param>
        /// <returns>Whether the device has been closed 
        /// (true - yes/false-no)</returns>
        public abstract bool SetDateTime(bool isOpened);
        /// Shut down the device, switching-off instructions must 
        /// be manually restarted the device after the submission of the device.
        /// Shut down the device, switching-off instructions, 
        /// you must manually restart the device after the submission of
        /// the device. 
        /// <returns>Whether the device has been closed 
        /// (true - yes/false-no)</returns>
        public abstract bool Shutdown();
        /// Empty equipment all access parameters (generally used for recycling equipment )
        /// Equipment empty all access (generally applied to the device recycling ) 
        /// <returns>Whether clear all access parameters. 
        /// (true - yes/false-no)</returns>
        public abstract bool ClearKeeperData();
        /// User Authority
        /// <param name="enroll"> Enroll </param>
        /// <returns>Whether modify user privilege 
        /// (true - yes/false-no)</returns>
        public abstract bool ModifyPrivilege(Enroll enroll);
        /// User Authority(automatically open the device)
        /// <param name="enroll"> Enroll </param>
        /// <returns>Whether modify user privilege 
        /// (true - yes/false-no)</returns>
        public abstract bool ModifyPrivilegeO(Enroll enroll);
        /// Set Passback Time.
        /// <param name="times">Collection of TimeSpan.</param>
        /// <returns>Whether has set passback times.</returns>
        public abstract bool SetPassTime(List<TimeSpan> times);
        /// Get Passback Time.
        /// <param name="times">Collection of TimeSpan.</param>
        /// <returns>Whether has get passback times.</returns>
        public abstract bool GetPassTime(List<TimeSpan> times);
        /// Set group-unlock share time zone
        /// <param name="bytes"> Group-unlock share time zone </param>
        /// <returns>
        ///Whether has Set group-unlock share time zone</returns>
        public abstract bool SetGroupTime(byte[] bytes);
        /// Get group-unlock share time zone
        /// <param name="bytes"> Group-unlock share time zone </param>
        /// <returns>
        ///Whether has read group-unlock share time zone</returns>
        public abstract bool GetGroupTime(ref byte[] bytes);
        /// Set remote open door of access control system
        /// <param name="bytes"> 10 access control system remote open door </param>
        /// <returns>
        ///Whether has Set remote open door of access control system</returns>
        public abstract bool SetTimeZone(byte[] bytes);
        /// Get remote open door of access control system
        /// <param name="bytes"> 10 access control system remote open door </param>
        /// <returns>
        ///Whether has read remote open door of access control system</returns>
        public abstract bool GetTimeZone(ref byte[] bytes);
        /// Set access control system combination lock unlocking the specific subscript
        /// <param name="data">10 combination lock unlocking management system,Each element represents a door</param>
        /// <returns>
        ///Whether has Set access control system combination lock unlocking</returns>
        public abstract bool SetLockGroup(int[] data);
        /// Get access control system combination lock unlocking the specific subscript
        /// <param name="data">10 combination lock unlocking management system,Each element represents a door</param>
        /// <returns>
        ///Whether has read access control system combination lock unlocking</returns>
        public abstract bool GetLockGroup(ref int[] data);
        ///Set a menu of weekly work-ringing
        /// <param name="bytes">Characterized by">Working -ringing time （4 bytes）＋Bell time of int 8+bit</param>
        /// <param name="bellRepeatTimes">Bell to re-give a liao</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>Whether set the daily work-ringing schedule 
        /// 	(true - yes/false-no)</returns>
        public abstract bool SetBellTime(byte[] bytes, int bellRepeatTimes, bool isOpened);
        ///Gets a calendar every day ringing menu
        /// <param name="bytes">Characterized by">Working-ringing time （4 bytes）＋Bell time of int 8+bit</param>
        /// <param name="bellRepeatTimes">Bell to re-give a liao</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>Whether Retrieved by Daily work-ringing schedule 
        /// 	(true - yes/false-no)</returns>
        public abstract bool GetBellTime(ref byte[] bytes, ref int bellRepeatTimes, bool isOpened);

        ///Set front-end access control management parameters
        /// <param name="settings">Front-end access control settings</param>
        /// <returns>Whether sets much control of front-end access system success 
        /// 	(true - yes/false-no)</returns>
        public abstract bool SetDoorKey(AccessControlSettings settings);
        /// Get front-end access control management parameters
        /// <param name="settings">Front-end access control settings</param>
        /// <returns>
        ///Whether Retrieved by front-end multi-control system Access Control Settings
        ///	(true - yes/false-no)</returns>
        public abstract bool GetDoorKey(AccessControlSettings settings);
        /// Set user access control features
        /// <param name="enroll">Enroll</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>
        ///	Whether set user access control features
        ///	(true - yes/false-no)</returns>
        public abstract bool SetUserCtrl(Enroll enroll, bool isOpened);

        /// Get the user's access control
        /// <param name="enroll">Enroll</param>
        /// <returns>
        ///Whether the user Retrieved by access control features
        ///	(true - yes/false-no)</returns>
        public abstract bool GetUserCtrl(Enroll enroll);
        /// Set the user's birthday
        /// <param name="enroll">Enroll</param>
        /// <param name="birthday">Birthday of the user</param>
        /// <param name="flag">Related control parameters</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>Whether sets the success of user birthday
        ///(true - yes/false-no)</returns>
        public abstract bool SetUserBirthday(Enroll enroll, DateTime birthday, int flag, bool isOpened);
        /// SB3000 receive logs
        /// <param name="record">Record</param>
        /// SB3000 Access to records 
        /// <returns>Whether get monitor logs data 
        /// (true--yes, false--no)</returns>
        public abstract bool GetMonitoringRecord(Record record);
        /// Open communication.
        /// <returns>Whether open communication successful
        /// (true--yes, false--no)
        /// </returns>
        public abstract bool OpenCommunication();
        /// Get control method
        /// <param name="value">1-normally open</param>
        /// <returns>
        ///Whether the control method
        ///	(true - yes/false-no)</returns>
        public abstract bool GetDoorStatus(ref int value);
        /// Set control method
        /// <param name="value">1-normally open</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>
        ///Whether sets much control method
        ///	(true - yes/false-no)</returns>
        public abstract bool SetDoorStatus(int value, bool isOpened);
        /// Gets the product code
        /// <param name="code">The product code</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>Whether gets the success of production encode
        ///(true - yes/false-no)</returns>
        public abstract bool GetProductCode(ref string code, bool isOpened);
        /// Gets the name of member products
        /// <param name="name">Name of article</param>
        /// <returns>
        /// Whether the name of member products
        ///	(true - yes/false-no)</returns>
        public abstract bool GetDeviceText(ref string name, bool isOpened);
        /// Set the name of a member-products
        /// <param name="name">The name of article</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>
        ///Whether set up the success of member products named 
        ///(true - yes/false-no)</returns>
        public abstract bool SetDeviceText(string name, bool isOpened);
        /// Read all type's device information
        /// <param name="info">info type</param>
        /// <param name="data">The read array</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>
        ///Whether read the device type information
        ///	(true - yes/false-no)</returns>
        public abstract bool GetDeviceInfo(int info, ref byte[] data, bool isOpened);
        /// Set up all kinds of device information
        /// <param name="info">info type</param>
        /// <param name="data">Set the array</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>
        ///Whether set up the device type information
        ///	(true - yes/false-no)</returns>
        public abstract bool SetDeviceInfo(int info, byte[] data, bool isOpened);
        /// Set a display on a LCD screen of SC (Simplify Chinese) or GBK (COUNTRY code)
        /// <param name="GBK">Display character encoding, one expression characters encodings:0-SC（Simplify Chinese）,1-GBK(CONUTRY)</param>
        /// <param name="isOpened">Open the equipment</param>
        /// <returns>
        ///Whether the device information is successfully
        ///	(true - yes/false-no)</returns>
        public abstract bool SetDeviceDisplay(int GBK, bool isOpened);
        /// Close Communication.
        public abstract void CloseCommunication();
        #endregion
        #endregion
    }
}
