/*
 * Hosts an ActiveX control, identified by the CLSID in the class attributes, inside a Windows
 * Forms AxHost and exposes its _DSBXPC interface as .NET properties, methods and events. AxHost
 * drives the setup: AttachInterfaces stores the control's typed interface in ocx, CreateSink
 * connects an AxSBXPCEventMulticaster to the control's _DSBXPCEvents connection point, and
 * DetachSink later disconnects it. Every property and method first checks that ocx is set,
 * throwing InvalidActiveXStateException otherwise. It then forwards its arguments unchanged,
 * returns the control's result and lets the control write back into any ref arguments. The two
 * events keep their handlers in private delegate fields, which the internal RaiseOn methods
 * invoke.
 */
namespace AxSBXPCLib {
    
    
    /// <summary>
    /// Represents the runtime view of the ActiveX control named AxSBXPC.
    /// </summary>
    [System.ComponentModel.DefaultEvent("OnReceiveEvent")]
    [System.ComponentModel.DesignTimeVisible(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{2894e36d-6941-48e0-abf9-0d38241884fb}")]
    public class AxSBXPC : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Typed interface of the hosted control. It is null until AttachInterfaces successfully
        /// casts the result of GetOcx, and every public member checks it before use, so a null
        /// value means the control cannot be called yet.
        /// </summary>
        private SBXPCLib._DSBXPC ocx;
        
        /// <summary>
        /// Sink object built in CreateSink with a reference back to this wrapper. This object, not
        /// the wrapper itself, is what gets registered with the control's connection point for
        /// _DSBXPCEvents.
        /// </summary>
        private AxSBXPCEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection between the control and eventMulticaster, created in CreateSink and
        /// disconnected in DetachSink. It stays null if CreateSink fails before the assignment
        /// completes.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Backing delegate for OnReceiveEvent. It is null while no handler is subscribed, and
        /// RaiseOnOnReceiveEvent checks for that before invoking.
        /// </summary>
        private _DSBXPCEvents_OnReceiveEventEventHandler _DSBXPCEvents_OnReceiveEventEvent;
        
        /// <summary>
        /// Backing delegate for OnReceiveEventXML, separate from the plain event's field so the two
        /// events keep independent handler lists.
        /// </summary>
        private _DSBXPCEvents_OnReceiveEventXMLEventHandler _DSBXPCEvents_OnReceiveEventXMLEvent;
        
        /// <summary>
        /// Passes the control's CLSID to AxHost, which uses it to create the ActiveX object. The
        /// string is the same GUID given in the ClsidAttribute on the class.
        /// </summary>
        public AxSBXPC() : 
                base("2894e36d-6941-48e0-abf9-0d38241884fb") {
            // Registers AboutBox so AxHost can show the control's About dialog on request. That
            // call goes through the same ocx guard as every other member, so it throws if the
            // control is not attached yet.
            SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(AboutBox));
        }
        
        /// <summary>
        /// Hidden stops the Windows Forms designer from serializing this property into form
        /// initialization code, so setting it is left to runtime code. DispId 1 ties it to the
        /// member's dispatch id on the control's interface.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1)]
        public virtual int CommPort {
            get {
                // This guard is repeated in every member. Until AttachInterfaces has set ocx,
                // including after a failed cast there, any access fails here with a descriptive
                // exception rather than a NullReferenceException.
                if ((this.ocx == null)) {
                    // The member name and the PropertyGet kind are carried in the exception, so a
                    // failure report shows which member was read.
                    throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("CommPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The value is read from the control on every get. Nothing is cached in this
                // class.
                return this.ocx.CommPort;
            }
            set {
                if ((this.ocx == null)) {
                    // Write attempts report PropertySet, which distinguishes them from failed
                    // reads of the same property.
                    throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("CommPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value goes to the control as given. The wrapper does no range check, so any
                // validation happens inside the control.
                this.ocx.CommPort = value;
            }
        }
        
        /// <summary>
        /// Follows the same guarded get and set pattern as CommPort, with dispatch id 2. The order
        /// of the two attributes has no effect.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int Baudrate {
            get {
                if ((this.ocx == null)) {
                    throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("Baudrate", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Baudrate;
            }
            set {
                if ((this.ocx == null)) {
                    throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("Baudrate", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Any int the caller supplies reaches the control unchanged.
                this.ocx.Baudrate = value;
            }
        }
        
        /// <summary>
        /// Boolean property with dispatch id 3, also hidden from designer serialization, and
        /// forwarded to the control on every get and set.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(3)]
        public virtual bool ReadMark {
            get {
                if ((this.ocx == null)) {
                    throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadMark", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ReadMark;
            }
            set {
                if ((this.ocx == null)) {
                    throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadMark", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ReadMark = value;
            }
        }
        
        /// <summary>
        /// Custom add and remove accessors store subscribers in _DSBXPCEvents_OnReceiveEventEvent,
        /// the field that RaiseOnOnReceiveEvent reads.
        /// </summary>
        public event _DSBXPCEvents_OnReceiveEventEventHandler OnReceiveEvent {
            // Synchronized makes the accessor lock on this instance while it runs. Two concurrent
            // subscriptions therefore cannot both read the old delegate and lose one handler;
            // remove carries the same attribute.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine returns value itself when the field is null, and a new combined
                // delegate otherwise. Subscribing the same handler twice makes it run twice per
                // event.
                this._DSBXPCEvents_OnReceiveEventEvent = ((_DSBXPCEvents_OnReceiveEventEventHandler)(System.Delegate.Combine(this._DSBXPCEvents_OnReceiveEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove takes out the last matching occurrence and returns null once the
                // list is empty, which restores the no-handler state the raise method checks.
                // Removing a handler that was never added leaves the list unchanged.
                this._DSBXPCEvents_OnReceiveEventEvent = ((_DSBXPCEvents_OnReceiveEventEventHandler)(System.Delegate.Remove(this._DSBXPCEvents_OnReceiveEventEvent, value)));
            }
        }
        
        /// <summary>
        /// XML counterpart of OnReceiveEvent, built the same way with its own synchronized
        /// accessors and backing field.
        /// </summary>
        public event _DSBXPCEvents_OnReceiveEventXMLEventHandler OnReceiveEventXML {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this._DSBXPCEvents_OnReceiveEventXMLEvent = ((_DSBXPCEvents_OnReceiveEventXMLEventHandler)(System.Delegate.Combine(this._DSBXPCEvents_OnReceiveEventXMLEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this._DSBXPCEvents_OnReceiveEventXMLEvent = ((_DSBXPCEvents_OnReceiveEventXMLEventHandler)(System.Delegate.Remove(this._DSBXPCEvents_OnReceiveEventXMLEvent, value)));
            }
        }
        
        /// <summary>
        /// Both lpszXML and pData are passed by reference, so after the call the caller's variables
        /// hold whatever the control wrote into them. dwLen and the tag name go in by value, and
        /// the bool result is returned without interpretation.
        /// </summary>
        public virtual bool XML_ParseBinaryWord(ref string lpszXML, string lpszTagname, ref ushort pData, int dwLen) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_ParseBinaryWord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_ParseBinaryWord(ref lpszXML, lpszTagname, ref pData, dwLen);
            return retVal;
        }
        
        /// <summary>
        /// Same call shape as XML_ParseBinaryWord, with an int as the ref target. The control's
        /// bool is returned unchanged.
        /// </summary>
        public virtual bool XML_ParseBinaryLong(ref string lpszXML, string lpszTagname, ref int pData, int dwLen) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_ParseBinaryLong", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_ParseBinaryLong(ref lpszXML, lpszTagname, ref pData, dwLen);
            return retVal;
        }
        
        /// <summary>
        /// String-target variant. pData is ref, so the caller's string variable can be replaced by
        /// the control, while dwLen is passed through untouched.
        /// </summary>
        public virtual bool XML_ParseBinaryUnicode(ref string lpszXML, string lpszTagname, ref string pData, int dwLen) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_ParseBinaryUnicode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_ParseBinaryUnicode(ref lpszXML, lpszTagname, ref pData, dwLen);
            return retVal;
        }
        
        /// <summary>
        /// lpszXML is ref because the control can hand back a different string. Callers must pass a
        /// variable and read it again after the call.
        /// </summary>
        public virtual bool XML_AddInt(ref string lpszXML, string lpszTagname, int nValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_AddInt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_AddInt(ref lpszXML, lpszTagname, nValue);
            return retVal;
        }
        
        /// <summary>
        /// Same shape as XML_AddInt: a tag name and a 32-bit int go in, lpszXML comes back through
        /// ref, and the control's bool is the result.
        /// </summary>
        public virtual bool XML_AddLong(ref string lpszXML, string lpszTagname, int dwValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_AddLong", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_AddLong(ref lpszXML, lpszTagname, dwValue);
            return retVal;
        }
        
        /// <summary>
        /// bValue is passed by value. Only lpszXML can change as a result of this call.
        /// </summary>
        public virtual bool XML_AddBoolean(ref string lpszXML, string lpszTagname, bool bValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_AddBoolean", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_AddBoolean(ref lpszXML, lpszTagname, bValue);
            return retVal;
        }
        
        /// <summary>
        /// lpszValue is passed by value, so in this call only lpszXML can be replaced by the
        /// control.
        /// </summary>
        public virtual bool XML_AddString(ref string lpszXML, string lpszTagname, string lpszValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_AddString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_AddString(ref lpszXML, lpszTagname, lpszValue);
            return retVal;
        }
        
        /// <summary>
        /// dwData is a ref byte, so the control gets the caller's byte variable by reference and
        /// may write into it. dwLen is forwarded as given, with no check against anything here.
        /// </summary>
        public virtual bool XML_AddBinaryByte(ref string lpszXML, string lpszTagname, ref byte dwData, int dwLen) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_AddBinaryByte", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_AddBinaryByte(ref lpszXML, lpszTagname, ref dwData, dwLen);
            return retVal;
        }
        
        /// <summary>
        /// Word variant of XML_AddBinaryByte, with dwData as a ref ushort. The same rules apply to
        /// lpszXML and dwLen.
        /// </summary>
        public virtual bool XML_AddBinaryWord(ref string lpszXML, string lpszTagname, ref ushort dwData, int dwLen) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_AddBinaryWord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_AddBinaryWord(ref lpszXML, lpszTagname, ref dwData, dwLen);
            return retVal;
        }
        
        /// <summary>
        /// Int variant of the same pattern. Because lpszXML and dwData are both ref, either may
        /// differ after the call.
        /// </summary>
        public virtual bool XML_AddBinaryLong(ref string lpszXML, string lpszTagname, ref int dwData, int dwLen) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_AddBinaryLong", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_AddBinaryLong(ref lpszXML, lpszTagname, ref dwData, dwLen);
            return retVal;
        }
        
        /// <summary>
        /// Unlike the other AddBinary methods, this one takes no length argument. lpszData is a ref
        /// string, so the control may also replace the caller's data string.
        /// </summary>
        public virtual bool XML_AddBinaryUnicode(ref string lpszXML, string lpszTagname, ref string lpszData) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_AddBinaryUnicode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_AddBinaryUnicode(ref lpszXML, lpszTagname, ref lpszData);
            return retVal;
        }
        
        /// <summary>
        /// Only lpszXML is ref. The message, width, height and font descriptor are plain inputs
        /// forwarded without checks, so a zero or negative size reaches the control unchanged.
        /// </summary>
        public virtual bool XML_AddBinaryGlyph(ref string lpszXML, string lpszMessage, int width, int height, string lpszFontDescriptor) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_AddBinaryGlyph", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_AddBinaryGlyph(ref lpszXML, lpszMessage, width, height, lpszFontDescriptor);
            return retVal;
        }
        
        /// <summary>
        /// This is also the delegate registered in the constructor, so an About request from AxHost
        /// ends up here and throws the same InvalidActiveXStateException while ocx is unset.
        /// </summary>
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// All three ints go in by value, and lpszUserName is ref. The caller reads the returned
        /// text from that variable and the success flag from the bool.
        /// </summary>
        public virtual bool GetDepartName(int dwMachineNumber, int dwDepartNumber, int dwDepartOrDaigong, ref string lpszUserName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDepartName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetDepartName(dwMachineNumber, dwDepartNumber, dwDepartOrDaigong, ref lpszUserName);
            return retVal;
        }
        
        /// <summary>
        /// Same parameters as GetDepartName. lpszUserName is still passed by ref, so the control
        /// may change the caller's string even on a set.
        /// </summary>
        public virtual bool SetDepartName(int dwMachineNumber, int dwDepartNumber, int dwDepartOrDaigong, ref string lpszUserName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDepartName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetDepartName(dwMachineNumber, dwDepartNumber, dwDepartOrDaigong, ref lpszUserName);
            return retVal;
        }
        
        /// <summary>
        /// Forwards five ints in their declared order with no checks. The bool result is the only
        /// status this call returns.
        /// </summary>
        public virtual bool Open_EXT(int dwMachineNumber, int dwCommMode, int dwPassWord, int lParam1, int lParam2) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("Open_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.Open_EXT(dwMachineNumber, dwCommMode, dwPassWord, lParam1, lParam2);
            return retVal;
        }
        
        /// <summary>
        /// Returns nothing, so the only failure this wrapper can report is the
        /// InvalidActiveXStateException raised while ocx is null.
        /// </summary>
        public virtual void Close_EXT() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("Close_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Close_EXT();
        }
        
        /// <summary>
        /// Returns the control's int result directly. The wrapper neither interprets it nor
        /// performs any search of its own.
        /// </summary>
        public virtual int SearchSerialBaudrate_EXT(int dwPortNumber, int dwMachineNumber, int dwPassWord) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SearchSerialBaudrate_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.SearchSerialBaudrate_EXT(dwPortNumber, dwMachineNumber, dwPassWord);
            return retVal;
        }
        
        /// <summary>
        /// Takes no arguments and returns the control's int unchanged. This class keeps no state
        /// between this call and GetAllUserID_EXT.
        /// </summary>
        public virtual int ReadAllUserID_EXT() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadAllUserID_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.ReadAllUserID_EXT();
            return retVal;
        }
        
        /// <summary>
        /// pAllIDInfo is a single ref int. Both the int return value and anything written into
        /// pAllIDInfo come from the control.
        /// </summary>
        public virtual int GetAllUserID_EXT(ref int pAllIDInfo) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAllUserID_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.GetAllUserID_EXT(ref pAllIDInfo);
            return retVal;
        }
        
        /// <summary>
        /// dwUserID and dwInfo go in by value. pData is ref, so its starting value is sent to the
        /// control and it holds whatever the control writes back.
        /// </summary>
        public virtual bool GetUserInfo_EXT(int dwUserID, int dwInfo, ref int pData) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetUserInfo_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetUserInfo_EXT(dwUserID, dwInfo, ref pData);
            return retVal;
        }
        
        /// <summary>
        /// Set counterpart of GetUserInfo_EXT. pData is still ref, so the caller's variable may
        /// hold a different value after the call.
        /// </summary>
        public virtual bool SetUserInfo_EXT(int dwUserID, int dwInfo, ref int pData) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetUserInfo_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetUserInfo_EXT(dwUserID, dwInfo, ref pData);
            return retVal;
        }
        
        /// <summary>
        /// dwCount and dwReadPos are both ref. Their current values are sent in, and they can come
        /// back changed together with the bool result.
        /// </summary>
        public virtual bool GetLogCount_EXT(int dwLogType, ref int dwCount, ref int dwReadPos) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLogCount_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetLogCount_EXT(dwLogType, ref dwCount, ref dwReadPos);
            return retVal;
        }
        
