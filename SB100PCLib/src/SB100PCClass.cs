/*
 * Wraps a COM control class so that .NET code can create the component and call it to work with
 * attached machines, each picked by a machine number. The calls cover enroll records, user names,
 * periods and access settings, log records, door and bell settings, device time and connection
 * setup. No method has a managed body. Each is an InternalCall extern, so the runtime forwards the
 * call to the COM object and marshals each argument by its attributes. Results come back as a bool
 * or an int, or through ref parameters the component writes. Several reads come as a Read call
 * that takes only a machine number and a Get call that hands back one set of fields. The Get call
 * has no record index or cursor, so any position across repeated calls lives inside the COM
 * object.
 */
namespace SB100PCLib
{
    /// <summary>
    /// ComImport with the Guid makes `new SB100PCClass()` create the COM object registered under
    /// that class ID. ClassInterfaceType.None means no class interface is generated, so members are
    /// reached through the implemented interfaces. The ComSourceInterfaces string is a list ended
    /// by two nulls; it names the event interface whose events surface through
    /// _DSB100PCEvents_Event. The TypeLib flags mark the type as creatable and as a control. Every
    /// method below carries InternalCall with PreserveSig, plus a DispId that fixes its dispatch
    /// number.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("87733EE1-D095-442B-A200-6DE90C5C8318")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("SB100PCLib._DSB100PCEvents\0\0")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | global::System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    public class SB100PCClass : _DSB100PC, SB100PC, _DSB100PCEvents_Event
    {
        // Methods
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern bool GetEnrollData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwBackupNumber, ref int dwMachinePrivilege, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object dwEnrollData, ref int dwPassWord);

        /// <summary>
        /// Uses the same argument order as GetEnrollData, but privilege and password go in by
        /// value. The enroll data stays a ref VARIANT, so the caller's object variable may hold
        /// something else after the call. Read it again rather than assume it is unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern bool SetEnrollData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwBackupNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwMachinePrivilege, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object dwEnrollData, [global::System.Runtime.InteropServices.InAttribute()] int dwPassWord);

        /// <summary>
        /// Takes the same four identifying ints, in the same order, as the first four arguments of
        /// GetEnrollData and SetEnrollData, so a record is named the same way in all three. Every
        /// argument goes by value, and the bool is the only result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern bool DeleteEnrollData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwBackupNumber);

        /// <summary>
        /// Takes only the machine number and returns only a bool, so nothing it fetches can reach
        /// the caller through this call. Record fields come back through GetSuperLogData, the next
        /// dispatch number, called on the same object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern bool ReadSuperLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Fills twelve ref ints after the machine number: dwTMachineNumber, two enroll and machine
        /// number pairs, a manipulation value, a backup number, and a timestamp split into year,
        /// month, day, hour and minute, with no seconds. No argument selects a record, so which one
        /// arrives is decided inside the component.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern bool GetSuperLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute);

        /// <summary>
        /// Shaped like ReadSuperLogData: machine number in, bool out. Its partner,
        /// GetGeneralLogData, returns a different set of fields.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern bool ReadGeneralLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Fills nine ref ints: dwTMachineNumber, one enroll and machine number pair, a verify
        /// mode, and a year-to-minute timestamp. GetSuperLogData has two identity pairs plus
        /// manipulation and backup fields, so one handler cannot take both records with a single
        /// parameter list.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern bool GetGeneralLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute);

        /// <summary>
        /// Same shape as ReadSuperLogData, machine number in and bool out, with its own dispatch
        /// number 11. It pairs with GetAllSLogData on the next number.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern bool ReadAllSLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Its parameter list matches GetSuperLogData field for field and in the same order. A
        /// record handler written for one fits the other; only the dispatch number, 12 here against
        /// 8, decides which call runs.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern bool GetAllSLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute);

        /// <summary>
        /// Same shape as ReadGeneralLogData, under dispatch number 13. It pairs with GetAllGLogData
        /// on number 14.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern bool ReadAllGLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Its parameter list matches GetGeneralLogData exactly, nine ref ints in the same order,
        /// so the same record variables can be reused for both calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern bool GetAllGLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute);

