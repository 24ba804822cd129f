/*
 * Acts as the COM event sink for AxDDC1100Ctrl, keeping a reference to the host that created it.
 */
namespace AxDDC1100CTRLLib
{
    using Microsoft.Win32;
    using System.Windows.Forms;

    public class AxDDC1100CtrlEventMulticaster : DDC1100CTRLLib._DDDC1100CtrlEvents
    {
        
        private AxDDC1100Ctrl parent;
        
        public AxDDC1100CtrlEventMulticaster(AxDDC1100Ctrl parent)
        {
            this.parent = parent;
        }
    }
}
