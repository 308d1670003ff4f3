/*
 * COM sink for the Error callback of the beam-design results event interface. It passes code and
 * info to m_ErrorDelegate if one is set and otherwise does nothing; m_dwCookie keeps the Advise
 * cookie so the provider can later call Unadvise.
 */
namespace AxisVM {
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class IAxisVMRCBeamDesignResultsEvents_SinkHelper : IAxisVMRCBeamDesignResultsEvents {
        public IAxisVMRCBeamDesignResultsEvents_ErrorEventHandler m_ErrorDelegate;
        public int m_dwCookie;
        public void Error(int code, int info) {
            if (m_ErrorDelegate != null) {
                m_ErrorDelegate(code, info);
                return;
            }
        }
        internal IAxisVMRCBeamDesignResultsEvents_SinkHelper() {
            m_dwCookie = 0;
            m_ErrorDelegate = null;
        }
    }
}
