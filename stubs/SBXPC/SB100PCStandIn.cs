// Stands in for the SB100PC terminal ActiveX control (the COM object behind
// SB100PCLib._DSB100PC) on a Terminal in memory. The project has no wrapper for it, so callers
// use the interface directly.
using System;

namespace SBXPCStandIn
{
    public class SB100PCStandIn : SB100PCLib._DSB100PC
    {
        public readonly Terminal Terminal;
        private string ipAddress;
        private int port, password;

        public SB100PCStandIn(Terminal terminal)
        {
            Terminal = terminal;
        }

        /// <summary>Chooses the terminal that OpenCommPort links to.</summary>
        public bool SetIPAddress(ref string lpszIPAddress, int dwPortNumber, int dwPassWord)
        {
            ipAddress = lpszIPAddress; port = dwPortNumber; password = dwPassWord;
            return true;
        }

        public bool OpenCommPort(int dwMachineNumber)
        {
            return Terminal.Connect(dwMachineNumber, ipAddress, port, password);
        }

        public void CloseCommPort()
        {
            Terminal.Disconnect();
        }

        public bool GetDeviceTime(int dwMachineNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwDayOfWeek)
        {
            DateTime now;
            if (!Terminal.GetTime(dwMachineNumber, out now)) return false;
            dwYear = now.Year; dwMonth = now.Month; dwDay = now.Day;
            dwHour = now.Hour; dwMinute = now.Minute; dwDayOfWeek = (int)now.DayOfWeek;
            return true;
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

        // Members the examples do not call do nothing and report failure (false, 0).
        public bool GetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref object dwEnrollData, ref int dwPassWord) { return false; }
        /// <summary>
        /// Like the members around it, this one never reaches Terminal and only returns false. A
        /// caller cannot tell that result from a refusal by a device, whereas the real control
        /// carries out the operation on the terminal.
        /// </summary>
        public bool SetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege, ref object dwEnrollData, int dwPassWord) { return false; }
        public bool DeleteEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber) { return false; }
        public bool ReadSuperLogData(int dwMachineNumber) { return false; }
        public bool GetSuperLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute) { return false; }
        public bool ReadGeneralLogData(int dwMachineNumber) { return false; }
        public bool GetGeneralLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute) { return false; }
        public bool ReadAllSLogData(int dwMachineNumber) { return false; }
        public bool GetAllSLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute) { return false; }
        public bool ReadAllGLogData(int dwMachineNumber) { return false; }
        public bool GetAllGLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute) { return false; }
        public bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue) { return false; }
        public bool GetDeviceInfo(int dwMachineNumber, int dwInfo, ref int dwValue) { return false; }
        public bool SetDeviceInfo(int dwMachineNumber, int dwInfo, int dwValue) { return false; }
        public bool EnableDevice(int dwMachineNumber, int bFlag) { return false; }
        public bool EnableUser(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int bFlag) { return false; }
        public bool SetDeviceTime(int dwMachineNumber) { return false; }
        public bool PowerOnAllDevice() { return false; }
        public bool PowerOffDevice(int dwMachineNumber) { return false; }
        public bool ModifyPrivilege(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege) { return false; }
        public bool GetSerialNumber(int dwMachineNumber, ref string lpszSerialNumber) { return false; }
        public bool ClearKeeperData(int dwMachineNumber) { return false; }
        /// <summary>
        /// This method leaves dwErrorCode exactly as passed and returns false, so no error code can
        /// be read after a failed call. The real control reports the code of its last failed call
        /// here.
        /// </summary>
        public bool GetLastError(ref int dwErrorCode) { return false; }
        public int GetBackupNumber(int dwMachineNumber) { return 0; }
        public bool GetProductCode(int dwMachineNumber, ref string lpszProductCode) { return false; }
        public bool EmptyEnrollData(int dwMachineNumber) { return false; }
        public bool EmptyGeneralLogData(int dwMachineNumber) { return false; }
        public bool EmptySuperLogData(int dwMachineNumber) { return false; }
        public bool GetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) { return false; }
        public bool SetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) { return false; }
        public bool GetCompanyName(int dwMachineNumber, ref object dwCompanyName) { return false; }
        public bool SetCompanyName(int dwMachineNumber, int vKind, ref object dwCompanyName) { return false; }
        public bool GetDoorStatus(int dwMachineNumber, ref int dwValue) { return false; }
        public bool SetDoorStatus(int dwMachineNumber, int dwValue) { return false; }
        public bool GetBellTime(int dwMachineNumber, ref int dwValue, ref int dwBellInfo) { return false; }
        public bool SetBellTime(int dwMachineNumber, int dwValue, ref int dwBellInfo) { return false; }
        public void ConvertPassword(int dwSrcPSW, int dwDestPSW, int dwLength) { }
        public bool IsAllow(int dwPrivilege, int dwWhich) { return false; }
        public bool GetModel(int dwMachineNumber, ref int dwdeviceKind, ref int dwDeviceVer) { return false; }
        public bool GetBackUpSerialNumber(int dwMachineNumber, ref string lpszSerialNumber) { return false; }
        public bool SetGBK(int dwMachineNumber, int dwGBK) { return false; }
        public bool SetValidPeriod(int dwMachineNumber, int dwStYear, int dwStMonth, int dwStDate, int dwEndYear, int dwEndMonth, int dwEndDate) { return false; }
        public bool SetHoliday(int dwMachineNumber, int dwHolidayNum, ref int dwHolidayInfo) { return false; }
        public bool SetPeriod(int dwMachineNumber, int dwPeriodNum, ref int dwPeriodInfo) { return false; }
        public bool SetUserPeriod(int dwMachineNumber, int dwEnrollNumber, int dwPeriod0, int dwPeriod1, int dwPeriod2, int dwPeriod3) { return false; }
        public bool GetValidPeriod(int dwMachineNumber, ref int dwStYear, ref int dwStMonth, ref int dwStDate, ref int dwEndYear, ref int dwEndMonth, ref int dwEndDate) { return false; }
        public bool GetUserPeriod(int dwMachineNumber, int dwEnrollNumber, ref int dwPeriod0, ref int dwPeriod1, ref int dwPeriod2, ref int dwPeriod3) { return false; }
        public bool UserPeriodDelete(int dwMachineNumber, int dwEnrollNumber) { return false; }
        public bool SetDoorDelay(int dwMachineNumber, int dwDelay) { return false; }
        public bool SetLockType(int dwMachineNumber, int dwLockType) { return false; }
        public bool SetOpenDoorOverTime(int dwMachineNumber, int dwOverTime) { return false; }
        public bool SetIllegalTime(int dwMachineNumber, int dwIllegalTime) { return false; }
        public bool GetPeriod(int dwMachineNumber, ref int dwPeriodInfo) { return false; }
        public bool GetHoliday(int dwMachineNumber, ref int dwHolidayInfo) { return false; }
        public bool ReadGeneralLogCount(int dwMachineNumber, ref int dwCount) { return false; }
        public bool ReadDoorStatus(int dwMachineNumber, ref int dwStatus) { return false; }
        public bool RegRestore(int dwMachineNumber, int dwEMachineNumber, ref object lpszFileName) { return false; }
        public bool RegBackup(int dwMachineNumber, int dwEMachineNumber, ref object lpszFileName) { return false; }
        public bool SetEnrollDataCS(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege, ref int dwEnrollData, int dwPassWord) { return false; }
        public bool GetEnrollDataCS(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnrollData, ref int dwPassWord) { return false; }
        public bool ReadUserDataEmbed(int dwMachineNumber) { return false; }
        public bool GetUserDataEmbed(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwWorkDay, ref int dwLateCount, ref int dwLastCount, ref int dwWorkCount, ref int dwDoWorkCount, ref int dwWorkNumFrS, ref int dwWorkNumFrSFlag, ref int dwWorkNumFrE, ref int dwWorkNumFrEFlag, ref int dwWorkNumSeS, ref int dwWorkNumSeSFlag, ref int dwWorkNumSeE, ref int dwWorkNumSeEFlag, ref int dwWorkNumThS, ref int dwWorkNumThSFlag, ref int dwWorkNumThE, ref int dwWorkNumThEFlag) { return false; }
        public bool ReadAllUserDataEmbed(int dwMachineNumber) { return false; }
        public bool GetAllUserDataEmbed(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwWorkDay, ref int dwLateCount, ref int dwLastCount, ref int dwWorkCount, ref int dwDoWorkCount, ref int dwWorkNumFrS, ref int dwWorkNumFrSFlag, ref int dwWorkNumFrE, ref int dwWorkNumFrEFlag, ref int dwWorkNumSeS, ref int dwWorkNumSeSFlag, ref int dwWorkNumSeE, ref int dwWorkNumSeEFlag, ref int dwWorkNumThS, ref int dwWorkNumThSFlag, ref int dwWorkNumThE, ref int dwWorkNumThEFlag) { return false; }
        public bool GetUserInfoEmbed(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszDeptName, ref object lpszShiftName, ref int dwWorkNum, ref int dwLateCount, ref int dwLastCount, ref int dwWorkCount, ref int dwDoWorkCount) { return false; }
        public bool SetUserInfoEmbed(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszDeptName, ref object lpszShiftName, int dwWorkNum, int dwLateCount, int dwLastCount, int dwWorkCount, int dwDoWorkCount) { return false; }
        public bool GetUserNameEmbed(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) { return false; }
        public bool SetUserNameEmbed(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) { return false; }
        public bool GetUserLongName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) { return false; }
        public bool SetUserLongName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) { return false; }
        public bool GetPassTime(int dwMachineNumber, ref int dwPassInfo) { return false; }
        public bool SetPassTime(int dwMachineNumber, ref int dwPassInfo) { return false; }
        public bool GetGroupTime(int dwMachineNumber, ref int dwPassInfo) { return false; }
        public bool SetGroupTime(int dwMachineNumber, ref int dwPassInfo) { return false; }
        public bool GetTimeZone(int dwMachineNumber, ref int dwPassInfo) { return false; }
        public bool SetTimeZone(int dwMachineNumber, ref int dwPassInfo) { return false; }
        public bool GetUserCtrl(int dwMachineNumber, int dwEnrollNumber, ref int dwZone, ref int dwStYear, ref int dwStMonth, ref int dwStDay, ref int dwEndYear, ref int dwEndMonth, ref int dwEndDay, ref int dwCtrl) { return false; }
        public bool SetUserCtrl(int dwMachineNumber, int dwEnrollNumber, int dwZone, int dwStYear, int dwStMonth, int dwStDay, int dwEndYear, int dwEndMonth, int dwEndDay, int dwCtrl) { return false; }
        public bool GetDoorKey(int dwMachineNumber, ref int dwOpenDoorTime, ref int dwOpenAlarmTime, ref int dwForceOpenTime, ref int dwInputAlarm1, ref int dwInputAlarm2, ref int dwForceAlarmFlag, ref int dwForceAlarmAct, ref int dwVrefyMode, ref int dwUserPeriod, ref int dwWeigand) { return false; }
        public bool SetDoorKey(int dwMachineNumber, int dwOpenDoorTime, int dwOpenAlarmTime, int dwForceOpenTime, int dwInputAlarm1, int dwInputAlarm2, int dwForceAlarmFlag, int dwForceAlarmAct, int dwVrefyMode, int dwUserPeriod, int dwWeigand) { return false; }
        public bool LogWatchGet(int dwMachineNumber, ref int dwEnrollNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwVerifyMode, ref int dwEvent, ref int dwDoorStatus) { return false; }
        public bool ReadDrGeneralLogData(int dwMachineNumber) { return false; }
        public bool GetDrGeneralLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwEvent) { return false; }
        public bool ReadDrAllGLogData(int dwMachineNumber) { return false; }
        public bool GetDrAllGLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwEvent) { return false; }
        /// <summary>
        /// The body is empty, so nothing is shown. The real ActiveX control's AboutBox opens its
        /// about dialog.
        /// </summary>
        public void AboutBox() { }
    }
}