        /// <summary>
        /// Four arguments are forwarded in the control's parameter order. pData is a ref int, and
        /// the int result is returned unchanged.
        /// </summary>
        public virtual int GetSuperLog_EXT(int dwStartPos, int dwCount, int dwMarkReadPos, ref int pData) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSuperLog_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.GetSuperLog_EXT(dwStartPos, dwCount, dwMarkReadPos, ref pData);
            return retVal;
        }
        
        /// <summary>
        /// Mirrors GetSuperLog_EXT for the general-log call, with the same argument order, the same
        /// ref pData and an int result.
        /// </summary>
        public virtual int GetGeneralLog_EXT(int dwStartPos, int dwCount, int dwMarkReadPos, ref int pData) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetGeneralLog_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.GetGeneralLog_EXT(dwStartPos, dwCount, dwMarkReadPos, ref pData);
            return retVal;
        }
        
        /// <summary>
        /// dwStatus is passed by value and pData by ref. The bool result and pData are both the
        /// control's output.
        /// </summary>
        public virtual bool GetDeviceStatus_EXT(int dwStatus, ref int pData) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceStatus_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetDeviceStatus_EXT(dwStatus, ref pData);
            return retVal;
        }
        
        /// <summary>
        /// Same shape as GetDeviceStatus_EXT, keyed by dwInfo instead of dwStatus.
        /// </summary>
        public virtual bool GetDeviceInfo_EXT(int dwInfo, ref int pData) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceInfo_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetDeviceInfo_EXT(dwInfo, ref pData);
            return retVal;
        }
        
        /// <summary>
        /// Unlike SetDeviceInfo further down, the value here travels by ref, so the control may
        /// also write into the caller's variable.
        /// </summary>
        public virtual bool SetDeviceInfo_EXT(int dwInfo, ref int pData) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDeviceInfo_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetDeviceInfo_EXT(dwInfo, ref pData);
            return retVal;
        }
        
        /// <summary>
        /// Takes a start position and a count by value, with pData by ref. The int result comes
        /// straight from the control.
        /// </summary>
        public virtual int GetPhotoList_EXT(int dwStartPos, int dwCount, ref int pData) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPhotoList_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.GetPhotoList_EXT(dwStartPos, dwCount, ref pData);
            return retVal;
        }
        
        /// <summary>
        /// pfilename is passed by value, and pData is a ref int with nSize alongside it. The int
        /// result is returned unchanged.
        /// </summary>
        public virtual int GetDataFile_EXT(int dwfiletype, string pfilename, ref int pData, int nSize) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDataFile_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.GetDataFile_EXT(dwfiletype, pfilename, ref pData, nSize);
            return retVal;
        }
        
        /// <summary>
        /// Same arguments as GetDataFile_EXT, but the control's result here is a bool rather than
        /// an int.
        /// </summary>
        public virtual bool SetDataFile_EXT(int dwfiletype, string pfilename, ref int pData, int nSize) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDataFile_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetDataFile_EXT(dwfiletype, pfilename, ref pData, nSize);
            return retVal;
        }
        
        /// <summary>
        /// bEnable is an int, not a bool, so any int value reaches the control, not just 0 and 1.
        /// </summary>
        public virtual bool EnableDevice_EXT(int bEnable) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableDevice_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.EnableDevice_EXT(bEnable);
            return retVal;
        }
        
        /// <summary>
        /// Forwards a single int action code and returns the control's bool unchanged.
        /// </summary>
        public virtual bool PowerControl_EXT(int dwPowerAction) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("PowerControl_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.PowerControl_EXT(dwPowerAction);
            return retVal;
        }
        
        /// <summary>
        /// Forwards dwDataKind by value. Whatever the call does to the device is decided by the
        /// control, not by this wrapper.
        /// </summary>
        public virtual bool EmptyData_EXT(int dwDataKind) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("EmptyData_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.EmptyData_EXT(dwDataKind);
            return retVal;
        }
        
        /// <summary>
        /// pData is a ref int with nSize passed beside it. The bool result is the only status this
        /// wrapper returns.
        /// </summary>
        public virtual bool UpgradeFirmware_EXT(ref int pData, int nSize) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("UpgradeFirmware_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.UpgradeFirmware_EXT(ref pData, nSize);
            return retVal;
        }
        
        /// <summary>
        /// Returns the control's int as is. This wrapper keeps no error state of its own.
        /// </summary>
        public virtual int GetLastError_EXT() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLastError_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.GetLastError_EXT();
            return retVal;
        }
        
        /// <summary>
        /// srcIP is a plain int, forwarded without conversion or validation.
        /// </summary>
        public virtual bool StartEventCapture_EXT(int srcIP) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("StartEventCapture_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.StartEventCapture_EXT(srcIP);
            return retVal;
        }
        
        /// <summary>
        /// Void call forwarded once ocx is set. No result comes back to the caller.
        /// </summary>
        public virtual void StopEventCapture_EXT() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("StopEventCapture_EXT", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.StopEventCapture_EXT();
        }
        
        /// <summary>
        /// Three ints are forwarded in order and the control's bool is returned.
        /// </summary>
        public virtual bool StartEventCapture(int dwCommType, int dwParam1, int dwParam2) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("StartEventCapture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.StartEventCapture(dwCommType, dwParam1, dwParam2);
            return retVal;
        }
        
        /// <summary>
        /// Void counterpart of StartEventCapture. Only the ocx guard can make it throw here.
        /// </summary>
        public virtual void StopEventCapture() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("StopEventCapture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.StopEventCapture();
        }
        
        /// <summary>
        /// Returns the parsed int directly, with no separate success flag. lpszXML is ref and may
        /// be replaced by the control.
        /// </summary>
        public virtual int XML_ParseInt(ref string lpszXML, string lpszTagname) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_ParseInt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.XML_ParseInt(ref lpszXML, lpszTagname);
            return retVal;
        }
        
        /// <summary>
        /// Same shape as XML_ParseInt. The control's int result is passed back unchanged.
        /// </summary>
        public virtual int XML_ParseLong(ref string lpszXML, string lpszTagname) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_ParseLong", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.XML_ParseLong(ref lpszXML, lpszTagname);
            return retVal;
        }
        
        /// <summary>
        /// The returned bool is the control's result. This signature carries no separate success
        /// flag.
        /// </summary>
        public virtual bool XML_ParseBoolean(ref string lpszXML, string lpszTagname) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_ParseBoolean", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_ParseBoolean(ref lpszXML, lpszTagname);
            return retVal;
        }
        
        /// <summary>
        /// Unlike the numeric parse calls, this one returns a bool and delivers the value through
        /// the ref lpszValue. Callers read both after the call.
        /// </summary>
        public virtual bool XML_ParseString(ref string lpszXML, string lpszTagname, ref string lpszValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_ParseString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_ParseString(ref lpszXML, lpszTagname, ref lpszValue);
            return retVal;
        }
        
        /// <summary>
        /// Byte variant of XML_ParseBinaryWord, with pData as a ref byte and dwLen passed through.
        /// </summary>
        public virtual bool XML_ParseBinaryByte(ref string lpszXML, string lpszTagname, ref byte pData, int dwLen) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("XML_ParseBinaryByte", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.XML_ParseBinaryByte(ref lpszXML, lpszTagname, ref pData, dwLen);
            return retVal;
        }
        
        /// <summary>
        /// dwMachineNumber is the only input. The other five ints are ref, so their current values
        /// are sent in and may be overwritten before the bool returns.
        /// </summary>
        public virtual bool GetAllUserID(int dwMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnable) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAllUserID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetAllUserID(dwMachineNumber, ref dwEnrollNumber, ref dwEMachineNumber, ref dwBackupNumber, ref dwMachinePrivilege, ref dwEnable);
            return retVal;
        }
        
        /// <summary>
        /// lpszSerialNumber is ref, so the caller's variable receives the text produced by the
        /// control.
        /// </summary>
        public virtual bool GetSerialNumber(int dwMachineNumber, ref string lpszSerialNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSerialNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetSerialNumber(dwMachineNumber, ref lpszSerialNumber);
            return retVal;
        }
        
        /// <summary>
        /// Returns the control's int for the given machine number, with no mapping in this wrapper.
        /// </summary>
        public virtual int GetBackupNumber(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetBackupNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.GetBackupNumber(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Same pattern as GetSerialNumber: the machine number goes in and lpszProductCode is a ref
        /// string.
        /// </summary>
        public virtual bool GetProductCode(int dwMachineNumber, ref string lpszProductCode) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetProductCode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetProductCode(dwMachineNumber, ref lpszProductCode);
            return retVal;
        }
        
        /// <summary>
        /// Takes only a machine number and returns the control's bool. The wrapper adds no
        /// confirmation step of its own.
        /// </summary>
        public virtual bool ClearKeeperData(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearKeeperData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ClearKeeperData(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Forwarded unchanged, like ClearKeeperData. The bool comes from the control.
        /// </summary>
        public virtual bool EmptyEnrollData(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("EmptyEnrollData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.EmptyEnrollData(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Forwarded unchanged. Whatever this clears on the device is decided by the control.
        /// </summary>
        public virtual bool EmptyGeneralLogData(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("EmptyGeneralLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.EmptyGeneralLogData(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Same shape as EmptyGeneralLogData, calling the control's EmptySuperLogData.
        /// </summary>
        public virtual bool EmptySuperLogData(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("EmptySuperLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.EmptySuperLogData(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// lpszUserName is a ref object, so it is exchanged with the control as a variant and the
        /// caller must cast the result. GetUserName1 is the string-typed alternative.
        /// </summary>
        public virtual bool GetUserName(int deviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetUserName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetUserName(deviceKind, dwMachineNumber, dwEnrollNumber, dwEMachineNumber, ref lpszUserName);
            return retVal;
        }
        
        /// <summary>
        /// String-typed counterpart of GetUserName. It has no deviceKind or dwEMachineNumber
        /// argument.
        /// </summary>
        public virtual bool GetUserName1(int dwMachineNumber, int dwEnrollNumber, ref string lpszUserName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetUserName1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetUserName1(dwMachineNumber, dwEnrollNumber, ref lpszUserName);
            return retVal;
        }
        
        /// <summary>
        /// Set counterpart of GetUserName. The name travels as a ref object, so the control may
        /// also write back into it.
        /// </summary>
        public virtual bool SetUserName(int deviceKind, int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, ref object lpszUserName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetUserName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetUserName(deviceKind, dwMachineNumber, dwEnrollNumber, dwEMachineNumber, ref lpszUserName);
            return retVal;
        }
        
        /// <summary>
        /// String-typed counterpart of SetUserName, with the same reduced argument list as
        /// GetUserName1.
        /// </summary>
        public virtual bool SetUserName1(int dwMachineNumber, int dwEnrollNumber, ref string lpszUserName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetUserName1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetUserName1(dwMachineNumber, dwEnrollNumber, ref lpszUserName);
            return retVal;
        }
        
        /// <summary>
        /// dwCompanyName is a ref object despite its name. It is exchanged with the control as a
        /// variant.
        /// </summary>
        public virtual bool GetCompanyName(int dwMachineNumber, ref object dwCompanyName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCompanyName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetCompanyName(dwMachineNumber, ref dwCompanyName);
            return retVal;
        }
        
        /// <summary>
        /// String-typed counterpart of GetCompanyName.
        /// </summary>
        public virtual bool GetCompanyName1(int dwMachineNumber, ref string dwCompanyName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCompanyName1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetCompanyName1(dwMachineNumber, ref dwCompanyName);
            return retVal;
        }
        
        /// <summary>
        /// vKind goes in by value alongside the ref object value. Both are forwarded without
        /// checks.
        /// </summary>
        public virtual bool SetCompanyName(int dwMachineNumber, int vKind, ref object dwCompanyName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCompanyName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetCompanyName(dwMachineNumber, vKind, ref dwCompanyName);
            return retVal;
        }
        
        /// <summary>
        /// String-typed counterpart of SetCompanyName, keeping vKind.
        /// </summary>
        public virtual bool SetCompanyName1(int dwMachineNumber, int vKind, ref string dwCompanyName) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCompanyName1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetCompanyName1(dwMachineNumber, vKind, ref dwCompanyName);
            return retVal;
        }
        
        /// <summary>
        /// dwValue is ref and carries the control's answer back, next to the bool result.
        /// </summary>
        public virtual bool GetDoorStatus(int dwMachineNumber, ref int dwValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDoorStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetDoorStatus(dwMachineNumber, ref dwValue);
            return retVal;
        }
        
        /// <summary>
        /// dwValue is passed by value here, so this call cannot change the caller's variable.
        /// </summary>
        public virtual bool SetDoorStatus(int dwMachineNumber, int dwValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDoorStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetDoorStatus(dwMachineNumber, dwValue);
            return retVal;
        }
        
        /// <summary>
        /// Both dwValue and dwBellInfo are ref, so both can return data from the control.
        /// </summary>
        public virtual bool GetBellTime(int dwMachineNumber, ref int dwValue, ref int dwBellInfo) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetBellTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetBellTime(dwMachineNumber, ref dwValue, ref dwBellInfo);
            return retVal;
        }
        
        /// <summary>
        /// dwValue goes in by value while dwBellInfo stays ref, so only dwBellInfo may change after
        /// the call.
        /// </summary>
        public virtual bool SetBellTime(int dwMachineNumber, int dwValue, ref int dwBellInfo) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetBellTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetBellTime(dwMachineNumber, dwValue, ref dwBellInfo);
            return retVal;
        }
        
        /// <summary>
        /// Port and baud rate are passed as arguments here rather than through the CommPort and
        /// Baudrate properties.
        /// </summary>
        public virtual bool ConnectSerial(int dwMachineNumber, int dwCommPort, int dwBaudRate) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ConnectSerial", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ConnectSerial(dwMachineNumber, dwCommPort, dwBaudRate);
            return retVal;
        }
        
        /// <summary>
        /// lpszIPAddress is a ref string, so the control may rewrite the caller's address variable.
        /// Port and password go in as plain ints.
        /// </summary>
        public virtual bool ConnectTcpip(int dwMachineNumber, ref string lpszIPAddress, int dwPortNumber, int dwPassWord) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ConnectTcpip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ConnectTcpip(dwMachineNumber, ref lpszIPAddress, dwPortNumber, dwPassWord);
            return retVal;
        }
        
        /// <summary>
        /// Void call. Only the ocx guard can make it throw here.
        /// </summary>
        public virtual void Disconnect() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("Disconnect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Disconnect();
        }
        
        /// <summary>
        /// Same ref string address, port and password as ConnectTcpip, but without a machine
        /// number.
        /// </summary>
        public virtual bool SetIPAddress(ref string lpszIPAddress, int dwPortNumber, int dwPassWord) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetIPAddress", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetIPAddress(ref lpszIPAddress, dwPortNumber, dwPassWord);
            return retVal;
        }
        
        /// <summary>
        /// Takes only a machine number. Port and speed are not passed in this call.
        /// </summary>
        public virtual bool OpenCommPort(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenCommPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.OpenCommPort(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Void call forwarded unchanged.
        /// </summary>
        public virtual void CloseCommPort() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("CloseCommPort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CloseCommPort();
        }
        
        /// <summary>
        /// The code arrives through the ref dwErrorCode. The bool result is returned alongside it.
        /// </summary>
        public virtual bool GetLastError(ref int dwErrorCode) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLastError", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetLastError(ref dwErrorCode);
            return retVal;
        }
        
        /// <summary>
        /// The single ref string is both sent to the control and read back afterwards, so the same
        /// variable serves as input and output.
        /// </summary>
        public virtual bool GeneralOperationXML(ref string lpszReqNResXML) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GeneralOperationXML", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GeneralOperationXML(ref lpszReqNResXML);
            return retVal;
        }
        
        /// <summary>
        /// dwValue is ref and receives the control's value, while dwInfo selects what is asked for
        /// by value.
        /// </summary>
        public virtual bool GetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceLongInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetDeviceLongInfo(dwMachineNumber, dwInfo, ref dwValue);
            return retVal;
        }
        
        /// <summary>
        /// dwValue stays ref in the set call, so the control may also write into it.
        /// </summary>
        public virtual bool SetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDeviceLongInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetDeviceLongInfo(dwMachineNumber, dwInfo, ref dwValue);
            return retVal;
        }
        
        /// <summary>
        /// Four ints are forwarded in order. The bool result is the only status returned.
        /// </summary>
        public virtual bool ModifyDuressFP(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, int dwDuressSetting) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ModifyDuressFP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ModifyDuressFP(dwMachineNumber, dwEnrollNumber, dwBackupNumber, dwDuressSetting);
            return retVal;
        }
        
        /// <summary>
        /// lpszProduct is passed by value, and lpszIPBuf is a ref string that receives the
        /// control's output.
        /// </summary>
        public virtual bool GetMachineIP(string lpszProduct, int dwMachineNumber, ref string lpszIPBuf) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMachineIP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetMachineIP(lpszProduct, dwMachineNumber, ref lpszIPBuf);
            return retVal;
        }
        
        /// <summary>
        /// Forwards the string by value and returns the control's bool.
        /// </summary>
        public virtual bool SetMachineType(string lpszMachineType) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMachineType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetMachineType(lpszMachineType);
            return retVal;
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing. It only forwards the call once ocx is set.
        /// </summary>
        public virtual void DotNET() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("DotNET", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DotNET();
        }
        
        /// <summary>
        /// dwEnrollData is a ref object, so data is exchanged as a variant and the caller must cast
        /// it. dwMachinePrivilege and dwPassWord are ref ints that may also come back changed.
        /// </summary>
        public virtual bool GetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref object dwEnrollData, ref int dwPassWord) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetEnrollData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetEnrollData(dwMachineNumber, dwEnrollNumber, dwEMachineNumber, dwBackupNumber, ref dwMachinePrivilege, ref dwEnrollData, ref dwPassWord);
            return retVal;
        }
        
        /// <summary>
        /// Int-typed counterpart of GetEnrollData. It has no dwEMachineNumber argument, and
        /// dwEnrollData is a ref int.
        /// </summary>
        public virtual bool GetEnrollData1(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, ref int dwMachinePrivilege, ref int dwEnrollData, ref int dwPassWord) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetEnrollData1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetEnrollData1(dwMachineNumber, dwEnrollNumber, dwBackupNumber, ref dwMachinePrivilege, ref dwEnrollData, ref dwPassWord);
            return retVal;
        }
        
        /// <summary>
        /// Only dwEnrollData is ref here. Privilege and password go in by value, so they cannot
        /// change on return.
        /// </summary>
        public virtual bool SetEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege, ref object dwEnrollData, int dwPassWord) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetEnrollData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetEnrollData(dwMachineNumber, dwEnrollNumber, dwEMachineNumber, dwBackupNumber, dwMachinePrivilege, ref dwEnrollData, dwPassWord);
            return retVal;
        }
        
        /// <summary>
        /// Int-typed counterpart of SetEnrollData, also without dwEMachineNumber.
        /// </summary>
        public virtual bool SetEnrollData1(int dwMachineNumber, int dwEnrollNumber, int dwBackupNumber, int dwMachinePrivilege, ref int dwEnrollData, int dwPassWord) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetEnrollData1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetEnrollData1(dwMachineNumber, dwEnrollNumber, dwBackupNumber, dwMachinePrivilege, ref dwEnrollData, dwPassWord);
            return retVal;
        }
        
        /// <summary>
        /// Four ints are forwarded in order with no checks. The control's bool is returned.
        /// </summary>
        public virtual bool DeleteEnrollData(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("DeleteEnrollData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.DeleteEnrollData(dwMachineNumber, dwEnrollNumber, dwEMachineNumber, dwBackupNumber);
            return retVal;
        }
        
        /// <summary>
        /// Takes only a machine number. This class keeps no state between this call and
        /// GetSuperLogData; any link between them lives in the control.
        /// </summary>
        public virtual bool ReadSuperLogData(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadSuperLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ReadSuperLogData(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Thirteen ref ints receive one record's fields from the control, and the bool result is
        /// returned as is. The year, month, day, hour, minute and second come back as separate
        /// ints, not as a DateTime.
        /// </summary>
        public virtual bool GetSuperLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSuperLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetSuperLogData(dwMachineNumber, ref dwTMachineNumber, ref dwSEnrollNumber, ref dwSMachineNumber, ref dwGEnrollNumber, ref dwGMachineNumber, ref dwManipulation, ref dwBackupNumber, ref dwYear, ref dwMonth, ref dwDay, ref dwHour, ref dwMinute, ref dwSecond);
            return retVal;
        }
        
        /// <summary>
        /// General-log counterpart of ReadSuperLogData. It takes only a machine number.
        /// </summary>
        public virtual bool ReadGeneralLogData(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadGeneralLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ReadGeneralLogData(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Ten ref ints receive one record's fields, with the date and time split into separate
        /// ints.
        /// </summary>
        public virtual bool GetGeneralLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetGeneralLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetGeneralLogData(dwMachineNumber, ref dwTMachineNumber, ref dwEnrollNumber, ref dwEMachineNumber, ref dwVerifyMode, ref dwYear, ref dwMonth, ref dwDay, ref dwHour, ref dwMinute, ref dwSecond);
            return retVal;
        }
        
        /// <summary>
        /// Same shape as ReadSuperLogData, calling the control's ReadAllSLogData.
        /// </summary>
        public virtual bool ReadAllSLogData(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadAllSLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ReadAllSLogData(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Same thirteen ref outputs as GetSuperLogData, forwarded to GetAllSLogData.
        /// </summary>
        public virtual bool GetAllSLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwSEnrollNumber, ref int dwSMachineNumber, ref int dwGEnrollNumber, ref int dwGMachineNumber, ref int dwManipulation, ref int dwBackupNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAllSLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetAllSLogData(dwMachineNumber, ref dwTMachineNumber, ref dwSEnrollNumber, ref dwSMachineNumber, ref dwGEnrollNumber, ref dwGMachineNumber, ref dwManipulation, ref dwBackupNumber, ref dwYear, ref dwMonth, ref dwDay, ref dwHour, ref dwMinute, ref dwSecond);
            return retVal;
        }
        
        /// <summary>
        /// Same shape as ReadGeneralLogData, calling ReadAllGLogData.
        /// </summary>
        public virtual bool ReadAllGLogData(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadAllGLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ReadAllGLogData(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Same ten ref outputs as GetGeneralLogData, forwarded to GetAllGLogData.
        /// </summary>
        public virtual bool GetAllGLogData(int dwMachineNumber, ref int dwTMachineNumber, ref int dwEnrollNumber, ref int dwEMachineNumber, ref int dwVerifyMode, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAllGLogData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetAllGLogData(dwMachineNumber, ref dwTMachineNumber, ref dwEnrollNumber, ref dwEMachineNumber, ref dwVerifyMode, ref dwYear, ref dwMonth, ref dwDay, ref dwHour, ref dwMinute, ref dwSecond);
            return retVal;
        }
        
        /// <summary>
        /// dwStatus selects by value and dwValue is the ref output, next to the bool.
        /// </summary>
        public virtual bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetDeviceStatus(dwMachineNumber, dwStatus, ref dwValue);
            return retVal;
        }
        
        /// <summary>
        /// Same shape as GetDeviceStatus, keyed by dwInfo.
        /// </summary>
        public virtual bool GetDeviceInfo(int dwMachineNumber, int dwInfo, ref int dwValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetDeviceInfo(dwMachineNumber, dwInfo, ref dwValue);
            return retVal;
        }
        
        /// <summary>
        /// dwValue is passed by value here, unlike SetDeviceInfo_EXT and SetDeviceLongInfo, which
        /// pass it by ref.
        /// </summary>
        public virtual bool SetDeviceInfo(int dwMachineNumber, int dwInfo, int dwValue) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDeviceInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetDeviceInfo(dwMachineNumber, dwInfo, dwValue);
            return retVal;
        }
        
        /// <summary>
        /// bFlag is an int, so any int value is forwarded, not only 0 and 1.
        /// </summary>
        public virtual bool EnableDevice(int dwMachineNumber, int bFlag) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableDevice", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.EnableDevice(dwMachineNumber, bFlag);
            return retVal;
        }
        
        /// <summary>
        /// Five ints are forwarded in order. bFlag, like EnableDevice's, is an int rather than a
        /// bool.
        /// </summary>
        public virtual bool EnableUser(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int bFlag) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableUser", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.EnableUser(dwMachineNumber, dwEnrollNumber, dwEMachineNumber, dwBackupNumber, bFlag);
            return retVal;
        }
        
        /// <summary>
        /// Seven ref ints receive the date, time and day of week as separate values, next to the
        /// bool.
        /// </summary>
        public virtual bool GetDeviceTime(int dwMachineNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwDayOfWeek) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.GetDeviceTime(dwMachineNumber, ref dwYear, ref dwMonth, ref dwDay, ref dwHour, ref dwMinute, ref dwSecond, ref dwDayOfWeek);
            return retVal;
        }
        
        /// <summary>
        /// No date or time is passed from this wrapper. Only the machine number reaches the
        /// control.
        /// </summary>
        public virtual bool SetDeviceTime(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDeviceTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetDeviceTime(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Takes no machine number, unlike PowerOffDevice. The control's bool is returned.
        /// </summary>
        public virtual bool PowerOnAllDevice() {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("PowerOnAllDevice", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.PowerOnAllDevice();
            return retVal;
        }
        
        /// <summary>
        /// Forwards the machine number and returns the control's bool.
        /// </summary>
        public virtual bool PowerOffDevice(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("PowerOffDevice", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.PowerOffDevice(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// Five ints are forwarded in order. The new privilege goes in by value.
        /// </summary>
        public virtual bool ModifyPrivilege(int dwMachineNumber, int dwEnrollNumber, int dwEMachineNumber, int dwBackupNumber, int dwMachinePrivilege) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ModifyPrivilege", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ModifyPrivilege(dwMachineNumber, dwEnrollNumber, dwEMachineNumber, dwBackupNumber, dwMachinePrivilege);
            return retVal;
        }
        
        /// <summary>
        /// Takes only a machine number. This class keeps no state linking it to GetAllUserID.
        /// </summary>
        public virtual bool ReadAllUserID(int dwMachineNumber) {
            if ((this.ocx == null)) {
                throw new  System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadAllUserID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.ReadAllUserID(dwMachineNumber);
            return retVal;
        }
        
        /// <summary>
        /// AxHost calls this to wire up event delivery. It needs ocx, which AttachInterfaces sets,
        /// because the cookie connects the multicaster to that object.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxSBXPCEventMulticaster(this);
                // The cookie registers eventMulticaster as a sink for the _DSBXPCEvents interface
                // on the control.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(SBXPCLib._DSBXPCEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Any exception from Disconnect is caught, including one raised when cookie was never
        /// assigned because CreateSink failed.
        /// </summary>
        protected override void DetachSink() {
            try {
                // Disconnecting detaches the multicaster, so no further control events reach this
                // wrapper through it.
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Casts the object from GetOcx to the typed interface that every member uses. If the cast
        /// throws, the catch leaves ocx null, and every property and method then throws
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((SBXPCLib._DSBXPC)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can raise the event. Nothing in this class calls
        /// it, and the null check makes the call a no-op while no handler is subscribed.
        /// </summary>
        internal void RaiseOnOnReceiveEvent(object sender, _DSBXPCEvents_OnReceiveEventEvent e) {
            if ((this._DSBXPCEvents_OnReceiveEventEvent != null)) {
                this._DSBXPCEvents_OnReceiveEventEvent(sender, e);
            }
        }
        
        /// <summary>
        /// XML counterpart of RaiseOnOnReceiveEvent. It invokes the handlers stored in
        /// _DSBXPCEvents_OnReceiveEventXMLEvent with the given sender and event arguments.
        /// </summary>
        internal void RaiseOnOnReceiveEventXML(object sender, _DSBXPCEvents_OnReceiveEventXMLEvent e) {
            if ((this._DSBXPCEvents_OnReceiveEventXMLEvent != null)) {
                this._DSBXPCEvents_OnReceiveEventXMLEvent(sender, e);
            }
        }
    }
}
