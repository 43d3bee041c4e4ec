// Stands in for the SBXPC terminal ActiveX control (the COM object behind SBXPCLib._DSBXPC) on a
// Terminal in memory. Put it under the project's AxSBXPC wrapper with AxSBXPCStandIn.
using System;

namespace SBXPCStandIn
{
    /// <summary>
    /// Passes the link, clock, user-list and general-log calls to the shared Terminal.
    /// ReadAllUserID and ReadGeneralLogData fill a queue there. Each following GetAllUserID or
    /// GetGeneralLogData call then fills its ref arguments from the next entry. It returns false
    /// once the queue is empty, or when the link is closed or the machine number differs.
    /// GetDeviceTime reports the PC clock plus the Terminal's ClockOffset, and SetDeviceTime resets
    /// that offset to zero.
    /// </summary>
    public class SBXPCStandIn : SBXPCLib._DSBXPC
    {
        public readonly Terminal Terminal;

        public SBXPCStandIn(Terminal terminal)
        {
            Terminal = terminal;
        }

        public int CommPort { get; set; }
        public int Baudrate { get; set; }
        public bool ReadMark { get; set; }

        public bool ConnectTcpip(int dwMachineNumber, ref string lpszIPAddress, int dwPortNumber, int dwPassWord)
        {
            return Terminal.Connect(dwMachineNumber, lpszIPAddress, dwPortNumber, dwPassWord);
        }

        public void Disconnect()
        {
            Terminal.Disconnect();
        }

        public bool GetDeviceTime(int dwMachineNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwDayOfWeek)
        {
            DateTime now;
            if (!Terminal.GetTime(dwMachineNumber, out now)) return false;
            dwYear = now.Year; dwMonth = now.Month; dwDay = now.Day;
            dwHour = now.Hour; dwMinute = now.Minute; dwSecond = now.Second;
            dwDayOfWeek = (int)now.DayOfWeek;
            return true;
        }

        public bool SetDeviceTime(int dwMachineNumber)
        {
            return Terminal.SetTime(dwMachineNumber);
        }

        public bool ReadAllUserID(int dwMachineNumber)
        {
            return Terminal.ReadUsers(dwMachineNumber);
        }

        public bool GetAllUserID(int dwMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnable)
        {
            TerminalUser user;
            if (!Terminal.NextUser(dwMachineNumber, out user)) return false;
            dwEnrollNumber = user.EnrollNumber; dwEMachineNumber = user.EMachineNumber;
            dwBackupNumber = user.BackupNumber; dwMachinePrivilege = user.Privilege; dwEnable = user.Enable;
            return true;
        }

        public bool ReadGeneralLogData(int dwMachineNumber)
        {
            return Terminal.ReadNewLogs(dwMachineNumber);
        }

        public bool GetGeneralLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond)
        {
            TerminalLog log;
            if (!Terminal.NextLog(dwMachineNumber, out log)) return false;
            dwTMachineNumber = dwMachineNumber; dwEnrollNumber = log.EnrollNumber;
            dwEMachineNumber = log.EMachineNumber; dwVerifyMode = log.VerifyMode;
            dwYear = log.Time.Year; dwMonth = log.Time.Month; dwDay = log.Time.Day;
            dwHour = log.Time.Hour; dwMinute = log.Time.Minute; dwSecond = log.Time.Second;
            return true;
        }