        /// <summary>
        /// dwStatus is an input selector, and the answer comes back in the single ref int dwValue,
        /// so one entry point serves every status item. The valid selector numbers are defined by
        /// the component, not by anything declared here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual extern bool GetDeviceStatus([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwStatus, ref int dwValue);

        /// <summary>
        /// Same selector-plus-ref-value shape as GetDeviceStatus, with dwInfo as the selector. The
        /// two differ only by dispatch number (16 here, 15 there), so mixing them up still
        /// compiles.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        public virtual extern bool GetDeviceInfo([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwInfo, ref int dwValue);

        /// <summary>
        /// Write form of GetDeviceInfo: the selector is the same, but the value goes in by value.
        /// dwInfo and dwValue lack the [In] attribute that the machine number carries, which
        /// changes nothing, because a by-value int only ever travels inward.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern bool SetDeviceInfo([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, int dwInfo, int dwValue);

        /// <summary>
        /// bFlag is declared as an int, not a bool, so the caller passes a plain number and no
        /// bool-to-int conversion happens in marshalling.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern bool EnableDevice([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int bFlag);

        /// <summary>
        /// Names a user with the same four identifying ints as the enroll-data calls, then takes
        /// bFlag as a plain int, like EnableDevice.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern bool EnableUser([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwBackupNumber, [global::System.Runtime.InteropServices.InAttribute()] int bFlag);

