/*
 * Wraps a native COM object so managed code can call it. Every member here is extern with
 * InternalCall and has no managed body. The runtime's COM interop passes each property access and
 * method call to the object registered under the class GUID, then returns whatever that object
 * reports. Constructing the class asks the runtime to create that COM object. The state the
 * members share, such as CommPort, Baudrate and ReadMark, lives inside the native object and not
 * in managed fields. Many methods take a dwMachineNumber, return a bool and hand results back
 * through ref parameters. Strings cross as BSTRs and loosely typed values as VARIANTs. The
 * numbered members carry DispIds 1 to 87, the _EXT members carry none, and AboutBox uses the
 * standard ActiveX about-box id.
 */
namespace SBXPCLib {
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("2894E36D-6941-48E0-ABF9-0D38241884FB"), System.Runtime.InteropServices.ComSourceInterfaces("SBXPCLib._DSBXPCEvents\0\0"), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    public class SBXPCClass : SBXPCLib._DSBXPC, SBXPCLib.SBXPC, SBXPCLib._DSBXPCEvents_Event {
        
        // Properties:
        
        [System.Runtime.InteropServices.DispId(1)]
        public virtual extern int CommPort {
            // The getter has no backing field, so each read crosses into the native object and
            // reflects whatever it holds at that moment, including changes made by its own
            // methods.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setting CommPort stores the value in the COM object. ConnectSerial also takes its
            // own dwCommPort argument, so the port can reach the object either through this
            // property or as a call argument.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// Baudrate is an int held by the native object, like CommPort. ConnectSerial takes
        /// dwBaudRate directly, so the property and that argument are separate routes for the same
        /// kind of value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        public virtual extern int Baudrate {
            // PreserveSig keeps the declared int as the value the caller receives, with no
            // signature rewriting by the interop layer.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Writes go straight to the COM object with no range check on the managed side, so any
            // int reaches the native code unchanged.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// ReadMark is a bool flag stored by the COM object. By default, COM interop marshals a
        /// managed bool to and from VARIANT_BOOL on each access.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        public virtual extern bool ReadMark {
            // Each read crosses into the native object rather than returning a cached managed
            // copy.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the managed bool through the same VARIANT_BOOL conversion as the
            // getter.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        // Methods:
        
        [System.Runtime.InteropServices.DispId(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetMachineType([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszMachineType);
        
        /// <summary>
        /// DotNET takes no arguments and returns nothing. Any effect stays inside the native
        /// object, and the caller gets no success flag to check.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DotNET();
        
        /// <summary>
        /// dwEnrollData is a ref object marshaled as a VARIANT, so the native side can return any
        /// automation type there. The caller must inspect the returned object's runtime type before
        /// using it. Privilege and password come back through their ref ints.
        /// </summary>
        [System.Runtime.InteropServices.DispId(6)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, ref int dwMachinePrivilege, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object dwEnrollData, ref int dwPassWord);
        
        /// <summary>
        /// Compared with GetEnrollData, this drops dwEMachineNumber and takes dwEnrollData as one
        /// ref int instead of a VARIANT. Only a single int's worth of enroll data can come back
        /// through that parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetEnrollData1(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnrollData, ref int dwPassWord);
        
        /// <summary>
        /// This mirrors GetEnrollData: privilege and password go in by value. dwEnrollData is still
        /// passed by ref as a VARIANT, so the native side may also overwrite the caller's object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object dwEnrollData, int dwPassWord);
        
        /// <summary>
        /// This is the int-only counterpart of SetEnrollData, without dwEMachineNumber.
        /// dwEnrollData is passed by reference, so the caller's variable may change during the
        /// call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(9)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetEnrollData1(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, int dwMachinePrivilege, ref int dwEnrollData, int dwPassWord);
        
        /// <summary>
        /// The record is identified by the same four values GetEnrollData takes: machine number,
        /// enroll number, dwEMachineNumber and backup number. The only result is the bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool DeleteEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber);
        
        /// <summary>
        /// Takes only a machine number and returns only a bool. No log fields come back from this
        /// call; they are exposed only through GetSuperLogData's ref parameters.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ReadSuperLogData(int dwMachineNumber);
        
        /// <summary>
        /// No argument picks which entry is returned, so any position among entries must be kept by
        /// the native object. Thirteen ref ints come back, ending with a timestamp split into year,
        /// month, day, hour, minute and second. The bool is the only status.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetSuperLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond);
        
        /// <summary>
        /// Has the same shape as ReadSuperLogData: a machine number in and a bool out. The
        /// general-log fields are exposed only by GetGeneralLogData.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ReadGeneralLogData(int dwMachineNumber);
        
        /// <summary>
        /// Ten ref ints come back, with no argument that selects an entry. The timestamp arrives as
        /// separate ints. Building a DateTime from them throws ArgumentOutOfRangeException if a
        /// part is out of range, for example month 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetGeneralLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond);
        
        /// <summary>
        /// The signature is identical to ReadSuperLogData. At this level the two differ only in
        /// name and DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(15)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ReadAllSLogData(int dwMachineNumber);
        
        /// <summary>
        /// Returns the same thirteen ref ints as GetSuperLogData in the same order, so code reading
        /// either can fill one shared record shape.
        /// </summary>
        [System.Runtime.InteropServices.DispId(16)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetAllSLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond);
        
        /// <summary>
        /// The signature is identical to ReadGeneralLogData; only the name and DispId differ here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(17)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ReadAllGLogData(int dwMachineNumber);
        
        /// <summary>
        /// Uses the same ten-field layout as GetGeneralLogData, so the same parsing and DateTime
        /// range checks apply to its output.
        /// </summary>
        [System.Runtime.InteropServices.DispId(18)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetAllGLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond);
        
        /// <summary>
        /// dwStatus chooses what is queried, and the single answer comes back in the ref int
        /// dwValue. This class defines no valid dwStatus codes; whatever codes the native object
        /// accepts are not listed here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(19)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue);
        
        /// <summary>
        /// This is the read half of a pair with SetDeviceInfo. Both key on dwInfo, so a value read
        /// under one code can be written back under that same code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(20)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceInfo(int dwMachineNumber, int dwInfo, ref int dwValue);
        
        /// <summary>
        /// dwValue is taken by value here, unlike SetDeviceLongInfo, which passes it by ref and so
        /// may also write it back.
        /// </summary>
        [System.Runtime.InteropServices.DispId(21)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDeviceInfo(int dwMachineNumber, int dwInfo, int dwValue);
        
        /// <summary>
        /// bFlag is declared as int, not bool. It crosses as a plain 32-bit integer with no
        /// VARIANT_BOOL conversion, and the native object alone interprets it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(22)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EnableDevice(int dwMachineNumber, int bFlag);
        
        /// <summary>
        /// The user is keyed by the same four values as DeleteEnrollData. bFlag is again a raw int
        /// rather than a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EnableUser(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int bFlag);
        
        /// <summary>
        /// The clock comes back as seven ref ints, including dwDayOfWeek. Neither SetDeviceTime nor
        /// SetDeviceTime1 accepts a day of week.
        /// </summary>
        [System.Runtime.InteropServices.DispId(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceTime(int dwMachineNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwDayOfWeek);
        
        /// <summary>
        /// Takes only a machine number, so the time it writes is not supplied by the caller.
        /// SetDeviceTime1 is the member that takes explicit fields.
        /// </summary>
        [System.Runtime.InteropServices.DispId(25)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDeviceTime(int dwMachineNumber);
        
        /// <summary>
        /// Takes no machine number, unlike PowerOffDevice, so it cannot name a single machine.
        /// </summary>
        [System.Runtime.InteropServices.DispId(26)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool PowerOnAllDevice();
        
        /// <summary>
        /// Takes one machine number and returns a bool. There is no single-machine power-on
        /// counterpart among the numbered members.
        /// </summary>
        [System.Runtime.InteropServices.DispId(27)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool PowerOffDevice(int dwMachineNumber);
        
        /// <summary>
        /// Changes dwMachinePrivilege for the record keyed by the same four values as
        /// DeleteEnrollData. GetAllUserID reports that field through its own dwMachinePrivilege
        /// ref.
        /// </summary>
        [System.Runtime.InteropServices.DispId(28)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ModifyPrivilege(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege);
        
        /// <summary>
        /// Takes a machine number and returns a bool. The user fields come back only through
        /// GetAllUserID.
        /// </summary>
        [System.Runtime.InteropServices.DispId(29)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ReadAllUserID(int dwMachineNumber);
        
        /// <summary>
        /// Five ref ints come back, with no argument that selects a user, so any position among
        /// users is held by the native object. dwEnable is an int, not a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(30)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetAllUserID(int dwMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnable);
        
        /// <summary>
        /// A ref string marshaled as BSTR carries the caller's string in, and the native side may
        /// replace it. The serial number is read from the same variable after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(31)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetSerialNumber(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszSerialNumber);
        
        /// <summary>
        /// The int is returned directly instead of a bool plus a ref, so the signature gives no
        /// separate success flag to tell failure from a real value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(32)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetBackupNumber(int dwMachineNumber);
        
        /// <summary>
        /// Uses the same ref BSTR pattern as GetSerialNumber: the product code replaces the
        /// caller's string in place.
        /// </summary>
        [System.Runtime.InteropServices.DispId(33)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetProductCode(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszProductCode);
        
        /// <summary>
        /// Like the Empty* calls below, takes only a machine number and returns only a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(34)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ClearKeeperData(int dwMachineNumber);
        
        /// <summary>
        /// Takes only a machine number. EmptyData_EXT covers a similar role but uses a dwDataKind
        /// selector.
        /// </summary>
        [System.Runtime.InteropServices.DispId(35)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EmptyEnrollData(int dwMachineNumber);
        
        /// <summary>
        /// Takes only a machine number; no filter or range is passed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(36)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EmptyGeneralLogData(int dwMachineNumber);
        
        /// <summary>
        /// Takes only a machine number, matching EmptyGeneralLogData in shape.
        /// </summary>
        [System.Runtime.InteropServices.DispId(37)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EmptySuperLogData(int dwMachineNumber);
        
        /// <summary>
        /// Takes DeviceKind and returns the name through a VARIANT, so the caller must check the
        /// returned object's type before treating it as a string. GetUserName1 drops DeviceKind and
        /// dwEMachineNumber and returns a BSTR instead.
        /// </summary>
        [System.Runtime.InteropServices.DispId(38)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszUserName);
        
        /// <summary>
        /// Keyed only by machine and enroll number. The name replaces the caller's BSTR in place.
        /// </summary>
        [System.Runtime.InteropServices.DispId(39)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetUserName1(int dwMachineNumber, int dwEnrollNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszUserName);
        
        /// <summary>
        /// The name is passed by ref as a VARIANT even though it is an input, so the native side
        /// may also change the caller's object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(40)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetUserName(int DeviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object lpszUserName);
        
        /// <summary>
        /// This is the BSTR counterpart of SetUserName, without DeviceKind and dwEMachineNumber.
        /// The string is ref, so the caller's variable may be rewritten.
        /// </summary>
        [System.Runtime.InteropServices.DispId(41)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetUserName1(int dwMachineNumber, int dwEnrollNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszUserName);
        
        /// <summary>
        /// Returns the company name through a VARIANT despite the dw prefix on the parameter. The
        /// caller must check the object's type.
        /// </summary>
        [System.Runtime.InteropServices.DispId(42)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetCompanyName(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object dwCompanyName);
        
        /// <summary>
        /// This is the BSTR counterpart of GetCompanyName; the text replaces the caller's string in
        /// place.
        /// </summary>
        [System.Runtime.InteropServices.DispId(43)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetCompanyName1(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string dwCompanyName);
        
        /// <summary>
        /// vKind has no counterpart in GetCompanyName. The value is passed by ref as a VARIANT even
        /// though it is written to the device.
        /// </summary>
        [System.Runtime.InteropServices.DispId(44)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetCompanyName(int dwMachineNumber, int vKind, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object dwCompanyName);
        
        /// <summary>
        /// Takes the same vKind as SetCompanyName but carries the name as a ref BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(45)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetCompanyName1(int dwMachineNumber, int vKind, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string dwCompanyName);
        
        /// <summary>
        /// The single status int comes back by ref; the bool reports the call result.
        /// </summary>
        [System.Runtime.InteropServices.DispId(46)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDoorStatus(int dwMachineNumber, ref int dwValue);
        
        /// <summary>
        /// dwValue goes in by value. This class defines no valid door status codes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(47)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDoorStatus(int dwMachineNumber, int dwValue);
        
        /// <summary>
        /// dwValue and dwBellInfo both come back by ref. SetBellTime takes dwValue by value but
        /// still passes dwBellInfo by ref, so a pair read here can be passed straight back.
        /// </summary>
        [System.Runtime.InteropServices.DispId(48)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetBellTime(int dwMachineNumber, ref int dwValue, ref int dwBellInfo);
        
        /// <summary>
        /// dwBellInfo is a ref int, so interop passes the address of one int. The signature carries
        /// no length, so it describes only that single int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(49)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetBellTime(int dwMachineNumber, int dwValue, ref int dwBellInfo);
        
        /// <summary>
        /// Port and baud rate are passed as arguments here rather than read from the CommPort and
        /// Baudrate properties.
        /// </summary>
        [System.Runtime.InteropServices.DispId(50)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ConnectSerial(int dwMachineNumber, int dwCommPort, int dwBaudRate);
        
        /// <summary>
        /// lpszIPAddress is a ref BSTR although it is an input, so the caller's string variable may
        /// be replaced by the call. dwPassWord crosses as a plain int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(51)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ConnectTcpip(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszIPAddress, int dwPortNumber, int dwPassWord);
        
        /// <summary>
        /// Takes no machine number and returns nothing. It acts only on state inside the native
        /// object, and a failure cannot be seen from the result.
        /// </summary>
        [System.Runtime.InteropServices.DispId(52)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Disconnect();
        
        /// <summary>
        /// Takes the same address, port and password arguments as ConnectTcpip but no machine
        /// number. The address is again passed by ref.
        /// </summary>
        [System.Runtime.InteropServices.DispId(53)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetIPAddress([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszIPAddress, int dwPortNumber, int dwPassWord);
        
        /// <summary>
        /// Takes only a machine number. No port or speed is passed here, so any it uses must
        /// already be set in the native object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(54)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool OpenCommPort(int dwMachineNumber);
        
        /// <summary>
        /// Returns nothing, so the caller cannot tell from the result whether a port was open.
        /// </summary>
        [System.Runtime.InteropServices.DispId(55)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void CloseCommPort();
        
        /// <summary>
        /// The code comes back through a ref int, and a bool is returned as well. GetLastError_EXT
        /// returns the code directly. This queries the COM object, not Marshal.GetLastWin32Error.
        /// </summary>
        [System.Runtime.InteropServices.DispId(56)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetLastError(ref int dwErrorCode);
        
        /// <summary>
        /// One ref BSTR serves as both input and output. A string built with the XML_Add* members
        /// can be passed here, and the same variable read afterwards with the XML_Parse* members,
        /// since they all take lpszXML in this ref string form.
        /// </summary>
        [System.Runtime.InteropServices.DispId(57)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GeneralOperationXML([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszReqNResXML);
        
        /// <summary>
        /// Has the same shape as GetDeviceInfo, keyed by dwInfo, with the answer in one ref int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(58)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue);
        
        /// <summary>
        /// dwValue is passed by ref even on this setter, unlike SetDeviceInfo, so the caller's
        /// variable may change after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(59)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue);
        
        /// <summary>
        /// The record is keyed by machine, enroll and backup number, without the dwEMachineNumber
        /// used by the other per-user calls.
        /// </summary>
        [System.Runtime.InteropServices.DispId(60)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ModifyDuressFP(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, int dwDuressSetting);
        
        /// <summary>
        /// lpszProduct goes in by value as a BSTR, and lpszIPBuf comes back by ref with the address
        /// text.
        /// </summary>
        [System.Runtime.InteropServices.DispId(61)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetMachineIP([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszProduct, int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszIPBuf);
        
        /// <summary>
        /// dwDepartOrDaigong is passed through as an int. The name comes back in the ref string
        /// lpszUserName, despite the parameter's name.
        /// </summary>
        [System.Runtime.InteropServices.DispId(62)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDepartName(int dwMachineNumber, int dwDepartNumber, int dwDepartOrDaigong, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszUserName);
        
        /// <summary>
        /// The name goes in through a ref BSTR, so the caller's string may be rewritten even though
        /// it is an input.
        /// </summary>
        [System.Runtime.InteropServices.DispId(63)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDepartName(int dwMachineNumber, int dwDepartNumber, int dwDepartOrDaigong, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszUserName);
        
        /// <summary>
        /// Takes dwCommType and two generic int parameters, with no machine number. The class names
        /// _DSBXPCEvents as its event source, and its C# events come from the _DSBXPCEvents_Event
        /// interface it implements.
        /// </summary>
        [System.Runtime.InteropServices.DispId(64)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool StartEventCapture(int dwCommType, int dwParam1, int dwParam2);
        
        /// <summary>
        /// No arguments and no result, so the caller cannot tell whether capture was active.
        /// </summary>
        [System.Runtime.InteropServices.DispId(65)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void StopEventCapture();
        
        /// <summary>
        /// Returns the int directly. The signature offers no separate flag to tell a missing tag
        /// from a tag holding the returned value. lpszXML is ref even though it is read.
        /// </summary>
        [System.Runtime.InteropServices.DispId(66)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int XML_ParseInt([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname);
        
        /// <summary>
        /// Despite the name, the return is a managed int, which is 32 bits, not a C# long.
        /// </summary>
        [System.Runtime.InteropServices.DispId(67)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int XML_ParseLong([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname);
        
        /// <summary>
        /// The bool crosses as VARIANT_BOOL. From the signature alone, a false result cannot be
        /// told apart from an absent tag.
        /// </summary>
        [System.Runtime.InteropServices.DispId(68)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBoolean([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname);
        
        /// <summary>
        /// Unlike the int parsers, this returns a bool and puts the text in lpszValue, so success
        /// and value are reported separately.
        /// </summary>
        [System.Runtime.InteropServices.DispId(69)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszValue);
        
        /// <summary>
        /// pData is a ref byte and dwLen a separate int. Only the address of one byte and that
        /// count cross the boundary; no managed array length travels with them.
        /// </summary>
        [System.Runtime.InteropServices.DispId(70)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBinaryByte([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref byte pData, int dwLen);
        
        /// <summary>
        /// Has the same shape as XML_ParseBinaryByte, but pData is a ref ushort, a 2-byte unsigned
        /// value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(71)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBinaryWord([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref ushort pData, int dwLen);
        
        /// <summary>
        /// Has the same shape as XML_ParseBinaryByte, but pData is a ref int, 4 bytes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(72)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBinaryLong([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref int pData, int dwLen);
        
        /// <summary>
        /// lpszTagname is marshaled as LPWStr, a null-terminated UTF-16 pointer, not a BSTR as in
        /// the other XML members. The text comes back in the ref BSTR pData, with dwLen passed
        /// alongside.
        /// </summary>
        [System.Runtime.InteropServices.DispId(73)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBinaryUnicode([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string lpszTagname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string pData, int dwLen);
        
        /// <summary>
        /// lpszXML is passed by ref, so the string after the call can differ from the one passed
        /// in. A later call must be given that returned value to see the change.
        /// </summary>
        [System.Runtime.InteropServices.DispId(74)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddInt([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, int nValue);
        
        /// <summary>
        /// Like XML_ParseLong, dwValue is a 32-bit managed int despite the name.
        /// </summary>
        [System.Runtime.InteropServices.DispId(75)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddLong([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, int dwValue);
        
        /// <summary>
        /// bValue crosses as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(76)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBoolean([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, bool bValue);
        
        /// <summary>
        /// All three strings cross as BSTRs; only lpszXML is by ref and can come back changed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(77)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszValue);
        
        /// <summary>
        /// dwData is a ref byte plus a separate dwLen. No managed array length is passed, so dwLen
        /// alone tells the native side the extent.
        /// </summary>
        [System.Runtime.InteropServices.DispId(78)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryByte([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref byte dwData, int dwLen);
        
        /// <summary>
        /// Uses the same ref-plus-length pattern as XML_AddBinaryByte, with 2-byte ushort elements.
        /// </summary>
        [System.Runtime.InteropServices.DispId(79)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryWord([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref ushort dwData, int dwLen);
        
        /// <summary>
        /// Uses the same ref-plus-length pattern, with 4-byte int elements.
        /// </summary>
        [System.Runtime.InteropServices.DispId(80)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryLong([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref int dwData, int dwLen);
        
        /// <summary>
        /// There is no dwLen parameter here. A BSTR carries its own length prefix, so lpszData's
        /// length travels with the string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(81)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryUnicode([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszData);
        
        /// <summary>
        /// Takes lpszMessage in place of a tag name, plus width, height and a font descriptor
        /// string by value. Only lpszXML is by ref.
        /// </summary>
        [System.Runtime.InteropServices.DispId(82)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryGlyph([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszMessage, int width, int height, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszFontDescriptor);
        
        /// <summary>
        /// There are two result channels: the int return value and the ref int pnError. Both
        /// machine ID and server address strings are passed by ref.
        /// </summary>
        [System.Runtime.InteropServices.DispId(83)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int ConnectP2p([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszMachineID, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszServerIPAddress, int dwServerPortNumber, int dwPassWord, ref int pnError);
        
        /// <summary>
        /// Six date parts come back by ref as a start and an end (year, month, day each). The bool
        /// and pnError report status separately.
        /// </summary>
        [System.Runtime.InteropServices.DispId(84)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool PrepareP2p([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszMachineID, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszServerIPAddress, int dwServerPortNumber, ref int dwYearStart, ref int dwMonthStart, ref int dwDayStart, ref int dwYearEnd, ref int dwMonthEnd, ref int dwDayEnd, ref int pnError);
        
        /// <summary>
        /// This is the only XML_ member that takes a machine number. lpszName is passed by ref, as
        /// is lpszXML.
        /// </summary>
        [System.Runtime.InteropServices.DispId(85)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryNameGlyph(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszName);
        
        /// <summary>
        /// The signature is identical to XML_ParseBinaryUnicode, including the LPWStr tag name and
        /// the ref BSTR output.
        /// </summary>
        [System.Runtime.InteropServices.DispId(86)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseMultiUnicode([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string lpszTagname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string pData, int dwLen);
        
        /// <summary>
        /// Takes six explicit time fields and no day of week, unlike the seven fields GetDeviceTime
        /// returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(87)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDeviceTime1(int dwMachineNumber, int dwYear, int dwMonth, int dwDay, int dwHour, int dwMinute, int dwSecond);
        
        // The _EXT members' DispIds are not known, so none is given here.
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool Open_EXT(int dwMachineNumber, int dwCommMode, int dwPassWord, int lParam1, int lParam2);
        
        /// <summary>
        /// Takes no arguments and returns nothing. It is the parameterless partner of Open_EXT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Close_EXT();
        
        /// <summary>
        /// Returns an int rather than a bool. Apart from Open_EXT, it is the only _EXT member that
        /// takes a machine number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SearchSerialBaudrate_EXT(int dwPortNumber, int dwMachineNumber, int dwPassWord);
        
        /// <summary>
        /// Returns an int instead of ReadAllUserID's bool and takes no machine number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int ReadAllUserID_EXT();
        
        /// <summary>
        /// pAllIDInfo is a single ref int with no length, and the int return is the only other
        /// result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetAllUserID_EXT(ref int pAllIDInfo);
        
        /// <summary>
        /// Keyed by dwUserID and dwInfo, with the value in one ref int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetUserInfo_EXT(int dwUserID, int dwInfo, ref int pData);
        
        /// <summary>
        /// pData is passed by ref even on this setter, so the caller's int may be rewritten.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetUserInfo_EXT(int dwUserID, int dwInfo, ref int pData);
        
        /// <summary>
        /// dwLogType selects the log. dwCount and dwReadPos both come back by ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetLogCount_EXT(int dwLogType, ref int dwCount, ref int dwReadPos);
        
        /// <summary>
        /// Unlike GetSuperLogData, the caller passes dwStartPos and dwCount explicitly. Results
        /// come back through one ref int plus the int return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetSuperLog_EXT(int dwStartPos, int dwCount, int dwMarkReadPos, ref int pData);
        
        /// <summary>
        /// Has the same explicit start-and-count shape as GetSuperLog_EXT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetGeneralLog_EXT(int dwStartPos, int dwCount, int dwMarkReadPos, ref int pData);
        
        /// <summary>
        /// Like GetDeviceStatus but with no machine number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceStatus_EXT(int dwStatus, ref int pData);
        
        /// <summary>
        /// Like GetDeviceInfo but with no machine number; the value comes back in one ref int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceInfo_EXT(int dwInfo, ref int pData);
        
        /// <summary>
        /// pData is passed by ref here, unlike SetDeviceInfo's by-value dwValue.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDeviceInfo_EXT(int dwInfo, ref int pData);
        
        /// <summary>
        /// Takes an explicit start position and count. The list comes back through one ref int and
        /// the int return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetPhotoList_EXT(int dwStartPos, int dwCount, ref int pData);
        
        /// <summary>
        /// pfilename goes in by value as a BSTR. nSize is passed alongside the ref int pData, and
        /// the int is returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetDataFile_EXT(int dwfiletype, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pfilename, ref int pData, int nSize);
        
        /// <summary>
        /// Has the same arguments as GetDataFile_EXT but returns a bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDataFile_EXT(int dwfiletype, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pfilename, ref int pData, int nSize);
        
        /// <summary>
        /// bEnable is an int, so no VARIANT_BOOL conversion applies.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EnableDevice_EXT(int bEnable);
        
        /// <summary>
        /// dwPowerAction selects the action. This class defines no values for it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool PowerControl_EXT(int dwPowerAction);
        
        /// <summary>
        /// One call with a dwDataKind selector, where the numbered members use separate Empty*
        /// methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EmptyData_EXT(int dwDataKind);
        
        /// <summary>
        /// The firmware image is described by a ref int plus nSize. Only that address and count
        /// reach the native side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool UpgradeFirmware_EXT(ref int pData, int nSize);
        
        /// <summary>
        /// Returns the code directly, with no bool, unlike GetLastError.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetLastError_EXT();
        
        /// <summary>
        /// srcIP is declared as an int, not a string, unlike the BSTR addresses elsewhere.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool StartEventCapture_EXT(int srcIP);
        
        /// <summary>
        /// Returns nothing, so there is no result to check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void StopEventCapture_EXT();
        
        /// <summary>
        /// DispId -552 is the standard ActiveX DISPID_ABOUTBOX, which containers invoke to show the
        /// control's About dialog.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
    }
}