        // Members the examples do not call do nothing and report failure (false, 0).
        public bool SetMachineType(string lpszMachineType) { return false; }
        public void DotNET() { }
        public bool GetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref object dwEnrollData, ref int dwPassWord) { return false; }
        public bool GetEnrollData1(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnrollData, ref int dwPassWord) { return false; }
        public bool SetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege, ref object dwEnrollData, int dwPassWord) { return false; }
        public bool SetEnrollData1(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, int dwMachinePrivilege, ref int dwEnrollData, int dwPassWord) { return false; }
        public bool DeleteEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber) { return false; }
        public bool ReadSuperLogData(int dwMachineNumber) { return false; }
        public bool GetSuperLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond) { return false; }
        public bool ReadAllSLogData(int dwMachineNumber) { return false; }
        public bool GetAllSLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond) { return false; }
        public bool ReadAllGLogData(int dwMachineNumber) { return false; }
        public bool GetAllGLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond) { return false; }
        public bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue) { return false; }
        public bool GetDeviceInfo(int dwMachineNumber, int dwInfo, ref int dwValue) { return false; }
        public bool SetDeviceInfo(int dwMachineNumber, int dwInfo, int dwValue) { return false; }
        public bool EnableDevice(int dwMachineNumber, int bFlag) { return false; }
        public bool EnableUser(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int bFlag) { return false; }
        public bool PowerOnAllDevice() { return false; }
        public bool PowerOffDevice(int dwMachineNumber) { return false; }
        public bool ModifyPrivilege(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege) { return false; }
        public bool GetSerialNumber(int dwMachineNumber, ref string lpszSerialNumber) { return false; }
        public int GetBackupNumber(int dwMachineNumber) { return 0; }
        public bool GetProductCode(int dwMachineNumber, ref string lpszProductCode) { return false; }
        public bool ClearKeeperData(int dwMachineNumber) { return false; }
        public bool EmptyEnrollData(int dwMachineNumber) { return false; }
        public bool EmptyGeneralLogData(int dwMachineNumber) { return false; }
        public bool EmptySuperLogData(int dwMachineNumber) { return false; }
        public bool GetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) { return false; }
        public bool GetUserName1(int dwMachineNumber, int dwEnrollNumber, ref string lpszUserName) { return false; }
        public bool SetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) { return false; }
        public bool SetUserName1(int dwMachineNumber, int dwEnrollNumber, ref string lpszUserName) { return false; }
        public bool GetCompanyName(int dwMachineNumber, ref object dwCompanyName) { return false; }
        public bool GetCompanyName1(int dwMachineNumber, ref string dwCompanyName) { return false; }
        public bool SetCompanyName(int dwMachineNumber, int vKind, ref object dwCompanyName) { return false; }
        public bool SetCompanyName1(int dwMachineNumber, int vKind, ref string dwCompanyName) { return false; }
        public bool GetDoorStatus(int dwMachineNumber, ref int dwValue) { return false; }
        public bool SetDoorStatus(int dwMachineNumber, int dwValue) { return false; }
        public bool GetBellTime(int dwMachineNumber, ref int dwValue, ref int dwBellInfo) { return false; }
        public bool SetBellTime(int dwMachineNumber, int dwValue, ref int dwBellInfo) { return false; }
        public bool ConnectSerial(int dwMachineNumber, int dwCommPort, int dwBaudRate) { return false; }
        public bool SetIPAddress(ref string lpszIPAddress, int dwPortNumber, int dwPassWord) { return false; }
        public bool OpenCommPort(int dwMachineNumber) { return false; }
        public void CloseCommPort() { }
        public bool GetLastError(ref int dwErrorCode) { return false; }
        public bool GeneralOperationXML(ref string lpszReqNResXML) { return false; }
        public bool GetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue) { return false; }
        public bool SetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue) { return false; }
        public bool ModifyDuressFP(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, int dwDuressSetting) { return false; }
        public bool GetMachineIP(string lpszProduct, int dwMachineNumber, ref string lpszIPBuf) { return false; }
        public bool GetDepartName(int dwMachineNumber, int dwDepartNumber, int dwDepartOrDaigong, ref string lpszUserName) { return false; }
        public bool SetDepartName(int dwMachineNumber, int dwDepartNumber, int dwDepartOrDaigong, ref string lpszUserName) { return false; }
        public bool StartEventCapture(int dwCommType, int dwParam1, int dwParam2) { return false; }
        public void StopEventCapture() { }
        public int XML_ParseInt(ref string lpszXML, string lpszTagname) { return 0; }
        public int XML_ParseLong(ref string lpszXML, string lpszTagname) { return 0; }
        public bool XML_ParseBoolean(ref string lpszXML, string lpszTagname) { return false; }
        public bool XML_ParseString(ref string lpszXML, string lpszTagname, ref string lpszValue) { return false; }
        public bool XML_ParseBinaryByte(ref string lpszXML, string lpszTagname, ref byte pData, int dwLen) { return false; }
        public bool XML_ParseBinaryWord(ref string lpszXML, string lpszTagname, ref ushort pData, int dwLen) { return false; }
        public bool XML_ParseBinaryLong(ref string lpszXML, string lpszTagname, ref int pData, int dwLen) { return false; }
        public bool XML_ParseBinaryUnicode(ref string lpszXML, string lpszTagname, ref string pData, int dwLen) { return false; }
        public bool XML_AddInt(ref string lpszXML, string lpszTagname, int nValue) { return false; }
        public bool XML_AddLong(ref string lpszXML, string lpszTagname, int dwValue) { return false; }
        public bool XML_AddBoolean(ref string lpszXML, string lpszTagname, bool bValue) { return false; }
        public bool XML_AddString(ref string lpszXML, string lpszTagname, string lpszValue) { return false; }
        public bool XML_AddBinaryByte(ref string lpszXML, string lpszTagname, ref byte dwData, int dwLen) { return false; }
        public bool XML_AddBinaryWord(ref string lpszXML, string lpszTagname, ref ushort dwData, int dwLen) { return false; }
        public bool XML_AddBinaryLong(ref string lpszXML, string lpszTagname, ref int dwData, int dwLen) { return false; }
        public bool XML_AddBinaryUnicode(ref string lpszXML, string lpszTagname, ref string lpszData) { return false; }
        public bool XML_AddBinaryGlyph(ref string lpszXML, string lpszMessage, int width, int height, string lpszFontDescriptor) { return false; }
        public int ConnectP2p(ref string lpszMachineID, ref string lpszServerIPAddress, int dwServerPortNumber, int dwPassWord, ref int pnError) { return 0; }
        public bool PrepareP2p(ref string lpszMachineID, ref string lpszServerIPAddress, int dwServerPortNumber, ref int dwYearStart, ref int dwMonthStart, ref int dwDayStart, ref int dwYearEnd, ref int dwMonthEnd, ref int dwDayEnd, ref int pnError) { return false; }
        public bool XML_AddBinaryNameGlyph(int dwMachineNumber, ref string lpszXML, ref string lpszName) { return false; }
        public bool XML_ParseMultiUnicode(ref string lpszXML, string lpszTagname, ref string pData, int dwLen) { return false; }
        public bool SetDeviceTime1(int dwMachineNumber, int dwYear, int dwMonth, int dwDay, int dwHour, int dwMinute, int dwSecond) { return false; }
        public bool Open_EXT(int dwMachineNumber, int dwCommMode, int dwPassWord, int lParam1, int lParam2) { return false; }
        public void Close_EXT() { }
        public int SearchSerialBaudrate_EXT(int dwPortNumber, int dwMachineNumber, int dwPassWord) { return 0; }
        public int ReadAllUserID_EXT() { return 0; }
        public int GetAllUserID_EXT(ref int pAllIDInfo) { return 0; }
        public bool GetUserInfo_EXT(int dwUserID, int dwInfo, ref int pData) { return false; }
        public bool SetUserInfo_EXT(int dwUserID, int dwInfo, ref int pData) { return false; }
        public bool GetLogCount_EXT(int dwLogType, ref int dwCount, ref int dwReadPos) { return false; }
        public int GetSuperLog_EXT(int dwStartPos, int dwCount, int dwMarkReadPos, ref int pData) { return 0; }
        public int GetGeneralLog_EXT(int dwStartPos, int dwCount, int dwMarkReadPos, ref int pData) { return 0; }
        public bool GetDeviceStatus_EXT(int dwStatus, ref int pData) { return false; }
        public bool GetDeviceInfo_EXT(int dwInfo, ref int pData) { return false; }
        public bool SetDeviceInfo_EXT(int dwInfo, ref int pData) { return false; }
        public int GetPhotoList_EXT(int dwStartPos, int dwCount, ref int pData) { return 0; }
        public int GetDataFile_EXT(int dwfiletype, string pfilename, ref int pData, int nSize) { return 0; }
        public bool SetDataFile_EXT(int dwfiletype, string pfilename, ref int pData, int nSize) { return false; }
        public bool EnableDevice_EXT(int bEnable) { return false; }
        public bool PowerControl_EXT(int dwPowerAction) { return false; }
        public bool EmptyData_EXT(int dwDataKind) { return false; }
        public bool UpgradeFirmware_EXT(ref int pData, int nSize) { return false; }
        public int GetLastError_EXT() { return 0; }
        public bool StartEventCapture_EXT(int srcIP) { return false; }
        public void StopEventCapture_EXT() { }
        public void AboutBox() { }
    }
}
