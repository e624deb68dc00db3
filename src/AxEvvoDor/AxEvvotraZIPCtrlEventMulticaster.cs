/*
 * Receives callbacks from the ZIP control's COM event interface and forwards each one to the
 * parent wrapper. Each method packs its arguments into an event-args object, calls the matching
 * Raise method on the parent, then copies the by-ref fields back from that object. The copy-back
 * runs only after the Raise call returns, which is how values set by handlers reach the control.
 */
namespace AxEvvoDor {
    
    
    /// <summary>
    ///  Multicaster class for AxEvvotraZIPCtrl.It is used internally by ocx control
    ///       to delegate events to calling client.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxEvvotraZIPCtrlEventMulticaster : EvvoDor._IEvvotraZIPCtrlEvents {
        
        /// <summary>
        /// The wrapper whose Raise methods receive every event; it is also passed as the sender.
        /// The constructor does not check it, so a null parent throws on the first event.
        /// </summary>
        private AxEvvotraZIPCtrl parent;
        
        public AxEvvotraZIPCtrlEventMulticaster(AxEvvotraZIPCtrl parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// The incoming cancel value seeds the args object. Whatever is in e.cancel after the
        /// handlers run is returned, so a handler that leaves it alone returns the original value.
        /// </summary>
        public virtual void Status(string filename, double progress, ref int cancel) {
            _IEvvotraZIPCtrlEvents_StatusEvent e = new _IEvvotraZIPCtrlEvents_StatusEvent(filename, progress, cancel);
            this.parent.RaiseOnStatus(parent, e);
            cancel = e.cancel;
        }
        
        /// <summary>
        /// Only cancel is read back; the data, position and endOfData reach the handlers but cannot
        /// be changed by them.
        /// </summary>
        public virtual void DataIn(string filename, double position, object uncompressedData, ref int cancel, int endOfData) {
            _IEvvotraZIPCtrlEvents_DataInEvent e = new _IEvvotraZIPCtrlEvents_DataInEvent(filename, position, uncompressedData, cancel, endOfData);
            this.parent.RaiseOnDataIn(parent, e);
            cancel = e.cancel;
        }
        
        public virtual void OverallStatus(string filename, double progress, ref int cancel) {
            _IEvvotraZIPCtrlEvents_OverallStatusEvent e = new _IEvvotraZIPCtrlEvents_OverallStatusEvent(filename, progress, cancel);
            this.parent.RaiseOnOverallStatus(parent, e);
            cancel = e.cancel;
        }
        
        /// <summary>
        /// All five by-ref values are copied back, so a handler's change to the name, date,
        /// attributes or comment replaces what the control passed in.
        /// </summary>
        public virtual void ZipPreprocessFile(ref string filename, ref System.DateTime fileDate, ref int fileAttrib, ref string fileComment, ref int cancel) {
            _IEvvotraZIPCtrlEvents_ZipPreprocessFileEvent e = new _IEvvotraZIPCtrlEvents_ZipPreprocessFileEvent(filename, fileDate, fileAttrib, fileComment, cancel);
            this.parent.RaiseOnZipPreprocessFile(parent, e);
            filename = e.filename;
            fileDate = e.fileDate;
            fileAttrib = e.fileAttrib;
            fileComment = e.fileComment;
            cancel = e.cancel;
        }
        
        /// <summary>
        /// Same copy-back as ZipPreprocessFile, without a comment field.
        /// </summary>
        public virtual void UnzipPreprocessFile(ref string filename, ref System.DateTime fileDate, ref int fileAttrib, ref int cancel) {
            _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEvent e = new _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEvent(filename, fileDate, fileAttrib, cancel);
            this.parent.RaiseOnUnzipPreprocessFile(parent, e);
            filename = e.filename;
            fileDate = e.fileDate;
            fileAttrib = e.fileAttrib;
            cancel = e.cancel;
        }
        
        /// <summary>
        /// There is no cancel here: the handler's results are dataToCompress and endOfData, both
        /// returned through the refs.
        /// </summary>
        public virtual void GetData(string filename, ref object dataToCompress, ref int endOfData) {
            _IEvvotraZIPCtrlEvents_GetDataEvent e = new _IEvvotraZIPCtrlEvents_GetDataEvent(filename, dataToCompress, endOfData);
            this.parent.RaiseOnGetData(parent, e);
            dataToCompress = e.dataToCompress;
            endOfData = e.endOfData;
        }
        
        /// <summary>
        /// Drive, disk number and reason go to the handlers only; cancel is the only value sent
        /// back.
        /// </summary>
        public virtual void ChangeDisk(string drive, int diskNo, int reason, ref int cancel) {
            _IEvvotraZIPCtrlEvents_ChangeDiskEvent e = new _IEvvotraZIPCtrlEvents_ChangeDiskEvent(drive, diskNo, reason, cancel);
            this.parent.RaiseOnChangeDisk(parent, e);
            cancel = e.cancel;
        }
    }
}
