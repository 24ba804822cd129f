using System.Runtime.InteropServices;
namespace DDC1100CTRLLib
{
   internal sealed partial class _DDDC1100CtrlEvents_EventProvider
   {
      ~_DDDC1100CtrlEvents_EventProvider()
      {
         this.Cleanup();
      }
      /// <summary>
      /// Lets go of the connection point: every sink is unadvised by its cookie, then the point
      /// itself is released. Nothing is held before Init runs.
      /// </summary>
      private void Cleanup()
      {
         if (this.m_ConnectionPoint == null)
         {
            return;
         }
         foreach (_DDDC1100CtrlEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
         {
            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
         }
         Marshal.ReleaseComObject(this.m_ConnectionPoint);
         this.m_ConnectionPoint = null;
      }
   }
}
