/*
 * Ties .NET event sinks to the control's COM connection point. The provider is given the control's
 * connection-point container; Init looks up the point for the event interface and starts an empty
 * sink list. Dispose or the finalizer unadvises each sink's cookie and releases the point.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;
namespace DDC1100CTRLLib
{
   [ClassInterface(ClassInterfaceType.None)]
   public sealed class _DDDC1100CtrlEvents_SinkHelper
    : _DDDC1100CtrlEvents
   {
      /// <summary>
      /// Cleanup passes this cookie to Unadvise. It stays 0 until it is set.
      /// </summary>
      public int m_dwCookie;
      internal _DDDC1100CtrlEvents_SinkHelper()
      {
         this.m_dwCookie = 0;
      }
   }
   internal sealed partial class _DDDC1100CtrlEvents_EventProvider
    : _DDDC1100CtrlEvents_Event, IDisposable
   {
      private UCOMIConnectionPointContainer m_ConnectionPointContainer;
      private ArrayList m_aEventSinkHelpers;
      private UCOMIConnectionPoint m_ConnectionPoint;
      private void Init()
      {
         // The IID of the event interface. FindConnectionPoint uses it to locate the matching
         // connection point on the container.
         Guid iIDEvents = typeof(_DDDC1100CtrlEvents).GUID;
         this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEvents, out this.m_ConnectionPoint);
         this.m_aEventSinkHelpers = new ArrayList();
      }
      public _DDDC1100CtrlEvents_EventProvider(object RCWContainer)
      {
         this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) RCWContainer;
      }
      public void Dispose()
      {
         this.Cleanup();
         // Cleanup has already unadvised and released the point, so the finalizer need not run.
         GC.SuppressFinalize(this);
      }
   }
}
