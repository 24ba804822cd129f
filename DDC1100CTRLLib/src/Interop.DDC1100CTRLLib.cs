/*
 * Declares the managed COM interop surface for an ActiveX control, with no managed implementation.
 * Calls on _DDDC1100Ctrl go out through IDispatch::Invoke, keyed by each member's DispId, with
 * arguments marshaled as shorts, BSTR strings or VARIANTs. DDC1100Ctrl joins that interface with
 * the event interface so that creating it yields a DDC1100CtrlClass instance. All state lives in
 * the control object, not in managed code. Warning 1591, missing XML comments on public members,
 * is turned off across the declarations and turned back on at the end.
 */
namespace DDC1100CTRLLib
{
    #pragma warning disable 1591

    /// <summary>
    /// ComImport means no managed implementation exists. Instances come from the registered COM
    /// control, and the Guid must equal its interface IID.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("2412CC89-0A9E-464D-A851-5A2A57080594")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DDDC1100Ctrl
    {
        /// <summary>
        /// The getter and setter share DispId 1. The runtime invokes it as a property get or a
        /// property put depending on which accessor the caller uses.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        bool bAllowMessages { get; set; }
        /// <summary>
        /// On set, the marshaler allocates a BSTR from the managed string. On get, it copies the
        /// returned BSTR into a new managed string and frees the BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        string AppPath { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        /// <summary>
        /// DispIds are the binding contract. Renumbering or reusing one silently routes the call to
        /// a different method on the control.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        short LoadBlock(short sBlockNum);
        /// <summary>
        /// A short travels as a 16-bit integer, so an int argument needs a cast. An unchecked cast
        /// of 40000 wraps to 40000 - 65536 = -25536 before the control ever sees it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        short Reset(short sBlockNum);
        /// <summary>
        /// Clear takes the same single short block number as LoadBlock and Reset.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        short Clear(short sBlockNum);
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        short ClearAndReset(short sBlockNum);
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        short LoadAndReset(short sBlockNum);
        /// <summary>
        /// The flag is a short rather than a bool, so callers pass a number. The marshaler does not
        /// convert a bool here.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        short EnableParallel(short EnablePar);
        /// <summary>
        /// Takes no arguments; the short return is the control's own result code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        short Reboot();
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        short GetDevice();
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        short FloatMirrors();
        /// <summary>
        /// Dispatch arguments are matched by position. Swapping StatusType and Index still
        /// compiles, and the control then receives the two values exchanged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        short GetUSBStatus(short StatusType, short Index);
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        short GetVendorStatus();
        /// <summary>
        /// Marshaling ref object as UnmanagedType.Struct passes a VARIANT by reference. Whatever
        /// the control writes into it replaces the caller's object when the call returns.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        short GetDeviceDescriptor([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DescriptorBuffer);
        /// <summary>
        /// The buffer comes first and the endpoint number second. That order must stay as it is,
        /// because binding is positional.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        short GetEndPointDescriptor([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DescriptorBuffer, short EPNumber);
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        short GetConfigDescriptor([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DescriptorBuffer);
        /// <summary>
        /// The control opens the named file itself, not managed code. Its outcome comes back as the
        /// short result, or as a COMException if Invoke reports a failing HRESULT.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
        short DownloadCode([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// MirrorImage is a short flag that comes after the file name.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        short ImageToBlocks([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string ImageFile, short MirrorImage);
        /// <summary>
        /// The return attribute makes the marshaler turn the returned BSTR into a managed string
        /// and free the BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetRevision();
        /// <summary>
        /// The source path comes before the destination path. Passing them the other way round
        /// compiles and reaches the control reversed.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(20)]
        short ConvertImage([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string SrcFile, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string DestFile, short MirrorImage);
        /// <summary>
        /// LoadFrame, GetSpeedMode and LoadResetFrame take no arguments and return only the
        /// control's short result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(21)]
        short LoadFrame();
        [global::System.Runtime.InteropServices.DispIdAttribute(22)]
        short GetSpeedMode();
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
        short LoadResetFrame();
        /// <summary>
        /// The frame data travels inside a VARIANT by reference. The caller's object is what gets
        /// marshaled, so it must already hold data in the shape the control expects.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(24)]
        short LoadFrameBuffer([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object VarPBuffer);
        /// <summary>
        /// The revision comes back as a short, unlike GetRevision, which returns a string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(25)]
        short GetFirmwareRev();
        /// <summary>
        /// Releases whatever a VARIANT returned by the control holds. Pass the same variable that
        /// received the data.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
        void ClearVariant([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object PVariant);
        /// <summary>
        /// ResetPipe and AbortPipe each take a single short pipe number.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(27)]
        short ResetPipe(short sPipeNum);
        [global::System.Runtime.InteropServices.DispIdAttribute(28)]
        short AbortPipe(short sPipeNum);
        /// <summary>
        /// Under IDispatch this is a VARIANT_BOOL, which the marshaler maps to bool.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(29)]
        bool IsDeviceAttached();
        /// <summary>
        /// This returns a 32-bit int, where most members here return a short. Changing the declared
        /// type would misread the VARIANT the control returns.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(30)]
        int GetActivexRev();
        /// <summary>
        /// GetDriverRev also returns a 32-bit int.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(31)]
        int GetDriverRev();
        /// <summary>
        /// The control reads the named file itself; the result is its short status.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(32)]
        short VerifyFirmware([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// This uses the same by-reference VARIANT convention as GetConfigDescriptor, so the
        /// caller's object may be replaced on return.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        short GetOtherConfigDescriptor([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DescriptorBuffer);
        /// <summary>
        /// SetEEPromAddress takes a short mode, and GetEEPromAddress reads the value back as a
        /// short.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(34)]
        short SetEEPromAddress(short sMode);
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        short GetEEPromAddress();
        /// <summary>
        /// The DispId must match the control's own numbering, whatever the neighbouring values are.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(37)]
        short GetHardwareRev();
        /// <summary>
        /// GetConfiguration and SetConfiguration exchange the configuration as a short.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(38)]
        short GetConfiguration();
        [global::System.Runtime.InteropServices.DispIdAttribute(39)]
        short SetConfiguration(short sConfig);
        /// <summary>
        /// The password is sent as a BSTR with the revision value. The short return is the
        /// control's status for the request.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(40)]
        short SetHardwareRev(short sRev, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string szPassword);
        /// <summary>
        /// The arguments are, in order, a BSTR path, a by-reference VARIANT that the control may
        /// fill or replace, and a short mirror flag.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(41)]
        short LoadImageFileToBuffer([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object ImageBuffer, short MirrorImage);
        /// <summary>
        /// DeviceIndex is a short passed by value; any meaning of the index is set by the control.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(42)]
        short GetDeviceMulti(short DeviceIndex);
        /// <summary>
        /// CreateMemBuf takes no arguments and returns a short result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(43)]
        short CreateMemBuf();
        /// <summary>
        /// Bufnum sits between the file name and the mirror flag, and all three are bound by
        /// position.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(44)]
        short LoadImageFileToMemBuf([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, short Bufnum, short MirrorImage);
        /// <summary>
        /// DeleteMemBuf takes no buffer number; it returns only a short result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(45)]
        short DeleteMemBuf();
        /// <summary>
        /// The buffer is chosen by a short Bufnum, the same type LoadImageFileToMemBuf takes.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(46)]
        short LoadFrameBufferFromMemBuf(short Bufnum);
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX that COM containers use to show a control's
        /// about dialog.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();
    }

    /// <summary>
    /// The coclass interface: it shares the default interface's IID, and new on it creates
    /// DDC1100CtrlClass.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("2412CC89-0A9E-464D-A851-5A2A57080594")]
    [global::System.Runtime.InteropServices.CoClassAttribute(typeof(DDC1100CtrlClass))]
    public interface DDC1100Ctrl : _DDDC1100Ctrl, _DDDC1100CtrlEvents_Event
    {
    }

    /// <summary>
    /// The control's event dispinterface; it declares no events.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("236920E9-CCB6-46FF-BDD6-C293BE5AE99C")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DDDC1100CtrlEvents
    {
    }

    /// <summary>
    /// The .NET side of _DDDC1100CtrlEvents, served by _DDDC1100CtrlEvents_EventProvider.
    /// </summary>
    [global::System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(_DDDC1100CtrlEvents), typeof(_DDDC1100CtrlEvents_EventProvider))]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface _DDDC1100CtrlEvents_Event
    {
    }

    #pragma warning restore 1591
}
