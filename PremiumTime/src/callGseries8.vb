''' <summary>
''' Native entry points of RIMSDAPI.dll for the time-clock terminals. Each Declare binds on first
''' call, not at startup. A missing DLL throws DllNotFoundException at that call, and a missing
''' export throws EntryPointNotFoundException. A DLL built for the other bitness throws
''' BadImageFormatException. The path is relative, so which file loads depends on the process's DLL
''' search, not on where this module lives. None of these Declares has an Ansi, Unicode or Auto
''' modifier, so String arguments are marshalled as ANSI. Text outside the system code page is lost
''' both ways. VB Integer is 32 bits, and Boolean results come back as the 4-byte Win32 BOOL. Every
''' call runs synchronously on the caller's thread, so a slow serial or network link stalls a form
''' that calls from its UI thread. Failures come back as False rather than as exceptions, so each
''' result has to be checked. Where a Read* function pairs with a Get*, run the Read* first, because
''' the Get* reads the memory the Read* fills.
''' </summary>
Module callGseries8

    ''' <summary>
    ''' Opens the link to a terminal. Serial settings (dwBaudrate, dwCommPort) and network settings
    ''' (dwIPAddress, dwPort) travel in the same call. dwMachineNumber uses the [1..99] range given
    ''' for the other calls. dwPassWord is an Integer, so the comm password is numeric, and a text
    ''' value has to be converted before the call. dwIPAddress is marshalled as an ANSI string.
    ''' Returns False instead of throwing when the link cannot be opened.
    ''' </summary>
    Public Declare Function OpenCommPort Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByVal dwBaudrate As Integer, ByVal dwCommPort As Integer, ByVal dwIPAddress As String, ByVal dwPort As Integer, ByVal dwPassWord As Integer, ByVal AFlag As Integer) As Boolean

    '// Close Communication Port support serial/modem/TCP
    '// parameters: None
    '// return: None
    Public Declare Sub CloseCommPort Lib "Data\\RIMSDAPI.dll" ()

    '// Enable or Disable Device
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//            bFlag: 1 enable, 0 disable
    '// return: True success, False fail
    Public Declare Function EnableDevice Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByVal bFlag As Integer) As Boolean

    '// Get Date and Time
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function GetDeviceTime Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByRef dwYear As Integer, ByRef dwMonth As Integer, ByRef dwDay As Integer, ByRef dwHour As Integer, ByRef dwMinute As Integer, ByRef dwDayOfWeek As Integer) As Boolean

    '// Get Product SerialNumber
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//             lpszSerialNumber, pointer to the string buffer which hold the SerialNumber,care for the memory leak
    '// return: True success, False fail
    Public Declare Function GetSerialNumber Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByRef lpszSerialNumber As String) As Boolean

    '// Set Date and Time
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function SetDeviceTime Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    '// Read all general log data to memory start position 0
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function ReadGeneralLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    '// Get general log data to memory start position 0
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//            dwTMachineNumber ByRef Integer, Primary key: Computer Number
    '//            dwEnrollNumber ByRef Integer, Primary key: Finger Id
    '//            dwEMachineNumber ByRef Integer, Primary key: fingerprint reader number
    '//            dwVerifyMode ByRef Integer,record begin check Mode[0..2]=>[Finger,Password,Card],if not support return 255
    '//            dwYear ByRef Integer, check time
    '//            dwMonth ByRef Integer, check time
    '//            dwDay ByRef Integer, check time
    '//            dwHour ByRef Integer, check time
    '//            dwMinute ByRef Integer, check time
    '//            dwSecond ByRef Integer, check time
    '// return: True success, False fail
    Public Declare Function GetGeneralLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByRef dwTMachineNumber As Integer, _
                                                      ByRef dwEnrollNumber As Integer, ByRef dwEMachineNumber As Integer, _
                                                      ByRef dwVerifyMode As Integer, ByRef dwYear As Integer, _
                                                      ByRef dwMonth As Integer, ByRef dwDay As Integer, _
                                                      ByRef dwHour As Integer, ByRef dwMinute As Integer, ByRef dwSecond As Integer) As Boolean

    '// Read all general log data to memory
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function ReadAllGLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    '// Get all general log data from memory
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//            dwTMachineNumber ByRef Integer, Primary key: Computer Number
    '//            dwEnrollNumber ByRef Integer, Primary key: Finger Id
    '//            dwEMachineNumber ByRef Integer, Primary key: fingerprint reader number
    '//            dwVerifyMode ByRef Integer,record begin check Mode[0..2]=>[Finger,Password,Card],if not support return 255
    '//            dwYear ByRef Integer, check time
    '//            dwMonth ByRef Integer, check time
    '//            dwDay ByRef Integer, check time
    '//            dwHour ByRef Integer, check time
    '//            dwMinute ByRef Integer, check time
    '//            dwSecond ByRef Integer, check time
    '// return: True success, False fail
    Public Declare Function GetAllGLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByRef dwTMachineNumber As Integer, _
                                                    ByRef dwEnrollNumber As Integer, ByRef dwEMachineNumber As Integer, _
                                                    ByRef dwVerifyMode As Integer, ByRef dwYear As Integer, _
                                                    ByRef dwMonth As Integer, ByRef dwDay As Integer, _
                                                    ByRef dwHour As Integer, ByRef dwMinute As Integer, ByRef dwSecond As Integer) As Boolean

    '// Read all super log data to memory start position 0
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function ReadSuperLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    ''' <summary>
    ''' Takes dwMachineNumber first, then twelve record fields ending at dwMinute. The super log
    ''' record has no seconds field, unlike GetGeneralLogData. The DLL matches arguments by
    ''' position, not by name, so the order must stay exactly as declared.
    ''' </summary>
    Public Declare Function GetSuperLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByRef dwTMachineNumber As Integer, _
                                                    ByRef dwSEnrollNumber As Integer, ByRef dwSMachineNumber As Integer, _
                                                    ByRef dwGEnrollNumber As Integer, ByRef dwGMachineNumber As Integer, _
                                                    ByRef dwManipulation As Integer, ByRef dwBackupNumber As Integer, _
                                                    ByRef dwYear As Integer, ByRef dwMonth As Integer, ByRef dwDay As Integer, _
                                                    ByRef dwHour As Integer, ByRef dwMinute As Integer) As Boolean

    '// Read all super log data to memory
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function ReadAllSLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    ''' <summary>
    ''' Same thirteen-argument layout as GetSuperLogData. It pairs with ReadAllSLogData the way
    ''' GetSuperLogData pairs with ReadSuperLogData. If one of the two declarations changes, change
    ''' the other to match.
    ''' </summary>
    Public Declare Function GetAllSLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByRef dwTMachineNumber As Integer, _
                                                      ByRef dwSEnrollNumber As Integer, ByRef dwSMachineNumber As Integer, _
                                                      ByRef dwGEnrollNumber As Integer, ByRef dwGMachineNumber As Integer, _
                                                      ByRef dwManipulation As Integer, ByRef dwBackupNumber As Integer, _
                                                      ByRef dwYear As Integer, ByRef dwMonth As Integer, ByRef dwDay As Integer, _
                                                      ByRef dwHour As Integer, ByRef dwMinute As Integer) As Boolean

    '// Empty general log
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function EmptyGeneralLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    '// Empty super log
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function EmptySuperLogData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    '// Download single enroll data from memory
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//             dwEnrollNumber integer, user id
    '//             dwEMachineNumber integer, fingerprint reader number
    '//             dwBackupNumber integer, which idx of this user's(finger/password/card) want to download
    '//             dwMachinePrivilege integer, for general user is 0, for administrator is 255
    '//            dwEnrollData, pointer to the string buffer which hold the finger data,care for the memory leak
    '//            dwPassWord, Meanless pointer, else for test case,Must NULL value
    '// return: True success, False fail
    Public Declare Function SetEnrollData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwEMachineNumber As Integer, ByVal dwBackupNumber As Integer, ByVal dwMachinePrivilege As Integer, ByRef dwEnrollData As String, ByVal dwPassWord As Integer) As Boolean

    '// Upload single enroll data to memory
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//             dwEnrollNumber integer, user id
    '//             dwEMachineNumber integer, fingerprint reader number
    '//             dwBackupNumber integer, which idx of this user's(finger/password/card) want to upload
    '//             dwMachinePrivilege ByRef Integer, if success receive the finger' privilege,then 0 general user , 255 Administrator
    '//            dwEnrollData ByRef String, pointer to the string buffer which hold the finger data,care for the memory leak
    '//            dwPassWord, Meanless pointer, else for test case,Must NULL value
    '// return: True success, False fail
    Public Declare Function GetEnrollData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwEMachineNumber As Integer, ByVal dwBackupNumber As Integer, ByRef dwMachinePrivilege As Integer, ByRef dwEnrollData As String, ByRef dwPassWord As Integer) As Boolean

    '// Delete single enroll data from memory
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//             dwEnrollNumber integer, user id
    '//             dwEMachineNumber integer, fingerprint reader number
    '//             dwBackupNumber integer, which idx of this user's(finger/password/card) want to upload
    '// return: True success, False fail
    Public Declare Function DeleteEnrollData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwEMachineNumber As Integer, ByVal dwBackupNumber As Integer) As Boolean

    '// Get Name of user from memory
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//             DeviceKind integer, 0: any kind of device,split to bellow for convenient
    '//             dwEnrollNumber integer, user id
    '//             dwEMachineNumber integer, fingerprint reader number
    '//             lpszUserName ByRef String, pointer to the string buffer which hold the user name,care for the memory leak
    '// return: True success, False fail
    Public Declare Function GetUserName Lib "Data\\RIMSDAPI.dll" (ByVal DeviceKind As Integer, ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwEMachineNumber As Integer, ByRef lpszUserName As String) As Boolean

    '// Set Name of user to memory
    '// parameters: DeviceKind integer, 0: any kind of device,split to bellow for convenient
    '//             dwEnrollNumber integer, user id
    '//             dwEMachineNumber integer, fingerprint reader number
    '//             lpszUserName ByRef String, pointer to the string buffer which hold the user name,care for the memory leak
    '// return: True success, False fail
    Public Declare Function SetUserName Lib "Data\\RIMSDAPI.dll" (ByVal DeviceKind As Integer, ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwEMachineNumber As Integer, ByRef lpszUserName As String) As Boolean

    '// Empty all ID and finger data
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function EmptyEnrollData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    '// Clear all administrator privilege
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function ClearKeeperData Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    '// Read all user ID reader to memory
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function ReadAllUserID Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    '// Get AllUserID from memory after operation ReadAllUserID call
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//     dwEnrollNumber ByRef Integer, user id
    '//     dwEMachineNumber ByRef Integer, fingerprint reader number
    '//     dwBackupNumber ByRef Integer, which idx of this user's(finger/password/card) ,may be 10..19 for finger,0 for password,3 for card
    '//     dwMachinePrivilege ByRef Integer, the finger' privilege,then 0 general user , 255 Administrator
    '//     dwEnable, user ID is lock or not lock
    '// return: True success, False fail
    Public Declare Function GetAllUserID Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByRef dwEnrollNumber As Integer, ByRef dwEMachineNumber As Integer, ByRef dwBackupNumber As Integer, ByRef dwMachinePrivilege As Integer, ByRef dwEnable As Integer) As Boolean

    '// Get Status: User, Attendance/Admin record, FPData, Face Data, Palm Data
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//             iStatus integer, [0..4]
    '//             Value byRef integer,Value Return By Pointer
    '// return: True success, False fail
    Public Declare Function GetDeviceStatus Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByVal dwStatus As Integer, ByRef dwValue As Integer) As Boolean


    '// ModifyPrivilege
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '//             dwEnrollNumber integer, user id
    '//             dwEMachineNumber integer, fingerprint reader number
    '//             dwBackupNumber integer, which idx of this user's(finger/password/card)
    '//             dwMachinePrivilege integer, the finger' privilege,then 0 general user , 255 Administrator
    '// return: True success, False fail
    Public Declare Function ModifyPrivilege Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwEMachineNumber As Integer, ByVal dwBackupNumber As Integer, ByVal dwMachinePrivilege As Integer) As Boolean

    '// Its used to send the power off signal for G3 series device
    '// parameters: dwMachineNumber integer, current machine number [1..99]
    '// return: True success, False fail
    Public Declare Function PowerOffDevice Lib "Data\\RIMSDAPI.dll" (ByVal dwMachineNumber As Integer) As Boolean

    '********************
    '* Access Function Api
    '********************

    '// 3D Time Groups
    '// Get the time groups information of the device
    '//
    '// Time info: 7 byte
    '//        |SUN(1 byte)|MON(1byte)|TUE(1byte)| ...|SAT(1byte)|
    '//        |7*48  bytes|     48 bytes|       | ...| 48 bytes |
    '// bit of the byte of time group from 0 to 47, every time group stand for half an hour.
    '// If the number of week is not set the bit to 1, Otherwise set to 0 
    '//
    '// parameters  dn Integer Type |The number of device
    '//            strTimeInfos  |Record the time groups information,
    '//            which pass back to the pointer
    '// return true success, false fail
    Public Declare Ansi Function GetPassTime Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByRef strTimeInfos As String) As Boolean

    '// 3D Time Groups
    '// To set the time groups information of the device
    Public Declare Function SetPassTime Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal strTimeInfos As String) As Boolean

    '// Group Combination Unlock
    '// To get the Group Combination Unlock value of the device
    '// the value of every bit present set Group, If a bit set to 1, Otherwise 0 
    '//
    '// parameters  dn Integer Type |The number of device
    '//            strTimeInfos  |the string contains group parameter, such as "123453"
    Public Declare Function GetGroupTime Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByRef strTimeInfos As String) As Boolean

    '// Group Combination Unlock
    '// To set the Group Combination Unlock value of the device
    Public Declare Function SetGroupTime Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal strTimeInfos As String) As Boolean

    '// Get the time zone information of the device.The information
    '// contains 16 record.Every record 69 byte
    '//|1|2|3|4|5 7|8 10|15|16 60|61 63|64 66|
    '//|2bytes |2bytes|2 bytes|2 bytes| 2 bytes | 2 bytes |7 byte| 45 bytes       | 3 bytes             | 3 bytes  |3 bytes |
    '//| No |Start Month |Start Day |End Month | End Day | Start Time |End Time | time group 1~9 | Start Time 2|End Time 2|start Time 3 |
    '//|    |Start Year|Start Year|End Year|End Year|1   3 |1     3   | per day per 6bits|HH:MM:SS    |HH:MM:SS|HH:MM:SS |
    Public Declare Function GetTimeZone Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal strTimeInfos As String) As Boolean

    ''' <summary>
    ''' Uses the strTimeInfos layout described for GetTimeZone: 16 records of 69 bytes, so a full
    ''' table is 16 × 69 = 1104 bytes. The string is marshalled as ANSI. Byte offsets inside a
    ''' record line up with character offsets only while every character is single-byte in the
    ''' system code page.
    ''' </summary>
    Public Declare Function SetTimeZone Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal strTimeInfos As String) As Boolean

    '// Get the door lock time with password and verify mode and Set
    '//
    '// parameters  dn Integer Type |The number of device
    '// openDoorTime The time period(in seconds) of door open
    '// openAlarmTime The time period(in minutes) of door open alarm
    '// forceOpenTime Reserved
    '// inputAlarmFlag Reserved
    '// forceAlarmFlag((HEX)0x"0"IsNO/"1"IsNC default IsNo)|(HEX)0X"T"(T=0..f HEX) delay time of Lock offDoor
    '// forceAlarmAct Reserved
    '// inputAlarm1 Reserved
    '// inputAlarm2 Reserved
    '// vrefyMode Reserved
    '// userPeriod Reserved
    '// weigand The format of weigand
    '// return true success, false fail
    Public Declare Function GetDoorKey Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByRef openDoorTime As Integer, ByRef openAlarmTime As Integer, ByRef forceOpenTime As Integer, ByRef inputAlarm1 As Integer, ByRef inputAlarm2 As Integer, ByRef forceAlarmFlag As Integer, ByRef forceAlarmAct As Integer, ByRef vrefyMode As Integer, ByRef userPeriod As Integer, ByRef weigand As Integer) As Boolean

    ''' <summary>
    ''' Arguments reach the DLL by position in this order: openDoorTime, openAlarmTime,
    ''' forceOpenTime, inputAlarm1, inputAlarm2, forceAlarmFlag, forceAlarmAct, vrefyMode,
    ''' userPeriod, weigand. The GetDoorKey comment lists them in a different order, so build calls
    ''' from this signature. Units follow that comment: openDoorTime in seconds, openAlarmTime in
    ''' minutes. Fields marked Reserved there still hold a position and need a value.
    ''' </summary>
    Public Declare Function SetDoorKey Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal openDoorTime As Integer, ByVal openAlarmTime As Integer, ByVal forceOpenTime As Integer, ByVal inputAlarm1 As Integer, ByVal inputAlarm2 As Integer, ByVal forceAlarmFlag As Integer, ByVal forceAlarmAct As Integer, ByVal vrefyMode As Integer, ByVal userPeriod As Integer, ByVal weigand As Integer) As Boolean

    '// To Get the control of someone within a time period.
    '// if a user has passed the confirmation of password and
    '// finger and or Card within the period, the user can open the door.
    '//
    '// parameters  dn The device number
    '// din The user number
    '// zone The set of the Time zone,Include following things:
    '// 1. flagOfTZ ((HEX)"0"IsNO/"L"IsYes default IsNo)|(HEX)0X"L"
    '// (L=0..f HEX) User Hold Time-Zone, flag of if use the *number1
    '// Time Zone,0 open and 1.2.3..16 open *the index of use TimeZones,
    '// if flag="0" follow number2 to use group ,if use default
    '// passtime *and grouptime, the default is in 0 we dill dissimilate Morning
    '// Time for the pass time and the noon time for the group time .
    '// 2. With the group value from 0 to 8 which stand for five group.
    '// lightDays(3 bytes)|PerON TIME BIT(5bits)*(24hour))(bit turn 1 represent the machine will outside the light)
    '// 3. lightStart_time:start time of light
    '// 4. lightEnd_time:end time of light               

    '// parameters stYear The start year of the limitation,it's the combination of the integer or the mask.
    '// Integer for a special year,or a particular mask to achieve the annual cycle.
    '// Its number signage in binary is 8 digits,with only "0" and "1". From
    '// low to high, the first one means January is in the limitation and the twelfth
    '// means December is in the limitation. When the number is one in
    '// "1" that means it is in the limitation and not for the zero.
    '// stMonth The start month of the limitation,it's a mask of month, from the low
    '// for the January to the tenth for the December
    '// stDay The start day of the limitation,we use the 31 bytes to present it, the
    '// low for the 1th of the month to the high for the 31th
    '// endYear The end year of the limitation,usage same with the stYear
    '// endMonth The end month of the limitation,it's a mask of month, from the low
    '// for the January to the tenth for the December
    '// endDay Finish day of the limitation, same usage with endMonth
    '// ctrl The flag of control open the door,each of the digit
    '// represent a user hold Group,means open or close the flag in finger-taste. "0"
    '// represent the flag close or this position is null and "1"
    '// represent this open. The low to high is the represent of the group and
    '// the high will be valid.
    '// return true success, false fail
    Public Declare Function GetUserCtrl Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal din As Integer, ByRef zone As Integer, ByRef stYear As Integer, ByRef stMonth As Integer, ByRef stDay As Integer, ByRef endYear As Integer, ByRef endMonth As Integer, ByRef endDay As Integer, ByRef ctrl As Integer) As Boolean

    '// To Set the control of someone within a time period.
    '// Parameters same as GetUserCtrl
    '// return true success, false fail
    Public Declare Function SetUserCtrl Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal din As Integer, ByVal zone As Integer, ByVal stYear As Integer, ByVal stMonth As Integer, ByVal stDay As Integer, ByVal endYear As Integer, ByVal endMonth As Integer, ByVal endDay As Integer, ByVal ctrl As Integer) As Boolean


    '// To Set Someone's birthday. In the day, the person can open the door once and only at that time of day.
    '// The length of the time is available for the whole day(from 0:00 AM to 23:59 PM).
    '// Override what have been set before whenever a user is set.
    '//
    '// Parameters   device Number
    '//              User Number
    '//              YEAR
    '//              MONTH
    '//              DAY
    '//              Flag of if set the birthday(0 = clear the day;1 = Save the date)
    '// Return True success; false fail
    Public Declare Function SetUserBirthday Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal din As Integer, ByVal year As Integer, ByVal month As Integer, ByVal day As Integer, ByVal flag As Integer) As Boolean

    '// To get the Watch of log
    '//
    '// parameters   dn the number of device
    '//              din The user number that who has operated
    '//              year Time point at the year of Operation
    '//              month Time point at the month of Operation
    '//              day Time point at the day of Operation
    '//              hour Time point at the hour of Operation
    '//              minute Time point at the minute of Operation
    '//              second Time point at the second of Operation
    '// return true success, false fail
    Public Declare Function LogWatchGet Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByRef din As Integer, ByRef year As Integer, ByRef month As Integer, ByRef day As Integer, ByRef hour As Integer, ByRef minute As Integer, ByRef second As Integer, ByRef verifyMode As Integer, ByRef doorEvent As Integer, ByRef doorStatus As Integer) As Boolean

    '// To get and set a status of the Door
    Public Declare Function GetDoorStatus Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByRef dwValue As Integer) As Boolean
    ''' <summary>
    ''' Takes two ByVal Integers: the device number, then the status
    ''' value. The value is passed through unchanged, with no range check on this side.
    ''' </summary>
    Public Declare Function SetDoorStatus Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal dwValue As Integer) As Boolean

    '// To Get the Product Code about Equipment.
    '//
    '// Parameters   device Number
    '//              The string buffer which hold the machine's ID "CT5501"
    '// Return       Return True Success;False Fail
    Public Declare Function GetProductCode Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByRef code As String) As Boolean

    '// To Get the name of Company
    '//
    '// Parameters   device Number
    '//              The string buffer which hold the company name
    '// Return       Return True Success;False Fail
    Public Declare Function GetCompanyName Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByRef dwValue As String) As Boolean

    '// To Set the name to Company
    '//
    '// Parameters   device Number
    '//              Kind Of Code ,Here should be set to 0
    '//                  The string buffer which hold the company name
    '// Return       Return True Success;False Fail
    Public Declare Function SetCompanyName Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal kind As Integer, ByRef dwValue As String) As Boolean

    '// To Set the GBK to Company
    '//
    '// Parameters   device Number
    '//      GBK Code
    '// Return       Return True Success;False Fail
    Public Declare Function SetGBK Lib "Data\\RIMSDAPI.dll" (ByVal dn As Integer, ByVal GBK As Integer) As Boolean

    '*****************
    '//CT5501 Extends
    '// Get GeneralLogData from memory,the record hold the finger's ID,on/off,checkandsave time,the user's privilege,the verify mode,the type of On/Off,and documentation for the events
    Public Declare Function GetGeneralLog_EXT Lib "Data\\RIMSDAPI.dll" (ByVal dwStartPos As Integer, ByVal dwCount As Integer, ByVal dwMarkReadPos As Integer, ByVal pData As Integer)

End Module
