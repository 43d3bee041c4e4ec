/*
 * Exposes a native access-control library through static P/Invoke entry points and tracks one
 * serial link and one TCP link per instance. Every entry point takes a CardParameter by reference.
 * Callers build it with the bool constructor and fill its fixed byte buffers through char[]
 * properties encoded as GB2312; the library reads those bytes and may write results back into
 * them. OpenCom and ConnectTcp record the port, address and device type they are given. They skip
 * the native call when the same link is already flagged open, close the previous link otherwise,
 * and set their flag only on the Success code 105. CloseCom, DisConnectTcp and Dispose clear the
 * flags, and the finalizer calls Dispose. OpenComm, CloseComm, ConnectEx and DisConnectEx are
 * private, while every other entry point is public and works on whatever block the caller passes,
 * regardless of the flags.
 */
using System;
using System.Runtime.InteropServices;
using System.Text;
namespace DorroFen
{
    /// <summary>
    /// Summary description for Card.
    /// 門禁的DLL介面，有多種門禁型號。
    /// </summary>
    public class Card : Device, IDisposable
    {
        /// <summary>
        /// This is set only by OpenCom on a 105 result and cleared by CloseCom and Dispose.
        /// </summary>
        private bool m_bComOpen;
        /// <summary>
        /// Port number parsed from the ComPort text by OpenCom. Dispose and a later OpenCom use it
        /// to rebuild a parameter block that names the port being closed.
        /// </summary>
        private short m_nComPort;
        /// <summary>
        /// Shared by the serial and TCP paths, and both OpenCom and ConnectTcp overwrite it. After
        /// a serial open followed by a TCP connect, closing the serial port from Dispose or OpenCom
        /// passes the type given to ConnectTcp.
        /// </summary>
        private short m_nDeviceType;
        /// <summary>
        /// This is set only by ConnectTcp on a 105 result and cleared by DisConnectTcp and Dispose.
        /// </summary>
        private bool m_bTcpConnected;
        /// <summary>
        /// Address text from the last ConnectTcp call, with NUL characters removed. ConnectTcp
        /// compares it to spot a repeat connect, and Dispose and ConnectTcp copy it back into a
        /// fresh block to disconnect.
        /// </summary>
        private string m_strTcpAddr = "";
        /// <summary>
        /// Port text kept the same way as the address. It was decoded from the 4-byte IpPort field
        /// with its NULs stripped.
        /// </summary>
        private string m_strPort = "";

        #region 门禁接口
        /// <summary>
        /// Sequential layout with Pack = 1 puts the five buffers back to back in declaration order
        /// with no padding: 3 + 3 + 1024 + 4 + 15 = 1049 bytes. The native functions receive this
        /// layout, so reordering or resizing a field changes the bytes they find at each offset.
        /// </summary>
        [StructLayout(LayoutKind.Sequential, Pack = 1)]
        public struct CardParameter//通讯端口输入输出结构 
        {
            /// <summary>
            /// ByValArray with SizeConst marshals each array inline as exactly that many bytes. The
            /// arrays are reference fields, so copying a CardParameter value shares its buffers:
            /// setting ComPort on the copy changes the original too.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 3)]
            private byte[] m_ComPort;          //串口 
            /// <summary>
            /// Holds the machine number text written through MachineNumber. For example, "1" is
            /// stored as 0x31 0x00 0x00.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 3)]
            private byte[] m_CtrlID;           //控制器机器号 
            /// <summary>
            /// The largest buffer, 1024 bytes, read and written through the Baudrate property. Its
            /// getter returns all 1024 characters.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 1024)]
            private byte[] m_Params;           //波特率 
            /// <summary>
            /// Four bytes written through IpPort, which is enough for port text of up to four
            /// digits. "8000" fits, while any five-digit port makes the setter throw.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 4)]
            private byte[] m_TcpPort;          //TCP端口 
            /// <summary>
            /// Fifteen bytes written through IpAddress. A dotted IPv4 address of up to 15
            /// characters fits, and when all 15 are used no terminating zero is left inside the
            /// field.
            /// </summary>
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 15)]
            private byte[] m_IPAddr;           //IP地址 

            //初始化参数结构 
            public CardParameter(bool initializeParameters)
            {
                // The bool argument is never read, so any value gives the same zero-filled
                // buffers. A CardParameter made with default or new CardParameter() has all five
                // arrays null, and every property setter would then throw NullReferenceException
                // in its zero-fill loop. Each block created in this class goes through this
                // constructor.
                m_ComPort = new byte[3];
                m_CtrlID = new byte[3];
                m_Params = new byte[1024];
                m_TcpPort = new byte[4];
                m_IPAddr = new byte[15];
            }

            //串口 
            public char[] ComPort
            {
                // Decodes all three bytes, trailing zeros included, so a stored "1" comes back as
                // {'1','\0','\0'}. ToString(char[]) strips those zeros before the text is compared
                // or parsed.
                get { return Encoding.GetEncoding("gb2312").GetChars(m_ComPort); }
                set
                {
                    // The limit counts encoded GB2312 bytes, not characters. "12" is two bytes and
                    // fits, "COM1" is four bytes and throws, and one Chinese character takes two
                    // of the three bytes. A null array makes GetBytes throw ArgumentNullException
                    // before the length check.
                    byte[] dataArr = Encoding.GetEncoding("gb2312").GetBytes(value);
                    if (dataArr.Length > 3)
                    {
                        // Thrown before any byte is copied, so a rejected value leaves the
                        // previous contents in place.
                        throw (new Exception("The length of array data too larger, must less than or equal to 3"));
                    }
                    for (int i = 0; i < dataArr.Length; i++)
                    {
                        // Writes into the existing buffer in place; the next loop clears the slots
                        // past the new text.
                        m_ComPort[i] = (byte)dataArr.GetValue(i);
                    }
                    // Clearing the tail matters when a shorter value replaces a longer one.
                    // Setting "12" and then "3" leaves 0x33 0x00 0x00, not 0x33 0x32 0x00.
                    for (int i = dataArr.Length; i < m_ComPort.Length; i++)
                    {
                        m_ComPort[i] = 0;
                    }
                }
            }

