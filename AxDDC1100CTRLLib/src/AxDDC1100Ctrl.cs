/*
 * Hosts a COM ActiveX control inside a Windows Forms AxHost so that .NET code can call it as an
 * ordinary control. Each property and method first checks that ocx has been assigned and throws
 * InvalidActiveXStateException if it has not. Otherwise it forwards its arguments unchanged and
 * returns the control's short, int, bool or string result without interpreting it. On Windows, ocx
 * is assigned in AttachInterfaces after base.CreateHandle has created the control, and CreateSink
 * then connects an event sink through a connection point cookie that DetachSink disconnects. On
 * Unix, CreateHandle assigns a DDC1100Board instance to ocx directly, so the COM path is never
 * taken.
 */
namespace AxDDC1100CTRLLib
{
    using System;
    using Microsoft.Win32;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// DesignTimeVisible lets the control appear in the designer. The Clsid attribute carries the
    /// same class id string that the constructor passes to AxHost, so the two must be kept
    /// identical if either one changes.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true), System.Windows.Forms.AxHost.ClsidAttribute("{3f5d1418-3de0-437a-a834-28e5314d326e}")]
    public class AxDDC1100Ctrl : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Typed reference to the control's dispatch interface. It stays null until
        /// AttachInterfaces, or CreateHandle on Unix, assigns it. Every member below tests it for
        /// null before use, so calling any of them before the handle exists throws rather than
        /// dereferencing null.
        /// </summary>
        private DDC1100CTRLLib._DDDC1100Ctrl ocx;
        
        /// <summary>
        /// Sink object created in CreateSink and handed to the connection point. It remains
        /// assigned even if the connection itself fails, because the assignment happens before the
        /// cookie is built.
        /// </summary>
        private AxDDC1100CtrlEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection to the control's event interface. It is set only when CreateSink completes
        /// without an exception. If it was never set, the Disconnect call in DetachSink throws, and
        /// that exception is swallowed there.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Passes the class id to AxHost, which uses it to create the COM object when the handle is
        /// created. No call into the control can happen here, since ocx is still null.
        /// </summary>
        public AxDDC1100Ctrl() : 
                base("3f5d1418-3de0-437a-a834-28e5314d326e")
        {
            // Registers AboutBox as the About command, so that command goes through the same null
            // check and throws InvalidActiveXStateException if it is invoked before ocx is
            // attached.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// DispId 1 ties this property to the control's dispatch member. Hidden serialization keeps
        /// the designer from writing this value into generated code, so it can only be set at run
        /// time, after the control is attached.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool bAllowMessages
        {
            get
            {
                // The exception names both the member and the access kind, so a getter failure and
                // a setter failure on the same property can be told apart. Every member below
                // repeats this pattern with its own name and invoke kind.
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("bAllowMessages", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bAllowMessages;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("bAllowMessages", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bAllowMessages = value;
            }
        }
        
        /// <summary>
        /// DispId 2, forwarded the same way as bAllowMessages. The string is passed to and from the
        /// control as-is, with no path checks made on this side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string AppPath
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AppPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AppPath;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AppPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AppPath = value;
            }
        }
        
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// The buffer number goes to the control unvalidated, and the short status it returns is
        /// handed back without interpretation. The other short-returning methods below behave the
        /// same way.
        /// </summary>
        public virtual short LoadFrameBufferFromMemBuf(short bufnum)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFrameBufferFromMemBuf", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadFrameBufferFromMemBuf(bufnum);
        }
        