        /// <summary>
        /// Takes only the machine number. No year, month or minute crosses the boundary, so
        /// whatever time the component applies is not supplied by the caller.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern bool SetDeviceTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// DispId 0x15 is 21, one above SetDeviceTime's 20. From here the attributes mix hex and
        /// decimal, but the numbers stay consecutive up to 0x5e (94). Six ref ints return the time
        /// to the minute plus a day-of-week value, with no seconds field.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x15)]
        public virtual extern bool GetDeviceTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwDayOfWeek);

        /// <summary>
        /// Takes no arguments at all. Unlike PowerOffDevice it cannot name a machine number, and
        /// the bool is its only result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x16)]
        public virtual extern bool PowerOnAllDevice();

        /// <summary>
        /// Counterpart of PowerOnAllDevice that does take a machine number, so it addresses one
        /// machine rather than none in particular.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x17)]
        public virtual extern bool PowerOffDevice([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Names a user with the usual four identifying ints, then takes the privilege by value.
        /// That is the same slot GetEnrollData fills through dwMachinePrivilege and SetEnrollData
        /// takes by value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x18)]
        public virtual extern bool ModifyPrivilege([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwBackupNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwMachinePrivilege);

        /// <summary>
        /// Machine number in, bool out. User entries come back through GetAllUserID on the next
        /// dispatch number.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x19)]
        public virtual extern bool ReadAllUserID([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Returns five ref ints: enroll number, machine number, backup number, privilege and an
        /// enable value. The first three match the identifying arguments of GetEnrollData,
        /// DeleteEnrollData and EnableUser, so they can be passed straight on to those calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x1a)]
        public virtual extern bool GetAllUserID([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnable);

        /// <summary>
        /// The serial number is a BSTR passed by reference. The caller must pass a string variable,
        /// and that variable receives whatever string the component leaves there when the call
        /// returns.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x1b)]
        public virtual extern bool GetSerialNumber([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszSerialNumber);

        /// <summary>
        /// Machine number in, bool out. No record or user is named, so the call can only act on the
        /// machine as a whole.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x1c)]
        public virtual extern bool ClearKeeperData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// This is the component's own method, reached through the COM object, not the Win32
        /// function of the same name. It takes no machine number, so the code written to
        /// dwErrorCode belongs to this object. It also returns a bool of its own, separate from
        /// that code.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x1d)]
        public virtual extern bool GetLastError(ref int dwErrorCode);

        /// <summary>
        /// The only method here that returns an int rather than a bool or void, so the answer is
        /// the return value and there is no separate success flag. DispId 30 is written in decimal
        /// between 0x1d (29) and 0x1f (31).
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(30)]
        public virtual extern int GetBackupNumber([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Same shape as GetSerialNumber: machine number in, and a ref BSTR that must be a string
        /// variable and is overwritten with the component's string.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x1f)]
        public virtual extern bool GetProductCode([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszProductCode);

        /// <summary>
        /// Takes no identifying numbers, unlike DeleteEnrollData. It cannot single out one record
        /// and acts only at the level of the machine number.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x20)]
        public virtual extern bool EmptyEnrollData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Machine number only, with the bool as the sole result. It shares no arguments with the
        /// general-log read calls, so nothing here limits it to a subset of records.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x21)]
        public virtual extern bool EmptyGeneralLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Same machine-number-only shape as EmptyGeneralLogData, under its own dispatch number 34.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x22)]
        public virtual extern bool EmptySuperLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// DeviceKind comes before the machine number here and in the other user-name calls, unlike
        /// the rest of the class. Arguments are matched by position, so swapping the first two ints
        /// compiles and runs but sends each value to the wrong slot. The name returns in a ref
        /// VARIANT, so check its runtime type before casting it to string.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x23)]
        public virtual extern bool GetUserName([global::System.Runtime.InteropServices.InAttribute()] int DeviceKind, [global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszUserName);

        /// <summary>
        /// Same parameter list as GetUserName. Because the name is `ref object`, C# requires a
        /// variable declared as object; a string variable cannot be passed directly and must first
        /// be stored in an object variable.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x24)]
        public virtual extern bool SetUserName([global::System.Runtime.InteropServices.InAttribute()] int DeviceKind, [global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszUserName);

        /// <summary>
        /// The name comes back as a ref VARIANT after the machine number. The result is an object
        /// whose runtime type is set by the component.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x25)]
        public virtual extern bool GetCompanyName([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object dwCompanyName);

        /// <summary>
        /// Has an extra int, vKind, between the machine number and the name, which GetCompanyName
        /// lacks. A value read back cannot be written without also choosing vKind, and the VARIANT
        /// is still passed by reference.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x26)]
        public virtual extern bool SetCompanyName([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, int vKind, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object dwCompanyName);

        /// <summary>
        /// Returns one ref int after the machine number. ReadDoorStatus at 0x41 has the same shape
        /// but is a separate dispatch entry.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x27)]
        public virtual extern bool GetDoorStatus([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwValue);

        /// <summary>
        /// By-value counterpart of GetDoorStatus. DispId 40 is written in decimal between 0x27 (39)
        /// and 0x29 (41).
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual extern bool SetDoorStatus([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwValue);

        /// <summary>
        /// Two ref ints come back: dwValue and dwBellInfo. The signature gives dwBellInfo the type
        /// of one int, and its layout is set by the component, not by anything declared here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x29)]
        public virtual extern bool GetBellTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwValue, ref int dwBellInfo);

        /// <summary>
        /// dwValue goes in by value, but dwBellInfo stays by reference even for writing. The caller
        /// must supply an int variable rather than a literal, and the component may change it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x2a)]
        public virtual extern bool SetBellTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, int dwValue, ref int dwBellInfo);

        /// <summary>
        /// Has no machine number. The address, port and password are passed on their own, and the
        /// address is a ref BSTR, so it must come from a string variable that may hold a different
        /// string afterwards.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x2b)]
        public virtual extern bool SetIPAddress([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszIPAddress, int dwPortNumber, int dwPassWord);

        /// <summary>
        /// Takes a machine number and returns a bool. CloseCommPort takes nothing and returns
        /// nothing, so opening and closing are not symmetric.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x2c)]
        public virtual extern bool OpenCommPort([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// No arguments and a void result, so nothing comes back to say whether closing took
        /// effect, and no machine number can be named.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x2d)]
        public virtual extern void CloseCommPort();

        /// <summary>
        /// All three ints go by value and the result is void. The call hands three numbers to the
        /// component and receives nothing back through its signature.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x2e)]
        public virtual extern void ConvertPassword(int dwSrcPSW, int dwDestPSW, int dwLength);

        /// <summary>
        /// Neither argument is a machine number. The bool result is the only output, since no
        /// parameter is by reference.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x2f)]
        public virtual extern bool IsAllow(int dwPrivilege, int dwWhich);

        /// <summary>
        /// Two ref ints return after the machine number: dwdeviceKind and dwDeviceVer. Both are
        /// plain ints, not strings.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x30)]
        public virtual extern bool GetModel([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwdeviceKind, ref int dwDeviceVer);

        /// <summary>
        /// Same signature as GetSerialNumber: machine number and a ref BSTR. It differs only in
        /// dispatch number (49 against 27), so the two can be swapped without any compile error.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x31)]
        public virtual extern bool GetBackUpSerialNumber([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszSerialNumber);

        /// <summary>
        /// DispId 50 is written in decimal between 0x31 (49) and 0x33 (51). Both arguments are
        /// by-value ints, and the bool is the only result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(50)]
        public virtual extern bool SetGBK([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwGBK);

        /// <summary>
        /// Takes a start date and an end date, each split into year, month and date ints, with no
        /// time of day. This wrapper passes the six ints straight through and performs no range or
        /// ordering checks of its own.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x33)]
        public virtual extern bool SetValidPeriod([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwStYear, [global::System.Runtime.InteropServices.InAttribute()] int dwStMonth, [global::System.Runtime.InteropServices.InAttribute()] int dwStDate, [global::System.Runtime.InteropServices.InAttribute()] int dwEndYear, [global::System.Runtime.InteropServices.InAttribute()] int dwEndMonth, [global::System.Runtime.InteropServices.InAttribute()] int dwEndDate);

        /// <summary>
        /// dwHolidayNum goes by value and dwHolidayInfo by reference as a single int. GetHoliday
        /// has no number argument, so the two are not exact mirrors.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x34)]
        public virtual extern bool SetHoliday([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, int dwHolidayNum, ref int dwHolidayInfo);

        /// <summary>
        /// Same shape as SetHoliday: a period number by value and a ref int of period data whose
        /// layout is set by the component.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x35)]
        public virtual extern bool SetPeriod([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, int dwPeriodNum, ref int dwPeriodInfo);

        /// <summary>
        /// Names the user by enroll number alone, without the machine-number and backup-number pair
        /// the enroll-data calls use, then takes four period values by value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x36)]
        public virtual extern bool SetUserPeriod([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwPeriod0, [global::System.Runtime.InteropServices.InAttribute()] int dwPeriod1, [global::System.Runtime.InteropServices.InAttribute()] int dwPeriod2, [global::System.Runtime.InteropServices.InAttribute()] int dwPeriod3);

        /// <summary>
        /// Mirrors SetValidPeriod in the same order: start year, month and date, then end year,
        /// month and date, all as ref ints.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x37)]
        public virtual extern bool GetValidPeriod([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwStYear, ref int dwStMonth, ref int dwStDate, ref int dwEndYear, ref int dwEndMonth, ref int dwEndDate);

        /// <summary>
        /// Mirrors SetUserPeriod: the same enroll-number key in by value, and the four period
        /// values out by reference in the same order.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x38)]
        public virtual extern bool GetUserPeriod([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, ref int dwPeriod0, ref int dwPeriod1, ref int dwPeriod2, ref int dwPeriod3);

        /// <summary>
        /// Uses the same key as SetUserPeriod and GetUserPeriod, machine number and enroll number,
        /// and takes nothing else.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x39)]
        public virtual extern bool UserPeriodDelete([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber);

        /// <summary>
        /// One by-value int after the machine number. The [In] attribute is absent on dwDelay,
        /// which makes no difference for a by-value int.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x3a)]
        public virtual extern bool SetDoorDelay([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, int dwDelay);

        /// <summary>
        /// Machine number and one by-value int, dwLockType. The bool is the only result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x3b)]
        public virtual extern bool SetLockType([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwLockType);

        /// <summary>
        /// DispId 60 is written in decimal between 0x3b (59) and 0x3d (61). It takes one by-value
        /// int, dwOverTime.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(60)]
        public virtual extern bool SetOpenDoorOverTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, int dwOverTime);

        /// <summary>
        /// Same single-int setter shape as SetOpenDoorOverTime, under dispatch number 61.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x3d)]
        public virtual extern bool SetIllegalTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, int dwIllegalTime);

        /// <summary>
        /// Takes only the machine number and one ref int. Unlike SetPeriod there is no
        /// period-number argument, so the call itself cannot ask for a particular period.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x3e)]
        public virtual extern bool GetPeriod([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwPeriodInfo);

        /// <summary>
        /// Like GetPeriod, it has no number argument, unlike SetHoliday. The single ref int is all
        /// the call exchanges besides the machine number.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x3f)]
        public virtual extern bool GetHoliday([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwHolidayInfo);

        /// <summary>
        /// Despite the Read prefix, this one returns data directly: the count arrives in dwCount.
        /// ReadGeneralLogData, by contrast, has no output parameter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x40)]
        public virtual extern bool ReadGeneralLogCount([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwCount);

        /// <summary>
        /// Same shape as GetDoorStatus, a machine number and one ref int. It is a separate entry at
        /// 0x41 (65), so the two names reach different dispatch numbers.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x41)]
        public virtual extern bool ReadDoorStatus([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwStatus);

        /// <summary>
        /// The file name travels as a ref VARIANT, not a BSTR, so it must be an object variable
        /// holding the name. The call also takes dwEMachineNumber after the machine number.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x42)]
        public virtual extern bool RegRestore([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszFileName);

        /// <summary>
        /// Same three-part signature as RegRestore: machine number, dwEMachineNumber and a ref
        /// VARIANT file name. Only the dispatch number differs, 67 here against 66.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x43)]
        public virtual extern bool RegBackup([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszFileName);

        /// <summary>
        /// Takes the same seven arguments in the same order as SetEnrollData, except that the
        /// enroll data is a ref int instead of a ref VARIANT. Callers pass an int variable, and its
        /// layout is set by the component.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x44)]
        public virtual extern bool SetEnrollDataCS([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwBackupNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwMachinePrivilege, ref int dwEnrollData, [global::System.Runtime.InteropServices.InAttribute()] int dwPassWord);

        /// <summary>
        /// Mirrors GetEnrollData, with the enroll data as a ref int rather than a VARIANT.
        /// Privilege, data and password all come back by reference.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x45)]
        public virtual extern bool GetEnrollDataCS([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnrollData, ref int dwPassWord);

        /// <summary>
        /// Machine number in, bool out, with dispatch number 70 written in decimal.
        /// GetUserDataEmbed returns the fields on the next number.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(70)]
        public virtual extern bool ReadUserDataEmbed([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Returns nineteen ref ints after the machine number: dwTMachineNumber, the enroll number,
        /// five counters, then three start and end pairs, each value followed by its own flag. That
        /// gives twelve values in the order FrS, FrSFlag, FrE, FrEFlag, Se and Th.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x47)]
        public virtual extern bool GetUserDataEmbed([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwWorkDay, ref int dwLateCount, ref int dwLastCount, ref int dwWorkCount, ref int dwDoWorkCount, ref int dwWorkNumFrS, ref int dwWorkNumFrSFlag, ref int dwWorkNumFrE, ref int dwWorkNumFrEFlag, ref int dwWorkNumSeS, ref int dwWorkNumSeSFlag, ref int dwWorkNumSeE, ref int dwWorkNumSeEFlag, ref int dwWorkNumThS, ref int dwWorkNumThSFlag, ref int dwWorkNumThE, ref int dwWorkNumThEFlag);

        /// <summary>
        /// Same machine-number-only shape as ReadUserDataEmbed, under dispatch number 72.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x48)]
        public virtual extern bool ReadAllUserDataEmbed([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Parameter list identical to GetUserDataEmbed, all nineteen ref ints in the same order.
        /// One set of variables serves both calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x49)]
        public virtual extern bool GetAllUserDataEmbed([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwWorkDay, ref int dwLateCount, ref int dwLastCount, ref int dwWorkCount, ref int dwDoWorkCount, ref int dwWorkNumFrS, ref int dwWorkNumFrSFlag, ref int dwWorkNumFrE, ref int dwWorkNumFrEFlag, ref int dwWorkNumSeS, ref int dwWorkNumSeSFlag, ref int dwWorkNumSeE, ref int dwWorkNumSeEFlag, ref int dwWorkNumThS, ref int dwWorkNumThSFlag, ref int dwWorkNumThE, ref int dwWorkNumThEFlag);

        /// <summary>
        /// Two ref VARIANTs, for department and shift names, come before five ref ints. The names
        /// are objects whose runtime type the component decides, and the ints return counts in the
        /// same order that SetUserInfoEmbed takes them.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x4a)]
        public virtual extern bool GetUserInfoEmbed([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszDeptName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszShiftName, ref int dwWorkNum, ref int dwLateCount, ref int dwLastCount, ref int dwWorkCount, ref int dwDoWorkCount);

        /// <summary>
        /// Mirrors GetUserInfoEmbed, but the five ints go by value. The two name VARIANTs stay by
        /// reference, so they still need object variables.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x4b)]
        public virtual extern bool SetUserInfoEmbed([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszDeptName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszShiftName, int dwWorkNum, int dwLateCount, int dwLastCount, int dwWorkCount, int dwDoWorkCount);

        /// <summary>
        /// Same parameter list as GetUserName, with DeviceKind first, at dispatch number 76 rather
        /// than 35.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x4c)]
        public virtual extern bool GetUserNameEmbed([global::System.Runtime.InteropServices.InAttribute()] int DeviceKind, [global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszUserName);

        /// <summary>
        /// Same parameter list as SetUserName, under dispatch number 77. The name still needs an
        /// object variable because of `ref object`.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x4d)]
        public virtual extern bool SetUserNameEmbed([global::System.Runtime.InteropServices.InAttribute()] int DeviceKind, [global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszUserName);

        /// <summary>
        /// Same signature again as GetUserName and GetUserNameEmbed. Only the dispatch number, 78,
        /// sets it apart.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x4e)]
        public virtual extern bool GetUserLongName([global::System.Runtime.InteropServices.InAttribute()] int DeviceKind, [global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszUserName);

        /// <summary>
        /// Same signature as SetUserName, at dispatch number 79. The VARIANT is by reference, so
        /// the name variable may change after the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x4f)]
        public virtual extern bool SetUserLongName([global::System.Runtime.InteropServices.InAttribute()] int DeviceKind, [global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEMachineNumber, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszUserName);

        /// <summary>
        /// DispId 80 is written in decimal. It takes the machine number and one ref int named
        /// dwPassInfo, whose layout is set by the component.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(80)]
        public virtual extern bool GetPassTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwPassInfo);

        /// <summary>
        /// Same signature as GetPassTime, including ref for the data being written, so even the
        /// setter needs an int variable rather than a literal.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x51)]
        public virtual extern bool SetPassTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwPassInfo);

        /// <summary>
        /// Shares the machine number plus ref int dwPassInfo signature with the pass-time calls.
        /// All six calls from 80 to 85 differ only by dispatch number.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x52)]
        public virtual extern bool GetGroupTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwPassInfo);

        /// <summary>
        /// Setter form of GetGroupTime with an identical signature, at dispatch number 83.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x53)]
        public virtual extern bool SetGroupTime([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwPassInfo);

        /// <summary>
        /// Also takes a ref int called dwPassInfo, the same parameter name as the pass and group
        /// calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x54)]
        public virtual extern bool GetTimeZone([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwPassInfo);

        /// <summary>
        /// Identical signature to GetTimeZone, at dispatch number 85. The int is by reference here
        /// too.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x55)]
        public virtual extern bool SetTimeZone([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwPassInfo);

        /// <summary>
        /// Keyed by machine number and enroll number, it returns eight ref ints: a zone, start
        /// year, month and day, end year, month and day, and a control value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x56)]
        public virtual extern bool GetUserCtrl([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, ref int dwZone, ref int dwStYear, ref int dwStMonth, ref int dwStDay, ref int dwEndYear, ref int dwEndMonth, ref int dwEndDay, ref int dwCtrl);

        /// <summary>
        /// Mirrors GetUserCtrl in the same order, with every value passed in by value. Values read
        /// from GetUserCtrl can be written back in argument order.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x57)]
        public virtual extern bool SetUserCtrl([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwEnrollNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwZone, [global::System.Runtime.InteropServices.InAttribute()] int dwStYear, [global::System.Runtime.InteropServices.InAttribute()] int dwStMonth, [global::System.Runtime.InteropServices.InAttribute()] int dwStDay, [global::System.Runtime.InteropServices.InAttribute()] int dwEndYear, [global::System.Runtime.InteropServices.InAttribute()] int dwEndMonth, [global::System.Runtime.InteropServices.InAttribute()] int dwEndDay, [global::System.Runtime.InteropServices.InAttribute()] int dwCtrl);

        /// <summary>
        /// Returns ten ref ints of door settings after the machine number. SetDoorKey takes the
        /// same ten in the same order.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x58)]
        public virtual extern bool GetDoorKey([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwOpenDoorTime, ref int dwOpenAlarmTime, ref int dwForceOpenTime, ref int dwInputAlarm1, ref int dwInputAlarm2, ref int dwForceAlarmFlag, ref int dwForceAlarmAct, ref int dwVrefyMode, ref int dwUserPeriod, ref int dwWeigand);

        /// <summary>
        /// By-value mirror of GetDoorKey. Passing the ten variables GetDoorKey filled, in order,
        /// writes the same settings back.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x59)]
        public virtual extern bool SetDoorKey([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, [global::System.Runtime.InteropServices.InAttribute()] int dwOpenDoorTime, [global::System.Runtime.InteropServices.InAttribute()] int dwOpenAlarmTime, [global::System.Runtime.InteropServices.InAttribute()] int dwForceOpenTime, [global::System.Runtime.InteropServices.InAttribute()] int dwInputAlarm1, [global::System.Runtime.InteropServices.InAttribute()] int dwInputAlarm2, [global::System.Runtime.InteropServices.InAttribute()] int dwForceAlarmFlag, [global::System.Runtime.InteropServices.InAttribute()] int dwForceAlarmAct, [global::System.Runtime.InteropServices.InAttribute()] int dwVrefyMode, [global::System.Runtime.InteropServices.InAttribute()] int dwUserPeriod, [global::System.Runtime.InteropServices.InAttribute()] int dwWeigand);

        /// <summary>
        /// The only call here whose timestamp includes seconds. It returns ten ref ints: enroll
        /// number, year to second, verify mode, event and door status. It carries no
        /// dwTMachineNumber or dwEMachineNumber, and no Read call with the same stem pairs with it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(90)]
        public virtual extern bool LogWatchGet([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwEnrollNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwVerifyMode, ref int dwEvent, ref int dwDoorStatus);

        /// <summary>
        /// Machine number in, bool out, under dispatch number 91. It pairs with
        /// GetDrGeneralLogData.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x5b)]
        public virtual extern bool ReadDrGeneralLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Same nine ref ints as GetGeneralLogData in the same order, plus a trailing dwEvent. Code
        /// built for the shorter list needs one more variable here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x5c)]
        public virtual extern bool GetDrGeneralLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwEvent);

        /// <summary>
        /// Machine number only, under dispatch number 93. Records come back through
        /// GetDrAllGLogData.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x5d)]
        public virtual extern bool ReadDrAllGLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber);

        /// <summary>
        /// Parameter list identical to GetDrGeneralLogData: ten ref ints ending in dwEvent. One
        /// handler fits both.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x5e)]
        public virtual extern bool GetDrAllGLogData([global::System.Runtime.InteropServices.InAttribute()] int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwEvent);

        /// <summary>
        /// DispId -552 is the standard dispatch ID for an ActiveX control's About box. The call
        /// takes no arguments and returns nothing.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [global::System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
    }
}