            //控制器机器号 
            public char[] MachineNumber
            {
                // Decoding works as in ComPort: a machine number written as "5" reads back as
                // {'5','\0','\0'}.
                get { return Encoding.GetEncoding("gb2312").GetChars(m_CtrlID); }
                set
                {
                    // The same three-byte GB2312 limit as ComPort applies. Machine numbers need at
                    // most three digits of text, and "1000" throws.
                    byte[] dataArr = Encoding.GetEncoding("gb2312").GetBytes(value);
                    if (dataArr.Length > 3)
                    {
                        throw (new Exception("The length of array data too larger, must less than or equal to 3"));
                    }
                    for (int i = 0; i < dataArr.Length; i++)
                    {
                        m_CtrlID[i] = (byte)dataArr.GetValue(i);
                    }
                    // Zero-fills the tail as ComPort does, so a shorter number keeps no digits
                    // from an earlier, longer one.
                    for (int i = dataArr.Length; i < m_CtrlID.Length; i++)
                    {
                        m_CtrlID[i] = 0;
                    }
                }
            }

            //波特率 
            public char[] Baudrate
            {
                // Returns all 1024 characters, almost all of them '\0' for a short value such as
                // "9600". Pass the result through ToString(char[]) to get the text.
                get { return Encoding.GetEncoding("gb2312").GetChars(m_Params); }
                set
                {
                    // Up to 1024 encoded bytes are accepted. Anything longer throws and leaves the
                    // buffer unchanged.
                    byte[] dataArr = Encoding.GetEncoding("gb2312").GetBytes(value);
                    if (dataArr.Length > 1024)
                    {
                        throw (new Exception("The length of array data too larger, must less than or equal to 1024"));
                    }
                    for (int i = 0; i < dataArr.Length; i++)
                    {
                        m_Params[i] = (byte)dataArr.GetValue(i);
                    }
                    // For "9600" this loop zeroes bytes 4 through 1023, so no characters remain
                    // from a longer earlier value.
                    for (int i = dataArr.Length; i < m_Params.Length; i++)
                    {
                        m_Params[i] = 0;
                    }
                }
            }

            //TCP端口 
            public char[] IpPort
            {
                // Returns four characters decoded from the four bytes. A three-digit port such as
                // "800" reads back with one trailing '\0'.
                get { return Encoding.GetEncoding("gb2312").GetChars(m_TcpPort); }
                set
                {
                    byte[] dataArr = Encoding.GetEncoding("gb2312").GetBytes(value);
                    // Port text is limited to four bytes, so ports 10000 through 65535 cannot be
                    // written here and throw.
                    if (dataArr.Length > 4)
                    {
                        throw (new Exception("The length of array data too larger, must less than or equal to 4"));
                    }
                    for (int i = 0; i < dataArr.Length; i++)
                    {
                        m_TcpPort[i] = (byte)dataArr.GetValue(i);
                    }
                    for (int i = dataArr.Length; i < m_TcpPort.Length; i++)
                    {
                        // Clears the bytes past the new port text so that "80" written after
                        // "8080" reads as 0x38 0x30 0x00 0x00.
                        m_TcpPort[i] = 0;
                    }
                }
            }