        public virtual short DeleteMemBuf()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeleteMemBuf", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DeleteMemBuf();
        }
        
        /// <summary>
        /// mirrorImage is a short rather than a bool and is passed through without conversion.
        /// Whatever value the caller supplies reaches the control unchanged, so its accepted range
        /// is set by the control alone.
        /// </summary>
        public virtual short LoadImageFileToMemBuf(string fileName, short bufnum, short mirrorImage)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadImageFileToMemBuf", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadImageFileToMemBuf(fileName, bufnum, mirrorImage);
        }
        
        public virtual short CreateMemBuf()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateMemBuf", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CreateMemBuf();
        }
        
        public virtual short GetDeviceMulti(short deviceIndex)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceMulti", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetDeviceMulti(deviceIndex);
        }
        
        /// <summary>
        /// imageBuffer is passed by reference as a variant. The control can replace the object, and
        /// after the call the caller's variable holds whatever the control stored there.
        /// </summary>
        public virtual short LoadImageFileToBuffer(string fileName, ref object imageBuffer, short mirrorImage)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadImageFileToBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadImageFileToBuffer(fileName, ref imageBuffer, mirrorImage);
        }
        
        /// <summary>
        /// Both the revision number and the password string are forwarded unchanged. No check,
        /// hashing or storage happens in this wrapper.
        /// </summary>
        public virtual short SetHardwareRev(short sRev, string szPassword)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetHardwareRev", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetHardwareRev(sRev, szPassword);
        }
        
        public virtual short SetConfiguration(short sConfig)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetConfiguration", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetConfiguration(sConfig);
        }
        
        public virtual short GetConfiguration()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetConfiguration", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetConfiguration();
        }
        
        public virtual short GetHardwareRev()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetHardwareRev", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetHardwareRev();
        }
        
        public virtual short GetEEPromAddress()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetEEPromAddress", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetEEPromAddress();
        }
        
        public virtual short SetEEPromAddress(short sMode)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetEEPromAddress", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetEEPromAddress(sMode);
        }
        
        /// <summary>
        /// The descriptor buffer is a by-reference variant. The caller's variable receives whatever
        /// object the control writes into it, and the short return value is the control's own
        /// status.
        /// </summary>
        public virtual short GetOtherConfigDescriptor(ref object descriptorBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetOtherConfigDescriptor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetOtherConfigDescriptor(ref descriptorBuffer);
        }
        
        public virtual short VerifyFirmware(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VerifyFirmware", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.VerifyFirmware(fileName);
        }
        
        /// <summary>
        /// This method and GetActivexRev return int, whereas most of the other methods here return
        /// short. The value comes straight from the control.
        /// </summary>
        public virtual int GetDriverRev()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDriverRev", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetDriverRev();
        }
        
        public virtual int GetActivexRev()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetActivexRev", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetActivexRev();
        }
        
        /// <summary>
        /// Returns the control's bool answer directly. It still throws, rather than returning
        /// false, when ocx has not been assigned.
        /// </summary>
        public virtual bool IsDeviceAttached()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsDeviceAttached", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsDeviceAttached();
        }
        
        /// <summary>
        /// The pipe number is forwarded without a range check. ResetPipe below takes the same
        /// argument and forwards it the same way.
        /// </summary>
        public virtual short AbortPipe(short sPipeNum)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AbortPipe", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AbortPipe(sPipeNum);
        }
        
        public virtual short ResetPipe(short sPipeNum)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResetPipe", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ResetPipe(sPipeNum);
        }
        
        /// <summary>
        /// Takes the variant by reference so the control can alter or replace it in place. The
        /// caller's variable reflects that change after the call, and nothing is returned.
        /// </summary>
        public virtual void ClearVariant(ref object pVariant)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearVariant", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClearVariant(ref pVariant);
        }
        
        public virtual short GetFirmwareRev()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFirmwareRev", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetFirmwareRev();
        }
        
        public virtual short LoadFrameBuffer(ref object varPBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFrameBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadFrameBuffer(ref varPBuffer);
        }
        
        public virtual short LoadResetFrame()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadResetFrame", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadResetFrame();
        }
        
        public virtual short GetSpeedMode()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSpeedMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetSpeedMode();
        }
        
        public virtual short LoadFrame()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFrame", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadFrame();
        }
        
        /// <summary>
        /// Source and destination paths and the mirror flag pass straight through. Any file
        /// handling happens in the control, and its short result is returned unchanged.
        /// </summary>
        public virtual short ConvertImage(string srcFile, string destFile, short mirrorImage)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConvertImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConvertImage(srcFile, destFile, mirrorImage);
        }
        
        /// <summary>
        /// Unlike GetDriverRev and GetActivexRev, this returns the control's string as-is.
        /// </summary>
        public virtual string GetRevision()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRevision", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetRevision();
        }
        
        public virtual short ImageToBlocks(string imageFile, short mirrorImage)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ImageToBlocks", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ImageToBlocks(imageFile, mirrorImage);
        }
        
        public virtual short DownloadCode(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DownloadCode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DownloadCode(fileName);
        }
        
        public virtual short GetConfigDescriptor(ref object descriptorBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetConfigDescriptor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetConfigDescriptor(ref descriptorBuffer);
        }
        
        /// <summary>
        /// Combines a by-reference descriptor variant with an endpoint number. Both are forwarded
        /// in the same order the control's interface declares them.
        /// </summary>
        public virtual short GetEndPointDescriptor(ref object descriptorBuffer, short ePNumber)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetEndPointDescriptor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetEndPointDescriptor(ref descriptorBuffer, ePNumber);
        }
        
        public virtual short GetDeviceDescriptor(ref object descriptorBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDeviceDescriptor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetDeviceDescriptor(ref descriptorBuffer);
        }
        
        public virtual short GetVendorStatus()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetVendorStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetVendorStatus();
        }
        
        /// <summary>
        /// Both the status type and the index are forwarded unchanged. Their meaning and range are
        /// defined only by the control.
        /// </summary>
        public virtual short GetUSBStatus(short statusType, short index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetUSBStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetUSBStatus(statusType, index);
        }
        
        public virtual short FloatMirrors()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FloatMirrors", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FloatMirrors();
        }
        
        public virtual short GetDevice()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDevice", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetDevice();
        }
        
        public virtual short Reboot()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reboot", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Reboot();
        }
        
        public virtual short EnableParallel(short enablePar)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableParallel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EnableParallel(enablePar);
        }
        
        /// <summary>
        /// LoadAndReset, ClearAndReset, Clear, Reset and LoadBlock all take a block number and
        /// forward it unvalidated. The control's short result is returned directly.
        /// </summary>
        public virtual short LoadAndReset(short sBlockNum)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadAndReset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadAndReset(sBlockNum);
        }
        
        public virtual short ClearAndReset(short sBlockNum)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearAndReset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ClearAndReset(sBlockNum);
        }
        
        public virtual short Clear(short sBlockNum)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Clear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Clear(sBlockNum);
        }
        
        public virtual short Reset(short sBlockNum)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Reset(sBlockNum);
        }
        
        public virtual short LoadBlock(short sBlockNum)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadBlock", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadBlock(sBlockNum);
        }
        
        /// <summary>
        /// AxHost calls this after the control exists. On Unix it is not reached, because
        /// CreateHandle returns before base.CreateHandle.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // The multicaster receives this control so that it can refer back to the host.
                this.eventMulticaster = new AxDDC1100CtrlEventMulticaster(this);
                // The typeof argument names the outgoing event interface whose connection point
                // the cookie connects to. If ocx is null or the control has no such connection
                // point, the exception is swallowed and no events are connected.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(DDC1100CTRLLib._DDDC1100CtrlEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Undoes the CreateSink connection. Exceptions, including the one thrown when the cookie
        /// was never created, are discarded, so detaching never fails outward.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Where there is no COM (Unix), the stand-in for the control and its board is attached
        /// here instead; neither the base, which throws there, nor CreateSink is called.
        /// </summary>
        protected override void CreateHandle()
        {
            // Only PlatformID.Unix takes this branch. Every other platform value falls through to
            // the base implementation.
            if ((System.Environment.OSVersion.Platform == System.PlatformID.Unix))
            {
                // The assignment compiles only because DDC1100Board implements _DDDC1100Ctrl.
                // Because it happens here, every forwarding member works against the board on this
                // platform.
                this.ocx = new DDC1100CTRLLib.DDC1100Board();
                return;
            }
            // Lets AxHost create the COM control from the class id. That in turn leads to
            // AttachInterfaces and CreateSink.
            base.CreateHandle();
        }
        
        /// <summary>
        /// Called by AxHost once the control instance exists; this is where ocx is assigned, but on
        /// Unix, where CreateHandle assigns the stand-in instead.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // If GetOcx fails or returns an object that does not implement _DDDC1100Ctrl, the
                // exception is swallowed and ocx stays null. Every member then throws
                // InvalidActiveXStateException.
                this.ocx = ((DDC1100CTRLLib._DDDC1100Ctrl)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
    }
}
