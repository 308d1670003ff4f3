/*
 * Receives COM callbacks for the model-level event interface and forwards each one to a matching
 * delegate field. Each of the fifteen callback methods checks its own delegate and, if one is set,
 * calls it with the arguments unchanged. A null delegate means the notification is silently
 * dropped. All fields are public so that whoever registers the helper can fill in a handler and
 * the connection cookie after construction, and the internal constructor keeps creation inside
 * this assembly.
 */
namespace AxisVM {
    /// <summary>
    /// ClassInterface None stops COM from getting a generated class interface, so callers see the
    /// object only through the event interface it implements. FHidden keeps the type out of type
    /// library browsers.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class IAxisVMModelsEvents_SinkHelper : IAxisVMModelsEvents {
        /// <summary>
        /// One handler slot per callback. Each slot starts null and can be filled independently,
        /// and a callback whose slot is still null returns without doing anything.
        /// </summary>
        public IAxisVMModelsEvents_ClearedEventHandler m_ClearedDelegate;
        public IAxisVMModelsEvents_DeletedEventHandler m_DeletedDelegate;
        public IAxisVMModelsEvents_ErrorEventHandler m_ErrorDelegate;
        public IAxisVMModelsEvents_SelectionProcessingChangedEventHandler m_SelectionProcessingChangedDelegate;
        public IAxisVMModelsEvents_ModelLoadedEventHandler m_ModelLoadedDelegate;
        public IAxisVMModelsEvents_ModelSavedEventHandler m_ModelSavedDelegate;
        public IAxisVMModelsEvents_ModelClosedEventHandler m_ModelClosedDelegate;
        public IAxisVMModelsEvents_NewModelEventHandler m_NewModelDelegate;
        public IAxisVMModelsEvents_ModelChangedEventHandler m_ModelChangedDelegate;
        public IAxisVMModelsEvents_MainProgressEventHandler m_MainProgressDelegate;
        public IAxisVMModelsEvents_BeforeMessageDisplayEventHandler m_BeforeMessageDisplayDelegate;
        public IAxisVMModelsEvents_AfterMessageDisplayEventHandler m_AfterMessageDisplayDelegate;
        public IAxisVMModelsEvents_DisplayedErrorsEventHandler m_DisplayedErrorsDelegate;
        public IAxisVMModelsEvents_FileChangedEventHandler m_FileChangedDelegate;
        public IAxisVMModelsEvents_DirectObjectDrawTaskChangedEventHandler m_DirectObjectDrawTaskChangedDelegate;
        /// <summary>
        /// Connection cookie, zero until assigned. The removal code further down passes such
        /// cookies to IConnectionPoint.Unadvise to detach a sink.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Every callback follows the same shape: a null check, then a direct call. An exception
        /// thrown by a handler propagates back into the COM call that raised the event.
        /// </summary>
        public void Cleared() {
            if (m_ClearedDelegate != null) {
                m_ClearedDelegate();
                return;
            }
        }
        public void Deleted(int id) {
            if (m_DeletedDelegate != null) {
                m_DeletedDelegate(id);
                return;
            }
        }
        public void Error(int code, int info) {
            if (m_ErrorDelegate != null) {
                m_ErrorDelegate(code, info);
                return;
            }
        }
        public void SelectionProcessingChanged(int id, ELongBoolean value) {
            if (m_SelectionProcessingChangedDelegate != null) {
                m_SelectionProcessingChangedDelegate(id, value);
                return;
            }
        }
        public void ModelLoaded(int id) {
            if (m_ModelLoadedDelegate != null) {
                m_ModelLoadedDelegate(id);
                return;
            }
        }
        public void ModelSaved(int id, string name, string path) {
            if (m_ModelSavedDelegate != null) {
                m_ModelSavedDelegate(id, name, path);
                return;
            }
        }
        public void ModelClosed(int id, string name) {
            if (m_ModelClosedDelegate != null) {
                m_ModelClosedDelegate(id, name);
                return;
            }
        }
        public void NewModel(int id) {
            if (m_NewModelDelegate != null) {
                m_NewModelDelegate(id);
                return;
            }
        }
        public void ModelChanged(int id) {
            if (m_ModelChangedDelegate != null) {
                m_ModelChangedDelegate(id);
                return;
            }
        }
        /// <summary>
        /// cancel is passed by ref, so a value the handler writes goes back to the COM caller. With
        /// no handler attached it keeps whatever value the caller supplied.
        /// </summary>
        public void MainProgress(double progress, ref ELongBoolean cancel) {
            if (m_MainProgressDelegate != null) {
                m_MainProgressDelegate(progress, ref cancel);
                return;
            }
        }
        /// <summary>
        /// buttons arrives as a plain int, while AfterMessageDisplay receives a typed
        /// EMessageDialogButton. Both are forwarded without conversion.
        /// </summary>
        public void BeforeMessageDisplay(string caption, string text, EMessageDialogType dialogType, int buttons) {
            if (m_BeforeMessageDisplayDelegate != null) {
                m_BeforeMessageDisplayDelegate(caption, text, dialogType, buttons);
                return;
            }
        }
        public void AfterMessageDisplay(string caption, string text, EMessageDialogType dialogType, EMessageDialogButton button) {
            if (m_AfterMessageDisplayDelegate != null) {
                m_AfterMessageDisplayDelegate(caption, text, dialogType, button);
                return;
            }
        }
        public void DisplayedErrors(string caption, string text, string details) {
            if (m_DisplayedErrorsDelegate != null) {
                m_DisplayedErrorsDelegate(caption, text, details);
                return;
            }
        }
        public void FileChanged(int id) {
            if (m_FileChangedDelegate != null) {
                m_FileChangedDelegate(id);
                return;
            }
        }
        public void DirectObjectDrawTaskChanged(int id, ELongBoolean value) {
            if (m_DirectObjectDrawTaskChangedDelegate != null) {
                m_DirectObjectDrawTaskChangedDelegate(id, value);
                return;
            }
        }
        /// <summary>
        /// Sets the cookie and every delegate slot to its default value, leaving the helper inert
        /// until a handler is assigned.
        /// </summary>
        internal IAxisVMModelsEvents_SinkHelper() {
            m_dwCookie = 0;
            m_ClearedDelegate = null;
            m_DeletedDelegate = null;
            m_ErrorDelegate = null;
            m_SelectionProcessingChangedDelegate = null;
            m_ModelLoadedDelegate = null;
            m_ModelSavedDelegate = null;
            m_ModelClosedDelegate = null;
            m_NewModelDelegate = null;
            m_ModelChangedDelegate = null;
            m_MainProgressDelegate = null;
            m_BeforeMessageDisplayDelegate = null;
            m_AfterMessageDisplayDelegate = null;
            m_DisplayedErrorsDelegate = null;
            m_FileChangedDelegate = null;
            m_DirectObjectDrawTaskChangedDelegate = null;
        }
    }
}
