// Stand-in for the DDC1100 ActiveX control and the DMD board behind it (1024x768 micromirrors),
// neither of which can be had here. The members that DMDDisplay calls do the real work on image
// buffers, and LoadResetFrame writes what the mirrors show to DMD.bmp in AppPath; every other
// member gives the plainest answer of a board that does what it is told.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;
namespace DDC1100CTRLLib
{
   public class DDC1100Board : _DDDC1100Ctrl
   {
      private const int Columns = 1024;
      private const int Rows = 768;
      private const int BytesPerRow = Columns / 8;
      private readonly List<byte[]> memBufs = new List<byte[]>();
      private readonly byte[] frameBuffer = new byte[BytesPerRow * Rows];

      public bool bAllowMessages { get; set; }
      public string AppPath { get; set; }

      public short CreateMemBuf()
      {
         this.memBufs.Add(new byte[BytesPerRow * Rows]);
         return (short)this.memBufs.Count;
      }

      /// <summary>
      /// Reads a 1024x768 image into buffer Bufnum, a bit a mirror, first bit the highest; light
      /// pixels are mirrors on. Returns 1, or 0 where the buffer, the file or that size is missing.
      /// </summary>
      public short LoadImageFileToMemBuf(string FileName, short Bufnum, short MirrorImage)
      {
         string path = Path.Combine(this.AppPath, FileName);
         if (Bufnum < 1 || Bufnum > this.memBufs.Count || !File.Exists(path))
         {
            return 0;
         }
         using (Bitmap image = new Bitmap(path))
         {
            if (image.Width != Columns || image.Height != Rows)
            {
               return 0;
            }
            byte[] buffer = this.memBufs[Bufnum - 1];
            Array.Clear(buffer, 0, buffer.Length);
            for (int y = 0; y < Rows; y++)
            {
               for (int x = 0; x < Columns; x++)
               {
                  Color pixel = image.GetPixel(MirrorImage != 0 ? Columns - 1 - x : x, y);
                  if (pixel.GetBrightness() >= 0.5f)
                  {
                     buffer[y * BytesPerRow + x / 8] |= (byte)(0x80 >> (x % 8));
                  }
               }
            }
         }
         return 1;
      }

      public short LoadFrameBufferFromMemBuf(short Bufnum)
      {
         if (Bufnum < 1 || Bufnum > this.memBufs.Count)
         {
            return 0;
         }
         Array.Copy(this.memBufs[Bufnum - 1], this.frameBuffer, this.frameBuffer.Length);
         return 1;
      }

      /// <summary>
      /// Puts the frame buffer on the mirrors and shows them in DMD.bmp, white for a mirror on.
      /// </summary>
      public short LoadResetFrame()
      {
         using (Bitmap shown = new Bitmap(Columns, Rows, PixelFormat.Format1bppIndexed))
         {
            BitmapData data = shown.LockBits(new Rectangle(0, 0, Columns, Rows), ImageLockMode.WriteOnly, PixelFormat.Format1bppIndexed);
            for (int y = 0; y < Rows; y++)
            {
               Marshal.Copy(this.frameBuffer, y * BytesPerRow, data.Scan0 + y * data.Stride, BytesPerRow);
            }
            shown.UnlockBits(data);
            shown.Save(Path.Combine(this.AppPath, "DMD.bmp"), ImageFormat.Bmp);
         }
         return 1;
      }

      public short GetDevice() { return 1; }
      public short EnableParallel(short EnablePar) { return 1; }
      public short LoadBlock(short sBlockNum) { return 1; }
      public short Reset(short sBlockNum) { return 1; }
      public short Clear(short sBlockNum) { return 1; }
      public short ClearAndReset(short sBlockNum) { return 1; }
      public short LoadAndReset(short sBlockNum) { return 1; }
      public short Reboot() { return 1; }
      public short FloatMirrors() { return 1; }
      public short GetUSBStatus(short StatusType, short Index) { return 0; }
      public short GetVendorStatus() { return 0; }
      public short GetDeviceDescriptor(ref object DescriptorBuffer) { return 0; }
      public short GetEndPointDescriptor(ref object DescriptorBuffer, short EPNumber) { return 0; }
      public short GetConfigDescriptor(ref object DescriptorBuffer) { return 0; }
      public short DownloadCode(string FileName) { return 1; }
      public short ImageToBlocks(string ImageFile, short MirrorImage) { return 1; }
      public string GetRevision() { return "1.0"; }
      public short ConvertImage(string SrcFile, string DestFile, short MirrorImage) { return 1; }
      public short LoadFrame() { return 1; }
      public short GetSpeedMode() { return 0; }
      public short LoadFrameBuffer(ref object VarPBuffer) { return 1; }
      public short GetFirmwareRev() { return 1; }
      public void ClearVariant(ref object PVariant) { PVariant = null; }
      public short ResetPipe(short sPipeNum) { return 1; }
      public short AbortPipe(short sPipeNum) { return 1; }
      public bool IsDeviceAttached() { return true; }
      public int GetActivexRev() { return 1; }
      public int GetDriverRev() { return 1; }
      public short VerifyFirmware(string FileName) { return 1; }
      public short GetOtherConfigDescriptor(ref object DescriptorBuffer) { return 0; }
      public short SetEEPromAddress(short sMode) { return 1; }
      public short GetEEPromAddress() { return 0; }
      public short GetHardwareRev() { return 1; }
      public short GetConfiguration() { return 1; }
      public short SetConfiguration(short sConfig) { return 1; }
      // Refused: the board's password is not to be had.
      public short SetHardwareRev(short sRev, string szPassword) { return 0; }
      public short LoadImageFileToBuffer(string FileName, ref object ImageBuffer, short MirrorImage) { return 1; }
      public short GetDeviceMulti(short DeviceIndex) { return 1; }
      public short DeleteMemBuf() { return 1; }
      public void AboutBox() { }
   }
}