            //IP地址 
            public char[] IpAddress
            {
                // A shorter address leaves trailing NULs in the result. ConnectTcp strips them
                // through ToString(char[]) before storing or comparing the address.
                get { return Encoding.GetEncoding("gb2312").GetChars(m_IPAddr); }
                set
                {
                    byte[] dataArr = Encoding.GetEncoding("gb2312").GetBytes(value);
                    // The 15-byte cap exactly fits the longest dotted IPv4 text. Any longer text,
                    // such as a host name over 15 bytes, throws.
                    if (dataArr.Length > 15)
                    {
                        throw (new Exception("The length of array data too larger, must less than or equal to 15"));
                    }
                    for (int i = 0; i < dataArr.Length; i++)
                    {
                        m_IPAddr[i] = (byte)dataArr.GetValue(i);
                    }
                    for (int i = dataArr.Length; i < m_IPAddr.Length; i++)
                    {
                        // Zero-fills the remainder so that a shorter address never carries digits
                        // from the previous one.
                        m_IPAddr[i] = 0;
                    }
                }
            }
        }

        /// <summary>
        /// Return codes of the native calls. OpenCom and ConnectTcp treat only 105 as success, and
        /// values with no member here reach the default branch of GetErrMessage.
        /// </summary>
        public enum Result
        {
            Failed              = 100,         //设备未连线，请检查
            NotSupportDevice    = 101,         //不支持该类型设备
            NotSupportInterface = 102,         //该设备不支持该接口
            NoResponse          = 103,         //设备无响应
            ParamError          = 104,         //参数错误
            /// <summary>
            /// OpenCom, CloseCom, ConnectTcp and DisConnectTcp also return this code when they need
            /// no native call.
            /// </summary>
            Success             = 105,         //调用成功
            ComNotOpened        = 106,         //串口没打开
            OpenFileError       = 107,         //打开文件错误
            ParamErrorReSend    = 108,         //通讯参数错误，要求重发            
            ChecksumError       = 109,         //数据校验错误            
            CreateThreadError   = 110,         //创建线程错误            
            DeviceBusy          = 111,         //设备忙            
            /// <summary>
            /// CommunicateFailed and SendDataFailed sit apart from the 100 to 111 group, and
            /// GetErrMessage has a separate case for each.
            /// </summary>
            CommunicateFailed   = 160,         //启动通讯失败            
            SendDataFailed      = 161,         //发送数据失败 
        }

        /// <summary>
        /// Windows 2000 系统下，打开串口，获得设备正确连接的结果。
        /// </summary>
        /// <param name="lParam">端口+机器码</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果(成功:调用成功,其他:失败)</returns>
        [DllImport("CM60.DLL", EntryPoint = "OpenComm")]
        static extern short OpenComm(ref CardParameter lParam, short nType);

        /// <summary>
        /// Windows 2000 系统下，关闭打开的端口。
        /// </summary>
        /// <param name="lParam">端口</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果(成功:调用成功,其他:失败)</returns>
        [DllImport("CM60.DLL", EntryPoint = "CloseComm")]
        static extern short CloseComm(ref CardParameter lParam, short nType);

        /// <summary>
        /// 在网络/串口上搜索控制器。
        /// </summary>
        /// <param name="lParam"> 端口+起始机器码</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果(成功:单次搜索到控制器机器码,其他:失败)</returns>
        [DllImport("CM60.DLL", EntryPoint = "SearchCtrl")]
        public static extern short SearchCtrl(ref CardParameter lParam, short nType);

        /// <summary>
        /// 复位设备
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ResetCtrl")]
        public static extern short ResetCtrl(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置控制器机器号。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetCtrlID")]
        public static extern short SetCtrlID(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置当前时间及计算机时间。
        /// </summary>
        /// <param name="lParam">无意义,错误参数</param>
        /// <param name="nType">设置的机器号,全零表示为当前机器</param>
        /// <returns>成功与否</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetCtrlDatetime")]
        public static extern short SetCtrlDatetime(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置实时监控时间间隔。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">非零为监控时间间隔（秒）,零为关闭状态</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetInterval")]
        public static extern short SetInterval(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置主控卡号。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">主控卡卡号</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetMasterCard")]
        public static extern short SetMasterCard(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置门铃模式。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">门铃模式</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetBellMode")]
        public static extern short SetBellMode(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置门铃时间。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">门铃时间</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetBellTime")]
        public static extern short SetBellTime(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置工作模式。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设置值</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetWorkMode")]
        public static extern short SetWorkMode(ref CardParameter lParam, int nType);

        /// <summary>
        /// 允许/关闭钥匙盘。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设置值</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "EnableKeyBoard")]
        public static extern short EnableKeyBoard(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置锁参数（收阀吸合时间、收阀延时时间、锁参）。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设置种类</param>
        /// <returns>设置结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetLockParam")]
        public static extern short SetLockParam(ref CardParameter lParam, int nType);

        /// <summary>
        /// 重置指针
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ResetPointer")]
        public static extern short ResetPointer(ref CardParameter lParam, int nType);

        /// <summary>
        /// 重置指针-出门记录
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ResetPointerDr")]
        public static extern short ResetPointerDr(ref CardParameter lParam, int nType);

        /// <summary>
        /// 获得新纪录数
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "GetNewRecordCount")]
        public static extern int GetNewRecordCount(ref CardParameter lParam, int nType);

        /// <summary>
        /// 登记卡。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RegisterCard")]
        public static extern short RegisterCard(ref CardParameter lParam, int nType);

        /// <summary>
        /// 删除卡，移到黑名单。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "UnRegisterCard")]
        public static extern short UnRegisterCard(ref CardParameter lParam, int nType);

        /// <summary>
        /// 登记出门卡
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RegisterCardDr")]
        public static extern short RegisterCardDr(ref CardParameter lParam, int nType);

        /// <summary>
        /// 删除出门卡，移到黑名单
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "UnRegisterCardDr")]
        public static extern short UnRegisterCardDr(ref CardParameter lParam, int nType);

        /// <summary>
        /// 采集数据。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "Collect")]
        public static extern int Collect(ref CardParameter lParam, int nType);

        /// <summary>
        /// 采集超级数据。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "CollectAll")]
        public static extern int CollectAll(ref CardParameter lParam, int nType);

        /// <summary>
        /// 采集数据。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "Collect20")]
        public static extern short Collect20(ref CardParameter lParam, int nType);

        /// <summary>
        /// 证实数据。
        /// </summary>
        /// <param name="lParam">无意义,错误参数</param>
        /// <param name="nType">无意义,错误参数</param>
        /// <returns>成功与否</returns>
        [DllImport("CM60.DLL", EntryPoint = "Validate")]
        public static extern short Validate(ref CardParameter lParam, int nType);

        /// <summary>
        /// 采集数据。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "Collect20Dr")]
        public static extern short Collect20Dr(ref CardParameter lParam, int nType);

        /// <summary>
        /// 证实数据。
        /// </summary>
        /// <param name="lParam">无意义,错误参数</param>
        /// <param name="nType">无意义,错误参数</param>
        /// <returns>成功与否</returns>
        [DllImport("CM60.DLL", EntryPoint = "ValidateDr")]
        public static extern short ValidateDr(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设备数据刷新,配置资料重新发送。
        /// </summary>
        /// <param name="lParam">端口+起始机器码</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ReSend")]
        public static extern short ReSend(ref CardParameter lParam, int nType);

        /// <summary>
        /// 删除记录。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DeleteRecord")]
        public static extern short DeleteRecord(ref CardParameter lParam, int nType);

        /// <summary>
        /// 删除出门记录。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DeleteRecordDr")]
        public static extern short DeleteRecordDr(ref CardParameter lParam, int nType);

        /// <summary>
        /// 恢复刚删除的卡。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "UnDeleteRecord")]
        public static extern short UnDeleteRecord(ref CardParameter lParam, int nType);

        /// <summary>
        /// 恢复刚删除的出门卡。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "UnDeleteRecordDr")]
        public static extern short UnDeleteRecordDr(ref CardParameter lParam, int nType);

        /// <summary>
        /// 挂失作废余额。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ChangeCard")]
        public static extern short ChangeCard(ref CardParameter lParam, int nType);

        /// <summary>
        /// 开始门禁级设备脱机工作。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "Startup")]
        public static extern short Startup(ref CardParameter lParam, int nType);

        /// <summary>
        /// 停止门禁级设备脱机工作。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "Stopx")]
        public static extern short Stopx(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置全局假日数组。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设置内容</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetHzCount")]
        public static extern short SetHzCount(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置用户假日。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设置内容</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetHz")]
        public static extern short SetHz(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设置液晶显示内容。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设置内容</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetDisplay")]
        public static extern short SetDisplay(ref CardParameter lParam, int nType);

        /// <summary>
        /// 读取设备DLL版本号。
        /// </summary>
        /// <param name="lParam">无效参数</param>
        /// <param name="nType">"DllVer"</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "GetDllVer")]
        public static extern short GetDllVer(ref CardParameter lParam, int nType);

        /// <summary>
        /// 删除所有记录。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DeleteRecordAll")]
        public static extern short DeleteRecordAll(ref CardParameter lParam, int nType);

        /// <summary>
        /// 测试设备是否存在。
        /// </summary>
        /// <param name="lParam">端口+机器码</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "TestDevice")]
        public static extern short TestDevice(ref CardParameter lParam, int nType);

        /// <summary>
        /// 设备是否运行。
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "GetDeviceState")]
        public static extern short GetDeviceState(ref CardParameter lParam, int nType);

        /// <summary>
        /// 获取控制器存储卡号
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">设备类型</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "GetCardNo")]
        public static extern short GetCardNo(ref CardParameter lParam, int nType);

        /// <summary>
        /// 删除所有信息
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">473:通用DLL</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DeleteAllCommMsgEx")]
        public static extern short DeleteAllCommMsgEx(ref CardParameter lParam, int nType);

        /// <summary>
        /// 删除日期型的信息，支持多组的365型信息
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">473:通用DLL</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DeleteMsg365Ex")]
        public static extern short DeleteMsg365Ex(ref CardParameter lParam, int nType);

        /// <summary>
        /// 下载固定日型的信息，支持多组的365型信息
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">473:通用DLL</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DownLoadMsg365Ex")]
        public static extern short DownLoadMsg365Ex(ref CardParameter lParam, int nType);

        /// <summary>
        /// 删除一般日期的信息
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">473:通用DLL</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DeleteCommMsgEx")]
        public static extern short DeleteCommMsgEx(ref CardParameter lParam, int nType);

        /// <summary>
        /// 下载一般日期的信息
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">473:通用DLL</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DownLoadCommMsgEx")]
        public static extern short DownLoadCommMsgEx(ref CardParameter lParam, int nType);

        /// <summary>
        /// 不分类，直接删除，支持365型多组的信息
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">473:通用DLL</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DeleteAllMsgEx")]
        public static extern short DeleteAllMsgEx(ref CardParameter lParam, int nType);

        /// <summary>
        /// 删除固定日期型的信息
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">473:通用DLL</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DeleteMsgEx")]
        public static extern short DeleteMsgEx(ref CardParameter lParam, int nType);

        /// <summary>
        /// 下载固定日型的信息，支持多组的365型信息
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">473:通用DLL</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DownLoadMsgEx")]
        public static extern short DownLoadMsgEx(ref CardParameter lParam, int nType);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">无意义</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RWDecrement")]
        public static extern short RWDecrement(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">无意义</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RWGetSerialNumber")]
        public static extern short RWGetSerialNumber(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nType">473:通用DLL</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RWIncrement")]
        public static extern short RWIncrement(ref CardParameter lParam, int nType);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">无意义</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RWLoadPassword")]
        public static extern short RWLoadPassword(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RWReadBlock")]
        public static extern short RWReadBlock(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RWReadValue")]
        public static extern short RWReadValue(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RWWriteBlock")]
        public static extern short RWWriteBlock(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "RWWriteValue")]
        public static extern short RWWriteValue(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetICBlockID")]
        public static extern short SetICBlockID(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">設備卡號</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ClearCardEx")]
        public static extern short ClearCardEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">設備卡號</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ClearCardDrEx")]
        public static extern short ClearCardDrEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DownloadBlackListEx")]
        public static extern short DownloadBlackListEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">设备编号</param>
        /// <param name="nValue">无意义</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ClearBell")]
        public static extern short ClearBell(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">時段號</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DelBell")]
        public static extern short DelBell(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">時段號</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "EnableBell")]
        public static extern short EnableBell(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">時段號</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DisableBell")]
        public static extern short DisableBell(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">包含的最大新記錄數</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "GetRegInfoEx")]
        public static extern short GetRegInfoEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">包含的最大新記錄數</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ResetPointerReg")]
        public static extern short ResetPointerReg(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">包含的最大註冊人數量</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetMaxRegsEx")]
        public static extern short SetMaxRegsEx(ref CardParameter lParam, short nValue);

        /// <summary>
        /// TCP連接
        /// </summary>
        /// <param name="lParam">控制器机器号</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ConnectEx")]
        static extern short ConnectEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DisConnectEx")]
        static extern short DisConnectEx(ref CardParameter lParam, short nValue);

        /// <summary>
        /// 初始化socket
        /// </summary>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "InitSocket")]
        public static extern short InitSocket();

        /// <summary>
        /// 設置功能鍵盤（門禁級以上）
        /// </summary>
        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetGTKEx")]
        public static extern short SetGTKEx(ref CardParameter lParam, short nValue);

        /// <summary>
        /// 設置增加用戶碼（門禁級以上）
        /// </summary>
        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetAutoReg")]
        public static extern short SetAutoReg(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DelBlackListEx")]
        public static extern short DelBlackListEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetValue1")]
        public static extern short SetValue1(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetParams")]
        public static extern short SetParams(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetMaxDeviceNo")]
        public static extern short SetMaxDeviceNo(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetRateEx")]
        public static extern short SetRateEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "UploadRateEx")]
        public static extern short UploadRateEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "GetParams")]
        public static extern short GetParams(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "GetRegInfoX")]
        public static extern short GetRegInfoX(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SearchServer")]
        public static extern short SearchServer(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DelAllRecordEx")]
        public static extern short DelAllRecordEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetTypeEx")]
        public static extern short SetTypeEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetTimePoint")]
        public static extern short SetTimePoint(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "UploadBlackList25Ex")]
        public static extern short UploadBlackList25Ex(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "GetCtrlDatetime")]
        public static extern short GetCtrlDatetime(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DownloadPwdEx")]
        public static extern short DownloadPwdEx(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetDoorOpenTime")]
        public static extern short SetDoorOpenTime(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "ClearDoorTime")]
        public static extern short ClearDoorTime(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "DeleteDoorTime")]
        public static extern short DeleteDoorTime(ref CardParameter lParam, short nValue);

        /// <param name="lParam">控制器機器號</param>
        /// <param name="nValue">無意義</param>
        /// <returns>执行结果</returns>
        [DllImport("CM60.DLL", EntryPoint = "SetDoorTime")]
        public static extern short SetDoorTime(ref CardParameter lParam, short nValue);
        #endregion

        /// <summary>
        /// Runs Dispose when the object is collected. A Card dropped while a link flag is still set
        /// therefore closes that link from the finalizer thread through CloseComm or DisConnectEx.
        /// </summary>
        ~Card()
        {
            Dispose();
        }

        /// <summary>
        /// When the serial flag is set, the method returns right after CloseComm, so the TCP branch
        /// runs only when no serial link is flagged open. The flag of the closed link is cleared,
        /// so a second call, for example from the finalizer after an explicit Dispose, closes
        /// nothing.
        /// </summary>
        public void Dispose()
        {
            // One local serves both branches, and each branch gives it a new zeroed block. Nothing
            // from the caller's earlier parameters reaches the close call.
            CardParameter card;
            if (m_bComOpen)
            {
                card = new CardParameter(true);
                // m_nComPort was parsed from at most three characters, so its decimal text fits
                // the three-byte field again. Leading zeros are not kept: "01" was stored as 1 and
                // is sent as "1".
                card.ComPort = m_nComPort.ToString().ToCharArray();
                // The CloseComm result is not checked, and the flag is cleared whatever the
                // library reports.
                CloseComm(ref card, m_nDeviceType);
                m_bComOpen = false;
                return;
            }

            if (m_bTcpConnected)
            {
                // Address and port are the NUL-stripped strings saved by ConnectTcp. They are
                // re-encoded into a zeroed block and sent with the last recorded device type.
                card = new CardParameter(true);
                card.IpAddress = m_strTcpAddr.ToCharArray();
                card.IpPort = m_strPort.ToCharArray();
                // As in the serial branch, the DisConnectEx result is ignored and the flag is
                // cleared regardless.
                DisConnectEx(ref card, m_nDeviceType);
                m_bTcpConnected = false;
            }
        }

        #region 门禁相关函数

        /// <summary>
        ///COM口连接是否成功
        /// </summary>        
        public bool ComIsOpen
        {
            // Reports the serial flag only and reflects the last native result, not a live check
            // of the port. The TCP flag has no accessor in this class.
            get { return m_bComOpen; }
        }

        /// <summary>
        /// char[]转换为string(因字符数组后面会有0x00，所以单独做了处理)
        /// </summary>
        /// <param name="chArr">要转换的char[]</param>
        /// <returns>返回转换后的string</returns>
        public static string ToString(char[] chArr)
        {
            // Drops every '\0', not only trailing ones, so {'1','\0','2'} becomes "12". A null
            // array throws NullReferenceException when Length is read. As a static method with a
            // char[] parameter it overloads object.ToString(), and calls such as
            // ToString(lParam.ComPort) inside the class resolve here.
            string strReturn = "";
            for (int i = 0; i < chArr.Length; i++)
            {
                if (chArr[i] != '\0')
                {
                    // Appends one kept character at a time. For the 1024-character Baudrate buffer
                    // that means up to 1024 concatenations.
                    strReturn += chArr[i];
                }
            }
            return strReturn;
        }

        /// <summary>
        /// 根据失败代码显示错误信息
        /// </summary>
        /// <param name="ErrNum">错误代码</param>
        /// <returns>返回错误信息</returns>
        public string GetErrMessage(int ErrNum)
        {
            // The cast does no checking: any int becomes a Result, and values with no member, such
            // as 0 or 112, get the default message. No instance state is read, so a given code
            // yields the same text on every Card.
            string strMessage = "";
            switch ((Result)ErrNum)
            {
                case Result.Failed:
                    strMessage = "設備未連線，請檢查";
                    break;
                case Result.NotSupportDevice:
                    strMessage = "不支持該類型設備";
                    break;
                case Result.NotSupportInterface:
                    strMessage = "該設備不支持該接口";
                    break;
                case Result.NoResponse:
                    strMessage = "設備無響應";
                    break;
                case Result.ParamError:
                    strMessage = "參數錯誤";
                    break;
                // Success has a message too, so the text for any return can be shown without first
                // testing for 105.
                case Result.Success:
                    strMessage = "調用成功";
                    break;
                case Result.ComNotOpened:
                    strMessage = "串口沒打開";
                    break;
                case Result.OpenFileError:
                    strMessage = "打開文件錯誤";
                    break;
                case Result.ParamErrorReSend:
                    strMessage = "通訊參數錯誤，要求重發";
                    break;
                case Result.ChecksumError:
                    strMessage = "數據校驗錯誤";
                    break;
                case Result.CreateThreadError:
                    strMessage = "創建線程錯誤";
                    break;
                case Result.DeviceBusy:
                    strMessage = "設備忙";
                    break;
                case Result.CommunicateFailed:
                    strMessage = "啟動通訊失敗";
                    break;
                case Result.SendDataFailed:
                    strMessage = "發送數據失敗";
                    break;
                // Reached for every code outside the fourteen members, negative numbers included.
                default:
                    strMessage = "異常錯誤";
                    break;
            }
            return strMessage;
        }

        /// <summary>
        /// COM口连接函数
        /// </summary>
        /// <param name="lParam">串口参数</param>
        /// <param name="nType">设备类型</param>
        /// <returns>成功与否</returns>
        public short OpenCom(ref CardParameter lParam, short nType)
        {
            // The native OpenComm runs only when no port is flagged open or when the requested
            // port or device type differs. In the second case the old port is closed first.
            short nResult = 0;
            if (m_bComOpen)//如果上次的连接没有断开，先断开，再连接 
            {
                //如果可以保证不会再打开相同的串口，可以不做下面的判断 
                if ((m_nComPort == Convert.ToInt16(ToString(lParam.ComPort))) && m_nDeviceType == nType)
                {
                    // A repeat call for the same port number and device type returns 105 without
                    // calling OpenComm, so the machine number and the 1024-byte buffer in lParam
                    // are not sent again. Ports compare as numbers, so "01" and "1" count as the
                    // same port. The Convert.ToInt16 in this comparison throws FormatException
                    // when ComPort holds no digits, for example empty text.
                    return (short)Result.Success;//105 
                }
                // Closes the old port with a fresh block that names only the stored port, and with
                // the stored device type rather than nType. The CloseComm result is ignored, and
                // m_bComOpen stays true until the OpenComm result below replaces it.
                CardParameter lp = new CardParameter(true);
                lp.ComPort = m_nComPort.ToString().ToCharArray();
                CloseComm(ref lp, m_nDeviceType);
            }

            //记录串口参数 
            m_nDeviceType = nType;
            // This parse runs after the device type is assigned. A FormatException here, from
            // empty or non-numeric ComPort text, leaves m_nDeviceType already changed while
            // m_nComPort and m_bComOpen keep their old values.
            m_nComPort = Convert.ToInt16(ToString(lParam.ComPort));

            // lParam is passed on by ref, so whatever the library writes into its buffers is
            // marshalled back into the caller's struct.
            nResult = OpenComm(ref lParam, nType);
            // Any code other than 105 leaves the flag false, even if the previous port was just
            // closed. After a failed reopen, Dispose makes no serial call while m_nComPort already
            // names the new port.
            if (nResult == (short)Result.Success) { m_bComOpen = true; }
            else { m_bComOpen = false; }

            // Returns the raw library code, which GetErrMessage can turn into text.
            return nResult;
        }

        /// <summary>
        /// 关闭COM口函数
        /// </summary>
        /// <param name="lParam">串口参数</param>
        /// <param name="nType">设备类型</param>
        /// <returns>成功与否</returns>
        public short CloseCom(ref CardParameter lParam, short nType)
        {
            short nResult = 0;
            if (m_bComOpen)
            {
                // Closes with the caller's lParam and nType, not with m_nComPort and
                // m_nDeviceType, so the caller has to pass the port that OpenCom opened. The flag
                // is cleared whichever port lParam names.
                nResult = CloseComm(ref lParam, nType);
                // Cleared whatever CloseComm returned; the returned code is the only sign that the
                // close failed.
                m_bComOpen = false;
            }
            else
            {
                // With no port flagged open, the call makes no native call, so a second CloseCom
                // also returns 105.
                nResult = (short)Result.Success;
            }

            return nResult;
        }

        /// <summary>
        /// 连接设备（现有设备型号CM60/CM60-A/CM7000，通讯方式有串行口/TCP/无线电台）
        /// </summary>
        /// <param name="lParam">系统参数</param>
        /// <param name="nType">设备类型</param>
        /// <returns>成功与否</returns>
        public short ConnectTcp(ref CardParameter lParam, short nType)
        {
            // ConnectEx runs only when no link is flagged connected or when the address, port or
            // device type differs. In the second case the old link is disconnected first.
            short nResult = 0;
            if (m_bTcpConnected)//如果上次的连接没有断开，先断开，再连接 
            {
                //如果可以保证不会再打开相同的连接，可以不做下面的判断 
                if (m_strTcpAddr == ToString(lParam.IpAddress) && m_nDeviceType == nType && m_strPort == ToString(lParam.IpPort))
                {
                    // A repeat connect matches on the exact text of address and port plus the
                    // device type, and returns 105 with nothing sent to the library. The texts are
                    // compared after NUL stripping. An address written with leading zeros in one
                    // part therefore counts as a different target and causes a disconnect and
                    // reconnect.
                    return (short)Result.Success;//105 
                }
                // Disconnects using the stored address, port and device type. The DisConnectEx
                // result is ignored, and the flag stays set until ConnectEx answers.
                CardParameter lp = new CardParameter(true);
                lp.IpAddress = m_strTcpAddr.ToCharArray();
                lp.IpPort = m_strPort.ToCharArray();
                DisConnectEx(ref lp, m_nDeviceType);
            }

            //记录TCP参数 
            m_nDeviceType = nType;
            // Stored before ConnectEx runs, so after a failed connect these fields hold the target
            // that failed. A later call with the same values still reaches ConnectEx, because
            // m_bTcpConnected is false.
            m_strTcpAddr = ToString(lParam.IpAddress);
            m_strPort = ToString(lParam.IpPort);

            // As in OpenCom, lParam goes to the library by ref and may come back with changed
            // buffers.
            nResult = ConnectEx(ref lParam, nType);
            // Only 105 sets the flag. After any other result, Dispose and DisConnectTcp make no
            // native TCP call.
            if (nResult == (short)Result.Success) { m_bTcpConnected = true; }
            else { m_bTcpConnected = false; }

            return nResult;
        }

        /// <summary>
        /// 关闭TCP连接
        /// </summary>
        /// <param name="lParam">系统参数</param>
        /// <param name="nType">设备类型</param>
        /// <returns>成功与否</returns>
        public short DisConnectTcp(ref CardParameter lParam, short nType)
        {
            short nResult = 0;
            if (m_bTcpConnected)
            {
                // Uses the caller's address, port and type, not the stored ones. The stored
                // address and port survive the flag being cleared and are replaced only by the
                // next ConnectTcp.
                nResult = DisConnectEx(ref lParam, nType);
                // Cleared whatever DisConnectEx returned, so only the returned code shows a failed
                // disconnect.
                m_bTcpConnected = false;
            }
            else
            {
                // With no link flagged, 105 comes back without a native call, so calling twice
                // gives 105 both times.
                nResult = (short)Result.Success;
            }

            return nResult;
        }
        #endregion

        #region FP机部分


        /// <summary>
        /// 开启设备、连接设备，本函数执行成功之后，才能使用其他功能
        /// </summary>
        public override bool OpenDevice()
        {
            // Opens neither link and reads neither m_bComOpen nor m_bTcpConnected. On this class,
            // serial and TCP links are opened only by OpenCom and ConnectTcp.
            return false;
        }

        // Like OpenDevice, the members below do nothing on this class and say so: false, an
        // empty list or Status, or DateTime.MinValue.
        public override Status GetStatus()
        {
            // A new Status on each call, built from no field of this Card.
            return new Status();
        }

        public override Status GetStatusO()
        {
            // Same as GetStatus; no device query is made.
            return new Status();
        }

        public override System.Collections.Generic.List<Record> GetNewlyRecords()
        {
            // A fresh empty list on each call, so a caller that adds to it does not change later
            // results.
            return new System.Collections.Generic.List<Record>();
        }

        public override bool GetGeneralLogDataO(Record record)
        {
            // record is returned exactly as passed, with nothing filled in.
            return false;
        }

        public override bool GetAllGLogDataO(Record record)
        {
            return false;
        }

        public override System.Collections.Generic.List<Record> GetAllRecords()
        {
            // No native Collect or CollectAll call is made, so nothing is read from a controller.
            return new System.Collections.Generic.List<Record>();
        }

        public override System.Collections.Generic.List<SuperRecord> GetNewlySuperRecords()
        {
            // A new empty list each time; the static CollectAll entry point is not called.
            return new System.Collections.Generic.List<SuperRecord>();
        }

        public override bool ReadGeneralLogData()
        {
            // None of the static record-reading entry points run from here.
            return false;
        }

        public override bool ReadAllGLogData()
        {
            return false;
        }

        public override bool ReadSuperLogData()
        {
            return false;
        }

        public override bool ReadAllSLogData()
        {
            return false;
        }

        public override System.Collections.Generic.List<SuperRecord> GetAllSuperRecords()
        {
            return new System.Collections.Generic.List<SuperRecord>();
        }

        /// <summary>
        /// enroll is neither read nor filled.
        /// </summary>
        public override bool GetEnroll(Enroll enroll)
        {
            return false;
        }

        public override bool GetEnrollO(Enroll enroll)
        {
            return false;
        }

        /// <summary>
        /// Nothing is written to a device, and enroll is left unchanged.
        /// </summary>
        public override bool SetEnroll(Enroll enroll)
        {
            return false;
        }

        public override bool SetEnrollO(Enroll enroll)
        {
            return false;
        }

        /// <summary>
        /// isOpened is ignored, as it is in every override of this class that takes it.
        /// </summary>
        public override bool DelEnroll(Enroll enroll, bool isOpened)
        {
            return false;
        }

        public override System.Collections.Generic.List<Enroll> GetAllEnroll()
        {
            return new System.Collections.Generic.List<Enroll>();
        }

        public override System.Collections.Generic.List<Enroll> GetAllEnrollO()
        {
            return new System.Collections.Generic.List<Enroll>();
        }

        /// <summary>
        /// None of the static delete entry points are called from here.
        /// </summary>
        public override bool EmptyAllEnroll()
        {
            return false;
        }

        public override bool GetUserName(Enroll enroll, bool isOpened)
        {
            return false;
        }

        public override bool SetUserName(Enroll enroll)
        {
            return false;
        }

        public override bool GetUserLongName(Enroll enroll, bool isOpened)
        {
            return false;
        }

        public override bool SetUserLongName(Enroll enroll, bool isOpened)
        {
            return false;
        }

        public override bool SetUserNameO(Enroll enroll)
        {
            return false;
        }

        /// <summary>
        /// DeleteRecordAll and the other static delete calls are not used; stored records on a
        /// controller stay as they are.
        /// </summary>
        public override bool EmptyAllRecords()
        {
            return false;
        }

        public override bool EmptyAllSuperRecords()
        {
            return false;
        }

        /// <summary>
        /// Leaves both flags as they are. An open serial port or TCP link stays open until
        /// CloseCom, DisConnectTcp or Dispose.
        /// </summary>
        public override bool CloseDevice()
        {
            return false;
        }

        public override DateTime GetDateTime()
        {
            // Callers can test the result against DateTime.MinValue. The controller clock is
            // reachable only through the static GetCtrlDatetime entry point.
            return DateTime.MinValue;
        }

        public override bool SetDateTime(bool isOpened)
        {
            // SetCtrlDatetime is not called, so no clock is set.
            return false;
        }

        public override bool Shutdown()
        {
            // Neither Stopx nor any close call runs, and the link flags are untouched.
            return false;
        }

        public override bool ClearKeeperData()
        {
            return false;
        }

        public override bool ModifyPrivilege(Enroll enroll)
        {
            return false;
        }

        public override bool ModifyPrivilegeO(Enroll enroll)
        {
            return false;
        }

        public override bool SetPassTime(System.Collections.Generic.List<TimeSpan> times)
        {
            return false;
        }

        public override bool GetPassTime(System.Collections.Generic.List<TimeSpan> times)
        {
            return false;
        }

        public override bool SetGroupTime(byte[] bytes)
        {
            return false;
        }

        /// <summary>
        /// The ref array keeps whatever reference and contents the caller passed in.
        /// </summary>
        public override bool GetGroupTime(ref byte[] bytes)
        {
            return false;
        }

        public override bool SetTimeZone(byte[] bytes)
        {
            return false;
        }

        public override bool GetTimeZone(ref byte[] bytes)
        {
            return false;
        }

        public override bool SetLockGroup(int[] data)
        {
            return false;
        }

        /// <summary>
        /// data comes back as passed, including a null reference.
        /// </summary>
        public override bool GetLockGroup(ref int[] data)
        {
            return false;
        }

        /// <summary>
        /// This override shares its name with the native static SetBellTime. The compiler chooses
        /// by argument list: (byte[], int, bool) lands here and (ref CardParameter, int) goes to
        /// the library.
        /// </summary>
        public override bool SetBellTime(byte[] bytes, int bellRepeatTimes, bool isOpened)
        {
            return false;
        }

        /// <summary>
        /// Both ref arguments come back unchanged.
        /// </summary>
        public override bool GetBellTime(ref byte[] bytes, ref int bellRepeatTimes, bool isOpened)
        {
            return false;
        }

        public override bool SetDoorKey(AccessControlSettings settings)
        {
            return false;
        }

        public override bool GetDoorKey(AccessControlSettings settings)
        {
            return false;
        }

        public override bool SetUserCtrl(Enroll enroll, bool isOpened)
        {
            return false;
        }

        public override bool GetUserCtrl(Enroll enroll)
        {
            return false;
        }

        public override bool SetUserBirthday(Enroll enroll, DateTime birthday, int flag, bool isOpened)
        {
            return false;
        }

        public override bool GetMonitoringRecord(Record record)
        {
            return false;
        }

        /// <summary>
        /// Calls none of InitSocket, OpenCom or ConnectTcp, so no link is opened.
        /// </summary>
        public override bool OpenCommunication()
        {
            return false;
        }

        public override bool GetDoorStatus(ref int value)
        {
            // value is left as the caller set it.
            return false;
        }

        public override bool SetDoorStatus(int value, bool isOpened)
        {
            return false;
        }

        public override bool GetProductCode(ref string code, bool isOpened)
        {
            // code keeps the caller's value, which may be null.
            return false;
        }

        public override bool GetDeviceText(ref string name, bool isOpened)
        {
            return false;
        }

        public override bool SetDeviceText(string name, bool isOpened)
        {
            return false;
        }

        public override bool GetDeviceInfo(int info, ref byte[] data, bool isOpened)
        {
            // data is not replaced, so its reference and contents stay as passed.
            return false;
        }

        public override bool SetDeviceInfo(int info, byte[] data, bool isOpened)
        {
            return false;
        }

        public override bool SetDeviceDisplay(int GBK, bool isOpened)
        {
            // The GBK argument is not used.
            return false;
        }

        /// <summary>
        /// Empty body: no link is closed and neither flag changes, unlike CloseCom, DisConnectTcp
        /// and Dispose.
        /// </summary>
        public override void CloseCommunication()
        {
        }

        #endregion
    }
}
