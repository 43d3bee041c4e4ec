/*
 * Declares the late-bound COM dispatch interface through which .NET code calls the SBXPC
 * component, plus the coclass interface that lets `new SBXPC()` create it. Every call on _DSBXPC
 * goes through IDispatch::Invoke with the member's DispId, so each number must match the server's
 * type library. The C# signature only shapes how the arguments are marshaled. Many methods take a
 * machine number first, return a bool and hand data back through ref parameters. Connection
 * members (ConnectSerial, ConnectTcpip, ConnectP2p, Open_EXT) sit beside their Disconnect,
 * CloseCommPort and Close_EXT counterparts and the per-machine calls.
 */
namespace SBXPCLib
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceIsIDispatch makes the runtime treat this as a pure dispinterface, so no vtable
    /// layout is assumed and member order carries no meaning; only the DispIds do. The GUID is the
    /// IID the runtime asks the object for.
    /// </summary>
    [ComImport, Guid("6C1D3CFC-712A-41B4-A53F-CC10F6412791"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DSBXPC
    {
        /// <summary>
        /// CommPort, Baudrate and ReadMark are properties, so reading one invokes
        /// DISPATCH_PROPERTYGET and assigning one invokes DISPATCH_PROPERTYPUT, both under the same
        /// DispId.
        /// </summary>
        [DispId(1)]
        int CommPort { get; set; }
        [DispId(2)]
        int Baudrate { get; set; }
        [DispId(3)]
        bool ReadMark { get; set; }
        [DispId(4)]
        bool SetMachineType(string lpszMachineType);
        [DispId(5)]
        void DotNET();
        /// <summary>
        /// A ref object parameter travels as a byref VARIANT, so the server may put any VARIANT
        /// type back into it, an array included, and the caller must cast what returns.
        /// GetEnrollData1 has the same shape with an int in that slot and no dwEMachineNumber.
        /// </summary>
        [DispId(6)]
        bool GetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref object dwEnrollData, ref int dwPassWord);
        [DispId(7)]
        bool GetEnrollData1(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnrollData, ref int dwPassWord);
        [DispId(8)]
        bool SetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege, ref object dwEnrollData, int dwPassWord);
        [DispId(9)]
        bool SetEnrollData1(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, int dwMachinePrivilege, ref int dwEnrollData, int dwPassWord);
        [DispId(10)]
        bool DeleteEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber);
        [DispId(11)]
        bool ReadSuperLogData(int dwMachineNumber);
        /// <summary>
        /// Each ref int is in/out: the server writes the record fields into them on return, and
        /// whatever the caller held beforehand is also sent in.
        /// </summary>
        [DispId(12)]
        bool GetSuperLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond);
        [DispId(13)]
        bool ReadGeneralLogData(int dwMachineNumber);
        [DispId(14)]
        bool GetGeneralLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond);
        [DispId(15)]
        bool ReadAllSLogData(int dwMachineNumber);
        /// <summary>
        /// DispIds run in one unbroken sequence from 1 to 0x57 (87), written in mixed bases. For
        /// example, 0x10 is 16 and follows 15, and 20 sits between 0x13 (19) and 0x15 (21).
        /// Changing any one number binds that call to a different server member.
        /// </summary>
        [DispId(0x10)]
        bool GetAllSLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond);
        [DispId(0x11)]
        bool ReadAllGLogData(int dwMachineNumber);
        [DispId(0x12)]
        bool GetAllGLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond);
        [DispId(0x13)]
        bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue);
        [DispId(20)]
        bool GetDeviceInfo(int dwMachineNumber, int dwInfo, ref int dwValue);
        [DispId(0x15)]
        bool SetDeviceInfo(int dwMachineNumber, int dwInfo, int dwValue);
        [DispId(0x16)]
        bool EnableDevice(int dwMachineNumber, int bFlag);
        [DispId(0x17)]
        bool EnableUser(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int bFlag);
        /// <summary>
        /// The time comes back as seven separate ints, day of week included, rather than as a
        /// DateTime. Combining them is left to the caller.
        /// </summary>
        [DispId(0x18)]
        bool GetDeviceTime(int dwMachineNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwDayOfWeek);
        /// <summary>
        /// No time values are passed here, unlike SetDeviceTime1 (DispId 0x57), which sends year
        /// through second explicitly.
        /// </summary>
        [DispId(0x19)]
        bool SetDeviceTime(int dwMachineNumber);
        [DispId(0x1a)]
        bool PowerOnAllDevice();
        [DispId(0x1b)]
        bool PowerOffDevice(int dwMachineNumber);
        [DispId(0x1c)]
        bool ModifyPrivilege(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege);
        [DispId(0x1d)]
        bool ReadAllUserID(int dwMachineNumber);
        [DispId(30)]
        bool GetAllUserID(int dwMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnable);
        [DispId(0x1f)]
        bool GetSerialNumber(int dwMachineNumber, ref string lpszSerialNumber);
        [DispId(0x20)]
        int GetBackupNumber(int dwMachineNumber);
        [DispId(0x21)]
        bool GetProductCode(int dwMachineNumber, ref string lpszProductCode);
        [DispId(0x22)]
        bool ClearKeeperData(int dwMachineNumber);
        [DispId(0x23)]
        bool EmptyEnrollData(int dwMachineNumber);
        [DispId(0x24)]
        bool EmptyGeneralLogData(int dwMachineNumber);
        [DispId(0x25)]
        bool EmptySuperLogData(int dwMachineNumber);
        /// <summary>
        /// GetUserName and SetUserName carry the name as an object and add DeviceKind and
        /// dwEMachineNumber. The matching ...1 variants take a string and only the machine and
        /// enroll numbers.
        /// </summary>
        [DispId(0x26)]
        bool GetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName);
        [DispId(0x27)]
        bool GetUserName1(int dwMachineNumber, int dwEnrollNumber, ref string lpszUserName);
        [DispId(40)]
        bool SetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName);
        [DispId(0x29)]
        bool SetUserName1(int dwMachineNumber, int dwEnrollNumber, ref string lpszUserName);
        /// <summary>
        /// GetCompanyName and GetCompanyName1 differ only in the parameter type, object versus
        /// string. The set pair likewise adds vKind to both.
        /// </summary>
        [DispId(0x2a)]
        bool GetCompanyName(int dwMachineNumber, ref object dwCompanyName);
        [DispId(0x2b)]
        bool GetCompanyName1(int dwMachineNumber, ref string dwCompanyName);
        [DispId(0x2c)]
        bool SetCompanyName(int dwMachineNumber, int vKind, ref object dwCompanyName);
        [DispId(0x2d)]
        bool SetCompanyName1(int dwMachineNumber, int vKind, ref string dwCompanyName);
        [DispId(0x2e)]
        bool GetDoorStatus(int dwMachineNumber, ref int dwValue);
        [DispId(0x2f)]
        bool SetDoorStatus(int dwMachineNumber, int dwValue);
        [DispId(0x30)]
        bool GetBellTime(int dwMachineNumber, ref int dwValue, ref int dwBellInfo);
        [DispId(0x31)]
        bool SetBellTime(int dwMachineNumber, int dwValue, ref int dwBellInfo);
        [DispId(50)]
        bool ConnectSerial(int dwMachineNumber, int dwCommPort, int dwBaudRate);
        /// <summary>
        /// The address goes as a ref string, which is marshaled as a byref BSTR, so the server can
        /// rewrite the caller's variable.
        /// </summary>
        [DispId(0x33)]
        bool ConnectTcpip(int dwMachineNumber, ref string lpszIPAddress, int dwPortNumber, int dwPassWord);
        [DispId(0x34)]
        void Disconnect();
        [DispId(0x35)]
        bool SetIPAddress(ref string lpszIPAddress, int dwPortNumber, int dwPassWord);
        [DispId(0x36)]
        bool OpenCommPort(int dwMachineNumber);
        [DispId(0x37)]
        void CloseCommPort();
        /// <summary>
        /// The error code comes back through dwErrorCode rather than through the return value.
        /// GetLastError_EXT instead returns an int directly.
        /// </summary>
        [DispId(0x38)]
        bool GetLastError(ref int dwErrorCode);
        [DispId(0x39)]
        bool GeneralOperationXML(ref string lpszReqNResXML);
        [DispId(0x3a)]
        bool GetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue);
        [DispId(0x3b)]
        bool SetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue);
        [DispId(60)]
        bool ModifyDuressFP(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, int dwDuressSetting);
        [DispId(0x3d)]
        bool GetMachineIP(string lpszProduct, int dwMachineNumber, ref string lpszIPBuf);
        [DispId(0x3e)]
        bool GetDepartName(int dwMachineNumber, int dwDepartNumber, int dwDepartOrDaigong, ref string lpszUserName);
        [DispId(0x3f)]
        bool SetDepartName(int dwMachineNumber, int dwDepartNumber, int dwDepartOrDaigong, ref string lpszUserName);
        [DispId(0x40)]
        bool StartEventCapture(int dwCommType, int dwParam1, int dwParam2);
        [DispId(0x41)]
        void StopEventCapture();
        /// <summary>
        /// The XML helpers take the document as a ref string, so the server can hand back a changed
        /// document in the same variable the caller passed in.
        /// </summary>
        [DispId(0x42)]
        int XML_ParseInt(ref string lpszXML, string lpszTagname);
        [DispId(0x43)]
        int XML_ParseLong(ref string lpszXML, string lpszTagname);
        [DispId(0x44)]
        bool XML_ParseBoolean(ref string lpszXML, string lpszTagname);
        [DispId(0x45)]
        bool XML_ParseString(ref string lpszXML, string lpszTagname, ref string lpszValue);
        /// <summary>
        /// pData is marshaled as one byref value, and dwLen travels as a separate argument. The
        /// Word and Long variants below follow the same pattern with ushort and int.
        /// </summary>
        [DispId(70)]
        bool XML_ParseBinaryByte(ref string lpszXML, string lpszTagname, ref byte pData, int dwLen);
        [DispId(0x47)]
        bool XML_ParseBinaryWord(ref string lpszXML, string lpszTagname, ref ushort pData, int dwLen);
        [DispId(0x48)]
        bool XML_ParseBinaryLong(ref string lpszXML, string lpszTagname, ref int pData, int dwLen);
        /// <summary>
        /// Only this tag name and the one in XML_ParseMultiUnicode carry an LPWStr marshaling
        /// attribute. All other string parameters use the default COM string marshaling.
        /// </summary>
        [DispId(0x49)]
        bool XML_ParseBinaryUnicode(ref string lpszXML, [MarshalAs(UnmanagedType.LPWStr)] string lpszTagname, ref string pData, int dwLen);
        [DispId(0x4a)]
        bool XML_AddInt(ref string lpszXML, string lpszTagname, int nValue);
        [DispId(0x4b)]
        bool XML_AddLong(ref string lpszXML, string lpszTagname, int dwValue);
        [DispId(0x4c)]
        bool XML_AddBoolean(ref string lpszXML, string lpszTagname, bool bValue);
        [DispId(0x4d)]
        bool XML_AddString(ref string lpszXML, string lpszTagname, string lpszValue);
        [DispId(0x4e)]
        bool XML_AddBinaryByte(ref string lpszXML, string lpszTagname, ref byte dwData, int dwLen);
        [DispId(0x4f)]
        bool XML_AddBinaryWord(ref string lpszXML, string lpszTagname, ref ushort dwData, int dwLen);
        [DispId(80)]
        bool XML_AddBinaryLong(ref string lpszXML, string lpszTagname, ref int dwData, int dwLen);
        [DispId(0x51)]
        bool XML_AddBinaryUnicode(ref string lpszXML, string lpszTagname, ref string lpszData);
        [DispId(0x52)]
        bool XML_AddBinaryGlyph(ref string lpszXML, string lpszMessage, int width, int height, string lpszFontDescriptor);
        /// <summary>
        /// Unlike the bool-returning connect calls, this returns an int and also reports an error
        /// code through pnError.
        /// </summary>
        [DispId(0x53)]
        int ConnectP2p(ref string lpszMachineID, ref string lpszServerIPAddress, int dwServerPortNumber, int dwPassWord, ref int pnError);
        /// <summary>
        /// The start and end dates are six ref ints, so the server can both read and overwrite the
        /// range the caller supplies.
        /// </summary>
        [DispId(0x54)]
        bool PrepareP2p(ref string lpszMachineID, ref string lpszServerIPAddress, int dwServerPortNumber, ref int dwYearStart, ref int dwMonthStart, ref int dwDayStart, ref int dwYearEnd, ref int dwMonthEnd, ref int dwDayEnd, ref int pnError);
        [DispId(0x55)]
        bool XML_AddBinaryNameGlyph(int dwMachineNumber, ref string lpszXML, ref string lpszName);
        [DispId(0x56)]
        bool XML_ParseMultiUnicode(ref string lpszXML, [MarshalAs(UnmanagedType.LPWStr)] string lpszTagname, ref string pData, int dwLen);
        [DispId(0x57)]
        bool SetDeviceTime1(int dwMachineNumber, int dwYear, int dwMonth, int dwDay, int dwHour, int dwMinute, int dwSecond);
        /// <summary>
        /// The _EXT members' DispIds are not known, so none is given here.
        /// </summary>
        bool Open_EXT(int dwMachineNumber, int dwCommMode, int dwPassWord, int lParam1, int lParam2);
        /// <summary>
        /// The _EXT members take no machine number, unlike their counterparts such as EnableDevice
        /// and GetDeviceInfo. This suggests they act on whatever Open_EXT connected to.
        /// </summary>
        void Close_EXT();
        int SearchSerialBaudrate_EXT(int dwPortNumber, int dwMachineNumber, int dwPassWord);
        int ReadAllUserID_EXT();
        /// <summary>
        /// The buffer is a single byref int, and the int result comes back alongside it.
        /// </summary>
        int GetAllUserID_EXT(ref int pAllIDInfo);
        bool GetUserInfo_EXT(int dwUserID, int dwInfo, ref int pData);
        bool SetUserInfo_EXT(int dwUserID, int dwInfo, ref int pData);
        bool GetLogCount_EXT(int dwLogType, ref int dwCount, ref int dwReadPos);
        /// <summary>
        /// GetSuperLog_EXT and GetGeneralLog_EXT share one shape: a start position, a count, a
        /// read-mark argument and a byref int buffer, with an int result.
        /// </summary>
        int GetSuperLog_EXT(int dwStartPos, int dwCount, int dwMarkReadPos, ref int pData);
        int GetGeneralLog_EXT(int dwStartPos, int dwCount, int dwMarkReadPos, ref int pData);
        bool GetDeviceStatus_EXT(int dwStatus, ref int pData);
        bool GetDeviceInfo_EXT(int dwInfo, ref int pData);
        bool SetDeviceInfo_EXT(int dwInfo, ref int pData);
        int GetPhotoList_EXT(int dwStartPos, int dwCount, ref int pData);
        /// <summary>
        /// GetDataFile_EXT and SetDataFile_EXT pair a file type and name with a byref int buffer
        /// and an explicit nSize; only the getter returns an int.
        /// </summary>
        int GetDataFile_EXT(int dwfiletype, string pfilename, ref int pData, int nSize);
        bool SetDataFile_EXT(int dwfiletype, string pfilename, ref int pData, int nSize);
        bool EnableDevice_EXT(int bEnable);
        bool PowerControl_EXT(int dwPowerAction);
        bool EmptyData_EXT(int dwDataKind);
        bool UpgradeFirmware_EXT(ref int pData, int nSize);
        int GetLastError_EXT();
        bool StartEventCapture_EXT(int srcIP);
        void StopEventCapture_EXT();
        /// <summary>
        /// -552 is the standard DISPID_ABOUTBOX that COM controls reserve for showing their About
        /// box.
        /// </summary>
        [DispId(-552)]
        void AboutBox();
    }

    /// <summary>
    /// Coclass interface: it carries the default interface's GUID, and `new SBXPC()` creates
    /// SBXPCClass.
    /// </summary>
    [ComImport, Guid("6C1D3CFC-712A-41B4-A53F-CC10F6412791"), CoClass(typeof(SBXPCClass))]
    public interface SBXPC : _DSBXPC, _DSBXPCEvents_Event
    {
    }
}
