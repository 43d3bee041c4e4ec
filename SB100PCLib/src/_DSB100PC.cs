/*
 * Declares the late-bound dispatch interface that .NET code uses to call a COM control, plus a
 * coclass interface that joins it with the event interface. Most calls take a machine number first
 * and return a bool success flag. Values come back through ref slots: single numbers as ref int,
 * some strings as ref BSTR and others as ref VARIANT held in object. Bulk data takes two steps: a
 * Read call that takes only the machine number, then Get calls on the same machine number, each of
 * which fills one record's fields. The SB100PC interface lets callers create the control with
 * `new` and receive both the calls and the events through one object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SB100PCLib
{
	/// <summary>
	/// Calls on this dispatch-only interface are bound by DispId, not by position or name, so the
	/// DispId on each member must match the control's type library. Renumbering, or reordering
	/// members while keeping their ids, is harmless, but changing an id sends the call to a
	/// different device operation.
	/// </summary>
	[ComImport]
	[Guid("746FB421-B7D9-4EB8-9737-EEC7FFB74136")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	public interface _DSB100PC
	{
		/// <summary>
		/// PreserveSig applies to every member, so failures come back as the declared return value
		/// rather than as exceptions. Each bool result must be checked, and GetLastError can be
		/// asked for the reason after a false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(4)]
		bool GetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, ref int dwMachinePrivilege, [MarshalAs(UnmanagedType.Struct)] ref object dwEnrollData, ref int dwPassWord);

		/// <summary>
		/// Write side of GetEnrollData. Privilege and password go in by value, but the enroll data
		/// stays a ref VARIANT, so the caller must pass an assignable object variable even when it
		/// only writes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(5)]
		bool SetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege, [MarshalAs(UnmanagedType.Struct)] ref object dwEnrollData, int dwPassWord);

		/// <summary>
		/// Identifies a record by the same four numbers used by GetEnrollData and SetEnrollData:
		/// machine, enroll number, enroll machine number and backup number.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(6)]
		bool DeleteEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber);

		/// <summary>
		/// Takes only the machine number and returns only a flag. The records themselves come from
		/// GetSuperLogData, whose parameters are all ref outputs apart from the machine number.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(7)]
		bool ReadSuperLogData(int dwMachineNumber);

		/// <summary>
		/// Every field of a record comes back through a ref int. Check the bool result before
		/// reading these values.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(8)]
		bool GetSuperLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute);

		/// <summary>
		/// Pairs with GetGeneralLogData in the same way that ReadSuperLogData pairs with
		/// GetSuperLogData.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(9)]
		bool ReadGeneralLogData(int dwMachineNumber);

		/// <summary>
		/// General log records have fewer fields than super log records: one enroll number, a
		/// verify mode and a timestamp to the minute, all returned through ref int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(10)]
		bool GetGeneralLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute);

		/// <summary>
		/// The "All" variants of the log readers have the same parameter lists as their non-"All"
		/// counterparts.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(11)]
		bool ReadAllSLogData(int dwMachineNumber);

		/// <summary>
		/// Has the same shape as GetSuperLogData, with one machine number in and twelve ref
		/// outputs. Pair it with ReadAllSLogData, not ReadSuperLogData.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(12)]
		bool GetAllSLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute);

		/// <summary>
		/// Starts the all-records general log read whose records GetAllGLogData then returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(13)]
		bool ReadAllGLogData(int dwMachineNumber);

		/// <summary>
		/// Its nine ref outputs are in the same order as GetGeneralLogData's, so one set of local
		/// variables can serve both readers.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(14)]
		bool GetAllGLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute);

		/// <summary>
		/// dwStatus is an input passed by value, and dwValue is the only output, so one call yields
		/// one number.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(15)]
		bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue);

		/// <summary>
		/// Same shape as GetDeviceStatus: dwInfo goes in by value and only dwValue is written back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(16)]
		bool GetDeviceInfo(int dwMachineNumber, int dwInfo, ref int dwValue);

		/// <summary>
		/// Takes the same machine and dwInfo pair as GetDeviceInfo, but dwValue goes in by value,
		/// so nothing comes back except the bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(17)]
		bool SetDeviceInfo(int dwMachineNumber, int dwInfo, int dwValue);

		/// <summary>
		/// bFlag is declared int, not bool, so passing a C# bool will not compile. The caller must
		/// pass a number.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(18)]
		bool EnableDevice(int dwMachineNumber, int bFlag);

		/// <summary>
		/// Addresses a user by the same enroll, enroll machine and backup numbers as the
		/// enroll-data calls. As in EnableDevice, bFlag is an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(19)]
		bool EnableUser(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int bFlag);

		/// <summary>
		/// Only the machine number is passed, so no time value is supplied by the caller here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(20)]
		bool SetDeviceTime(int dwMachineNumber);

		/// <summary>
		/// The clock is reported to the minute only. Seconds are returned only by LogWatchGet.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(21)]
		bool GetDeviceTime(int dwMachineNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwDayOfWeek);

		/// <summary>
		/// Takes no machine number, unlike PowerOffDevice, so its arguments do not limit it to a
		/// single machine.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(22)]
		bool PowerOnAllDevice();

		/// <summary>
		/// Takes only the machine number, the same single-argument shape as OpenCommPort.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(23)]
		bool PowerOffDevice(int dwMachineNumber);

		/// <summary>
		/// Changes only the privilege of a record keyed like DeleteEnrollData, without sending
		/// enroll data or a password the way SetEnrollData does.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(24)]
		bool ModifyPrivilege(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege);

		/// <summary>
		/// First half of the user-list read. GetAllUserID returns the entries afterwards.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(25)]
		bool ReadAllUserID(int dwMachineNumber);

		/// <summary>
		/// Each entry's key (enroll, enroll machine and backup numbers) comes back by ref together
		/// with privilege and dwEnable, so the keys can be passed straight to GetEnrollData or
		/// EnableUser.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(26)]
		bool GetAllUserID(int dwMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnable);

		/// <summary>
		/// Because the parameter is a ref BSTR, the string variable is sent to the control and
		/// whatever the control returns is assigned back to that same variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(27)]
		bool GetSerialNumber(int dwMachineNumber, [MarshalAs(UnmanagedType.BStr)] ref string lpszSerialNumber);

		/// <summary>
		/// Takes the machine number alone and names no record or item.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(28)]
		bool ClearKeeperData(int dwMachineNumber);

		/// <summary>
		/// The bool it returns is its own success flag, not the result of the earlier call. Read
		/// dwErrorCode only when it is true.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(29)]
		bool GetLastError(ref int dwErrorCode);

		/// <summary>
		/// This is the only query that returns an int instead of a bool, so there is no success
		/// flag to test here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(30)]
		int GetBackupNumber(int dwMachineNumber);

		/// <summary>
		/// Returns the code through a ref BSTR, marshaled the same way as GetSerialNumber.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(31)]
		bool GetProductCode(int dwMachineNumber, [MarshalAs(UnmanagedType.BStr)] ref string lpszProductCode);

		/// <summary>
		/// Takes only the machine number, so unlike DeleteEnrollData it does not name a single
		/// record.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(32)]
		bool EmptyEnrollData(int dwMachineNumber);

		/// <summary>
		/// Same single-argument shape as EmptyEnrollData, aimed at the general log.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(33)]
		bool EmptyGeneralLogData(int dwMachineNumber);

		/// <summary>
		/// Same single-argument shape as EmptyEnrollData, aimed at the super log.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(34)]
		bool EmptySuperLogData(int dwMachineNumber);

		/// <summary>
		/// DeviceKind comes before the machine number, unlike most members. The name comes back as
		/// a VARIANT inside object, so it must be converted from object before it can be used as a
		/// string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(35)]
		bool GetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszUserName);

		/// <summary>
		/// Same parameter list as GetUserName. The name is still passed by ref as a VARIANT, so
		/// wrap it in an object variable first.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(36)]
		bool SetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszUserName);

		/// <summary>
		/// Uses a ref VARIANT like the user-name calls, but takes no DeviceKind or enroll number.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(37)]
		bool GetCompanyName(int dwMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object dwCompanyName);

		/// <summary>
		/// Unlike GetCompanyName, this setter takes an extra vKind argument between the machine
		/// number and the name.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(38)]
		bool SetCompanyName(int dwMachineNumber, int vKind, [MarshalAs(UnmanagedType.Struct)] ref object dwCompanyName);

		/// <summary>
		/// The door value comes back through a single ref int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(39)]
		bool GetDoorStatus(int dwMachineNumber, ref int dwValue);

		/// <summary>
		/// Passes the door value by value, so unlike GetDoorStatus nothing comes back except the
		/// bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(40)]
		bool SetDoorStatus(int dwMachineNumber, int dwValue);

		/// <summary>
		/// dwBellInfo is declared as one ref int, so the marshaler passes a reference to a single
		/// int variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(41)]
		bool GetBellTime(int dwMachineNumber, ref int dwValue, ref int dwBellInfo);

		/// <summary>
		/// dwValue is passed by value while dwBellInfo is passed by ref, which is the reverse of
		/// GetBellTime, where both are ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(42)]
		bool SetBellTime(int dwMachineNumber, int dwValue, ref int dwBellInfo);

		/// <summary>
		/// Takes no machine number. The address is a ref BSTR, while the port and password go in by
		/// value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(43)]
		bool SetIPAddress([MarshalAs(UnmanagedType.BStr)] ref string lpszIPAddress, int dwPortNumber, int dwPassWord);

		/// <summary>
		/// Takes a machine number, while CloseCommPort takes none, so closing does not name a
		/// machine.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(44)]
		bool OpenCommPort(int dwMachineNumber);

		/// <summary>
		/// Returns nothing, so the caller gets no result to check from closing the port.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(45)]
		void CloseCommPort();

		/// <summary>
		/// All three arguments are passed by value and nothing is returned, so this call gives
		/// nothing back to the caller.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(46)]
		void ConvertPassword(int dwSrcPSW, int dwDestPSW, int dwLength);

		/// <summary>
		/// One of the few members without a machine number: only dwPrivilege and dwWhich go in, and
		/// the bool is the only thing returned.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(47)]
		bool IsAllow(int dwPrivilege, int dwWhich);

		/// <summary>
		/// Fills two ref ints in one call, so both values come from the same request.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(48)]
		bool GetModel(int dwMachineNumber, ref int dwdeviceKind, ref int dwDeviceVer);

		/// <summary>
		/// Uses the same ref BSTR convention as GetSerialNumber.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(49)]
		bool GetBackUpSerialNumber(int dwMachineNumber, [MarshalAs(UnmanagedType.BStr)] ref string lpszSerialNumber);

		/// <summary>
		/// Passes dwGBK by value with the machine number, and nothing comes back except the bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(50)]
		bool SetGBK(int dwMachineNumber, int dwGBK);

		/// <summary>
		/// The start and end dates go in as six separate ints in year, month, date order.
		/// GetValidPeriod returns them in the same order.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(51)]
		bool SetValidPeriod(int dwMachineNumber, int dwStYear, int dwStMonth, int dwStDate, int dwEndYear, int dwEndMonth, int dwEndDate);

		/// <summary>
		/// dwHolidayNum goes in by value, but dwHolidayInfo must be a ref int variable. GetHoliday
		/// takes only that ref int, with no number.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(52)]
		bool SetHoliday(int dwMachineNumber, int dwHolidayNum, ref int dwHolidayInfo);

		/// <summary>
		/// Has the same split as SetHoliday: the period number goes in by value and dwPeriodInfo
		/// goes by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(53)]
		bool SetPeriod(int dwMachineNumber, int dwPeriodNum, ref int dwPeriodInfo);

		/// <summary>
		/// Sets four period values for one enroll number. Unlike the enroll-data calls, no enroll
		/// machine or backup number is passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(54)]
		bool SetUserPeriod(int dwMachineNumber, int dwEnrollNumber, int dwPeriod0, int dwPeriod1, int dwPeriod2, int dwPeriod3);

		/// <summary>
		/// Writes the six date parts back in the order SetValidPeriod takes them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(55)]
		bool GetValidPeriod(int dwMachineNumber, ref int dwStYear, ref int dwStMonth, ref int dwStDate, ref int dwEndYear, ref int dwEndMonth, ref int dwEndDate);

		/// <summary>
		/// Returns the four values that SetUserPeriod takes, in the same order, through ref ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(56)]
		bool GetUserPeriod(int dwMachineNumber, int dwEnrollNumber, ref int dwPeriod0, ref int dwPeriod1, ref int dwPeriod2, ref int dwPeriod3);

		/// <summary>
		/// Takes the same machine and enroll numbers as SetUserPeriod and GetUserPeriod.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(57)]
		bool UserPeriodDelete(int dwMachineNumber, int dwEnrollNumber);

		/// <summary>
		/// Passes one int by value with the machine number, the same shape as SetLockType,
		/// SetOpenDoorOverTime and SetIllegalTime.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(58)]
		bool SetDoorDelay(int dwMachineNumber, int dwDelay);

		/// <summary>
		/// One int by value with the machine number, and no value is written back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(59)]
		bool SetLockType(int dwMachineNumber, int dwLockType);

		/// <summary>
		/// Same shape as SetDoorDelay: dwOverTime goes in by value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(60)]
		bool SetOpenDoorOverTime(int dwMachineNumber, int dwOverTime);

		/// <summary>
		/// Same shape as SetDoorDelay: dwIllegalTime goes in by value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(61)]
		bool SetIllegalTime(int dwMachineNumber, int dwIllegalTime);

		/// <summary>
		/// Unlike SetPeriod, takes no period number. Only dwPeriodInfo comes back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(62)]
		bool GetPeriod(int dwMachineNumber, ref int dwPeriodInfo);

		/// <summary>
		/// Unlike SetHoliday, takes no holiday number. Only dwHolidayInfo comes back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(63)]
		bool GetHoliday(int dwMachineNumber, ref int dwHolidayInfo);

		/// <summary>
		/// Despite the Read prefix, it returns its result directly through dwCount and does not
		/// need a following Get call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(64)]
		bool ReadGeneralLogCount(int dwMachineNumber, ref int dwCount);

		/// <summary>
		/// Like ReadGeneralLogCount, it returns its value directly through a ref int instead of
		/// starting a two-step read.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(65)]
		bool ReadDoorStatus(int dwMachineNumber, ref int dwStatus);

		/// <summary>
		/// The file name goes as a VARIANT ref, not a BSTR, so the path string has to be wrapped in
		/// an object variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(66)]
		bool RegRestore(int dwMachineNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszFileName);

		/// <summary>
		/// Takes exactly the same arguments as RegRestore, including the file name as a ref
		/// VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(67)]
		bool RegBackup(int dwMachineNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszFileName);

		/// <summary>
		/// Same operation as SetEnrollData, but the data is passed as a ref int, a single int by
		/// reference, instead of as a VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(68)]
		bool SetEnrollDataCS(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege, ref int dwEnrollData, int dwPassWord);

		/// <summary>
		/// Receives the enroll data in one ref int variable instead of a VARIANT, matching
		/// SetEnrollDataCS. Privilege and password are ref outputs as in GetEnrollData.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(69)]
		bool GetEnrollDataCS(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnrollData, ref int dwPassWord);

		/// <summary>
		/// First half of the embedded user-data read. GetUserDataEmbed returns the records.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(70)]
		bool ReadUserDataEmbed(int dwMachineNumber);

		/// <summary>
		/// Returns nineteen ref ints per record. After the machine and enroll numbers come five
		/// counts, then three groups named Fr, Se and Th, each with an S and an E value that has
		/// its own flag.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(71)]
		bool GetUserDataEmbed(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwWorkDay, ref int dwLateCount, ref int dwLastCount, ref int dwWorkCount, ref int dwDoWorkCount, ref int dwWorkNumFrS, ref int dwWorkNumFrSFlag, ref int dwWorkNumFrE, ref int dwWorkNumFrEFlag, ref int dwWorkNumSeS, ref int dwWorkNumSeSFlag, ref int dwWorkNumSeE, ref int dwWorkNumSeEFlag, ref int dwWorkNumThS, ref int dwWorkNumThSFlag, ref int dwWorkNumThE, ref int dwWorkNumThEFlag);

		/// <summary>
		/// Starts the all-records form of the embedded user-data read.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(72)]
		bool ReadAllUserDataEmbed(int dwMachineNumber);

		/// <summary>
		/// Has the same nineteen ref outputs, in the same order, as GetUserDataEmbed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(73)]
		bool GetAllUserDataEmbed(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwWorkDay, ref int dwLateCount, ref int dwLastCount, ref int dwWorkCount, ref int dwDoWorkCount, ref int dwWorkNumFrS, ref int dwWorkNumFrSFlag, ref int dwWorkNumFrE, ref int dwWorkNumFrEFlag, ref int dwWorkNumSeS, ref int dwWorkNumSeSFlag, ref int dwWorkNumSeE, ref int dwWorkNumSeEFlag, ref int dwWorkNumThS, ref int dwWorkNumThSFlag, ref int dwWorkNumThE, ref int dwWorkNumThEFlag);

		/// <summary>
		/// Returns two names as ref VARIANTs and five numbers as ref ints in one call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(74)]
		bool GetUserInfoEmbed(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszDeptName, [MarshalAs(UnmanagedType.Struct)] ref object lpszShiftName, ref int dwWorkNum, ref int dwLateCount, ref int dwLastCount, ref int dwWorkCount, ref int dwDoWorkCount);

		/// <summary>
		/// The two names are still passed by ref as VARIANTs, while the five numbers go in by
		/// value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(75)]
		bool SetUserInfoEmbed(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszDeptName, [MarshalAs(UnmanagedType.Struct)] ref object lpszShiftName, int dwWorkNum, int dwLateCount, int dwLastCount, int dwWorkCount, int dwDoWorkCount);

		/// <summary>
		/// Same parameter list as GetUserName, including DeviceKind first and the name as a ref
		/// VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(76)]
		bool GetUserNameEmbed(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszUserName);

		/// <summary>
		/// Same parameter list as SetUserName.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(77)]
		bool SetUserNameEmbed(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszUserName);

		/// <summary>
		/// Same parameter list as GetUserName.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(78)]
		bool GetUserLongName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszUserName);

		/// <summary>
		/// Same parameter list as SetUserName.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(79)]
		bool SetUserLongName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [MarshalAs(UnmanagedType.Struct)] ref object lpszUserName);

		/// <summary>
		/// Reads dwPassInfo through a single ref int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(80)]
		bool GetPassTime(int dwMachineNumber, ref int dwPassInfo);

		/// <summary>
		/// The setter also takes dwPassInfo by ref, so the caller must pass a variable, not a
		/// literal.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(81)]
		bool SetPassTime(int dwMachineNumber, ref int dwPassInfo);

		/// <summary>
		/// Reuses the parameter name dwPassInfo and the ref int shape of GetPassTime.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(82)]
		bool GetGroupTime(int dwMachineNumber, ref int dwPassInfo);

		/// <summary>
		/// Takes its input by ref like SetPassTime, so pass a variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(83)]
		bool SetGroupTime(int dwMachineNumber, ref int dwPassInfo);

		/// <summary>
		/// Same ref int shape as GetPassTime and GetGroupTime.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(84)]
		bool GetTimeZone(int dwMachineNumber, ref int dwPassInfo);

		/// <summary>
		/// Takes dwPassInfo by ref, as the other setters in this group do.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(85)]
		bool SetTimeZone(int dwMachineNumber, ref int dwPassInfo);

		/// <summary>
		/// Returns a zone, two dates split into year, month and day, and a control value, all
		/// through eight ref ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(86)]
		bool GetUserCtrl(int dwMachineNumber, int dwEnrollNumber, ref int dwZone, ref int dwStYear, ref int dwStMonth, ref int dwStDay, ref int dwEndYear, ref int dwEndMonth, ref int dwEndDay, ref int dwCtrl);

		/// <summary>
		/// Takes the same eight values as GetUserCtrl, in the same order, but by value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(87)]
		bool SetUserCtrl(int dwMachineNumber, int dwEnrollNumber, int dwZone, int dwStYear, int dwStMonth, int dwStDay, int dwEndYear, int dwEndMonth, int dwEndDay, int dwCtrl);

		/// <summary>
		/// Returns ten settings through ref ints in one call. The dwVrefyMode name is used as it
		/// stands.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(88)]
		bool GetDoorKey(int dwMachineNumber, ref int dwOpenDoorTime, ref int dwOpenAlarmTime, ref int dwForceOpenTime, ref int dwInputAlarm1, ref int dwInputAlarm2, ref int dwForceAlarmFlag, ref int dwForceAlarmAct, ref int dwVrefyMode, ref int dwUserPeriod, ref int dwWeigand);

		/// <summary>
		/// Takes the ten GetDoorKey values in the same order, passed by value, so a
		/// read-modify-write can reuse the same variables.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(89)]
		bool SetDoorKey(int dwMachineNumber, int dwOpenDoorTime, int dwOpenAlarmTime, int dwForceOpenTime, int dwInputAlarm1, int dwInputAlarm2, int dwForceAlarmFlag, int dwForceAlarmAct, int dwVrefyMode, int dwUserPeriod, int dwWeigand);

		/// <summary>
		/// Gives one entry with an event and a door status as well as the time and verify mode. No
		/// Read call with the LogWatch name comes before it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(90)]
		bool LogWatchGet(int dwMachineNumber, ref int dwEnrollNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwVerifyMode, ref int dwEvent, ref int dwDoorStatus);

		/// <summary>
		/// Starts the read whose records GetDrGeneralLogData returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(91)]
		bool ReadDrGeneralLogData(int dwMachineNumber);

		/// <summary>
		/// Has the same nine outputs as GetGeneralLogData with dwEvent added last, so code that
		/// reads both can share all but one variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(92)]
		bool GetDrGeneralLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwEvent);

		/// <summary>
		/// Starts the all-records form of the Dr general log read.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(93)]
		bool ReadDrAllGLogData(int dwMachineNumber);

		/// <summary>
		/// Has the same ten ref outputs as GetDrGeneralLogData, in the same order.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(94)]
		bool GetDrAllGLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwEvent);

		/// <summary>
		/// DispId -552 is the standard COM id for an about box, so this member keeps that fixed id
		/// instead of continuing the numbering.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(-552)]
		void AboutBox();
	}

	/// <summary>
	/// Coclass interface: it carries the default interface's GUID, and `new SB100PC()` creates
	/// SB100PCClass.
	/// </summary>
	[ComImport]
	[Guid("746FB421-B7D9-4EB8-9737-EEC7FFB74136")]
	[CoClass(typeof(SB100PCClass))]
	public interface SB100PC : _DSB100PC, _DSB100PCEvents_Event
	{
	}
}
