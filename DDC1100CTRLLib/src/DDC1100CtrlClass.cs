/*
 * Declares the managed face of a COM ActiveX control: the class is ComImport with the given Guid,
 * so constructing it creates the native control, and every member is an extern InternalCall that
 * the runtime forwards to that object under its DispId. The class declares no fields of its own.
 * Most methods return a short status that the caller must read itself, and buffer arguments travel
 * as VARIANTs passed by reference. The events named in ComSourceInterfaces are subscribed to
 * through the _DDDC1100CtrlEvents_Event interface it implements.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace DDC1100CTRLLib
{
   /// <summary>
   /// This class is the COM object exposed to .NET. ClassInterfaceType.None means no class
   /// interface is generated, so callers reach the members through the interfaces listed below. The
   /// ComSourceInterfaces string names the event interface, and that list is terminated by a double
   /// null.
   /// </summary>
   [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("DDC1100CTRLLib._DDDC1100CtrlEvents\0\0"), Guid("3F5D1418-3DE0-437A-A834-28E5314D326E"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
   public class DDC1100CtrlClass
    : _DDDC1100Ctrl, DDC1100Ctrl, _DDDC1100CtrlEvents_Event
   {
      /// <summary>
      /// The property and both of its accessors carry the same DispId 1. COM tells the get from the
      /// put by invoke kind, so the id must match on all three.
      /// </summary>
      [DispId(1)]
      public virtual extern bool bAllowMessages
      {
         // These accessors have no PreserveSig. Unlike the methods below, a failing HRESULT from
         // the control surfaces here as an exception rather than as a returned value.
         [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get;
         [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] set;
      }
      [DispId(2)]
      public virtual extern string AppPath
      {
         // The string crosses as a BSTR in both directions, and a null string passes as a null
         // BSTR.
         [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
         [return: MarshalAs(UnmanagedType.BStr)] get;
         [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
         [param: MarshalAs(UnmanagedType.BStr)] set;
      }
      /// <summary>
      /// PreserveSig makes the native short come back unchanged instead of being turned into an
      /// exception. Every caller must therefore check the returned status itself, because a failure
      /// returns quietly.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
      public virtual extern short LoadBlock(short sBlockNum);
      /// <summary>
      /// Reset, Clear, ClearAndReset and LoadAndReset each take the same 16-bit block number that
      /// LoadBlock takes.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
      public virtual extern short Reset(short sBlockNum);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
      public virtual extern short Clear(short sBlockNum);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
      public virtual extern short ClearAndReset(short sBlockNum);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
      public virtual extern short LoadAndReset(short sBlockNum);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
      public virtual extern short EnableParallel(short EnablePar);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
      public virtual extern short Reboot();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
      public virtual extern short GetDevice();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
      public virtual extern short FloatMirrors();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
      public virtual extern short GetUSBStatus(short StatusType, short Index);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
      public virtual extern short GetVendorStatus();
      /// <summary>
      /// UnmanagedType.Struct marshals the object as a VARIANT. Because the argument is ref,
      /// whatever the control writes comes back into DescriptorBuffer, so read the descriptor from
      /// the variable after the call rather than from what was passed in.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
      public virtual extern short GetDeviceDescriptor([MarshalAs(UnmanagedType.Struct)] ref object DescriptorBuffer);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
      public virtual extern short GetEndPointDescriptor([MarshalAs(UnmanagedType.Struct)] ref object DescriptorBuffer, short EPNumber);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(16)]
      public virtual extern short GetConfigDescriptor([MarshalAs(UnmanagedType.Struct)] ref object DescriptorBuffer);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(17)]
      public virtual extern short DownloadCode([MarshalAs(UnmanagedType.BStr)] string FileName);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(18)]
      public virtual extern short ImageToBlocks([MarshalAs(UnmanagedType.BStr)] string ImageFile, short MirrorImage);
      /// <summary>
      /// With PreserveSig the BSTR is the method's native return value and arrives as a managed
      /// string, so this member has no status code.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(19)]
      [return: MarshalAs(UnmanagedType.BStr)]
      public virtual extern string GetRevision();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
      public virtual extern short ConvertImage([MarshalAs(UnmanagedType.BStr)] string SrcFile, 
                                [MarshalAs(UnmanagedType.BStr)] string DestFile, short MirrorImage);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(21)]
      public virtual extern short LoadFrame();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(22)]
      public virtual extern short GetSpeedMode();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(23)]
      public virtual extern short LoadResetFrame();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(24)]
      public virtual extern short LoadFrameBuffer([MarshalAs(UnmanagedType.Struct)] ref object VarPBuffer);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(25)]
      public virtual extern short GetFirmwareRev();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(26)]
      public virtual extern void ClearVariant([MarshalAs(UnmanagedType.Struct)] ref object PVariant);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(27)]
      public virtual extern short ResetPipe(short sPipeNum);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(28)]
      public virtual extern short AbortPipe(short sPipeNum);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(29)]
      public virtual extern bool IsDeviceAttached();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30)]
      public virtual extern int GetActivexRev();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(31)]
      public virtual extern int GetDriverRev();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(32)]
      public virtual extern short VerifyFirmware([MarshalAs(UnmanagedType.BStr)] string FileName);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(33)]
      public virtual extern short GetOtherConfigDescriptor([MarshalAs(UnmanagedType.Struct)] ref object DescriptorBuffer);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(34)]
      public virtual extern short SetEEPromAddress(short sMode);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(35)]
      public virtual extern short GetEEPromAddress();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(37)]
      public virtual extern short GetHardwareRev();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(38)]
      public virtual extern short GetConfiguration();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(39)]
      public virtual extern short SetConfiguration(short sConfig);
      /// <summary>
      /// The password travels as a BSTR, like the file names. DDC1100Board refuses this call by
      /// returning 0.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(40)]
      public virtual extern short SetHardwareRev(short sRev, [MarshalAs(UnmanagedType.BStr)] string szPassword);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(41)]
      public virtual extern short LoadImageFileToBuffer([MarshalAs(UnmanagedType.BStr)] string FileName,
                                            [MarshalAs(UnmanagedType.Struct)] ref object ImageBuffer,
                                            short MirrorImage);
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(42)]
      public virtual extern short GetDeviceMulti(short DeviceIndex);
      /// <summary>
      /// In DDC1100Board, which implements the same _DDDC1100Ctrl members, CreateMemBuf appends a
      /// buffer and returns the new count. The first call therefore returns 1, and that is the
      /// Bufnum the later calls take.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(43)]
      public virtual extern short CreateMemBuf();
      /// <summary>
      /// In DDC1100Board, Bufnum runs from 1 to the number of buffers created. A nonzero
      /// MirrorImage flips each row left to right before the bits are packed. For example, x = 0
      /// then reads pixel 1023.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(44)]
      public virtual extern short LoadImageFileToMemBuf([MarshalAs(UnmanagedType.BStr)] string FileName,
                                                  short Bufnum, short MirrorImage);
      /// <summary>
      /// DeleteMemBuf takes no buffer number, so it cannot pick out a single buffer.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(45)]
      public virtual extern short DeleteMemBuf();
      /// <summary>
      /// In DDC1100Board this copies the chosen buffer into the frame buffer, which LoadResetFrame
      /// then shows. The working order there is CreateMemBuf, LoadImageFileToMemBuf,
      /// LoadFrameBufferFromMemBuf, then LoadResetFrame.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(46)]
      public virtual extern short LoadFrameBufferFromMemBuf(short Bufnum);
      /// <summary>
      /// DispId -552 is the standard ActiveX dispatch id for the About box. It keeps that id so
      /// hosts can call it without knowing this control.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
      public virtual extern void AboutBox();
   }
}
