namespace EvvoDor {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    ///Wrapper class for sink helper class implementing connection point for events
    ///</summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IEvvotraZIPCtrlEvents_SinkHelper : _IEvvotraZIPCtrlEvents {
        
        /// <summary>
        ///IEvvotraZIPCtrlEvents_StatusEventHandler delegate
        ///</summary>
        public _IEvvotraZIPCtrlEvents_StatusEventHandler m_StatusDelegate;
        
        /// <summary>
        ///IEvvotraZIPCtrlEvents_DataInEventHandler delegate
        ///</summary>
        public _IEvvotraZIPCtrlEvents_DataInEventHandler m_DataInDelegate;
        
        /// <summary>
        ///IEvvotraZIPCtrlEvents_OverallStatusEventHandler delegate
        ///</summary>
        public _IEvvotraZIPCtrlEvents_OverallStatusEventHandler m_OverallStatusDelegate;
        
        /// <summary>
        ///IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler delegate
        ///</summary>
        public _IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler m_ZipPreprocessFileDelegate;
        
        /// <summary>
        ///IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler delegate
        ///</summary>
        public _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler m_UnzipPreprocessFileDelegate;
        
        /// <summary>
        ///IEvvotraZIPCtrlEvents_GetDataEventHandler delegate
        ///</summary>
        public _IEvvotraZIPCtrlEvents_GetDataEventHandler m_GetDataDelegate;
        
        /// <summary>
        ///IEvvotraZIPCtrlEvents_ChangeDiskEventHandler delegate
        ///</summary>
        public _IEvvotraZIPCtrlEvents_ChangeDiskEventHandler m_ChangeDiskDelegate;
        
        /// <summary>
        /// Starts at 0 from the constructor. No code in this class reads or sets it again, so any
        /// connection-point bookkeeping stored here lives outside this class.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Every event method forwards to its delegate only when one is assigned. With no handler,
        /// the event is dropped and any ref arguments go back to the native caller unchanged.
        /// </summary>
        public void Status(string filename, double progress, ref int cancel) {
            if ((this.m_StatusDelegate != null)) {
                // cancel is passed by ref, so a value the handler writes into it is what the native
                // component sees after the event returns.
                this.m_StatusDelegate(filename, progress, ref cancel);
            }
            return;
        }
        
        /// <summary>
        /// cancel is the only ref argument here. Changes the handler makes to filename, position,
        /// uncompressedData or endOfData are not seen by the caller.
        /// </summary>
        public void DataIn(string filename, double position, object uncompressedData, ref int cancel, int endOfData) {
            // The check and the call read the field twice. If another thread clears it in between,
            // the call can hit a null delegate.
            if ((this.m_DataInDelegate != null)) {
                this.m_DataInDelegate(filename, position, uncompressedData, ref cancel, endOfData);
            }
            return;
        }
        
        public void OverallStatus(string filename, double progress, ref int cancel) {
            if ((this.m_OverallStatusDelegate != null)) {
                this.m_OverallStatusDelegate(filename, progress, ref cancel);
            }
            return;
        }
        
        /// <summary>
        /// All five arguments are ref, so a handler can rewrite the name, date and the other values
        /// before the component goes on with the file. When no handler is set, all of them come
        /// back exactly as passed.
        /// </summary>
        public void ZipPreprocessFile(ref string filename, ref System.DateTime fileDate, ref int fileAttrib, ref string fileComment, ref int cancel) {
            if ((this.m_ZipPreprocessFileDelegate != null)) {
                this.m_ZipPreprocessFileDelegate(ref filename, ref fileDate, ref fileAttrib, ref fileComment, ref cancel);
            }
            return;
        }
        
        /// <summary>
        /// Like ZipPreprocessFile but with four ref arguments and no string besides the first.
        /// </summary>
        public void UnzipPreprocessFile(ref string filename, ref System.DateTime fileDate, ref int fileAttrib, ref int cancel) {
            if ((this.m_UnzipPreprocessFileDelegate != null)) {
                this.m_UnzipPreprocessFileDelegate(ref filename, ref fileDate, ref fileAttrib, ref cancel);
            }
            return;
        }
        
        /// <summary>
        /// dataToCompress is a ref object, so the handler can supply a value of any type in it. When
        /// no handler is set, dataToCompress keeps whatever the caller passed, which may be null.
        /// </summary>
        public void GetData(string filename, ref object dataToCompress, ref int endOfData) {
            if ((this.m_GetDataDelegate != null)) {
                this.m_GetDataDelegate(filename, ref dataToCompress, ref endOfData);
            }
            return;
        }
        
        /// <summary>
        /// Only cancel is ref. drive, diskNo and reason are inputs the handler can read but cannot
        /// change for the caller.
        /// </summary>
        public void ChangeDisk(string drive, int diskNo, int reason, ref int cancel) {
            if ((this.m_ChangeDiskDelegate != null)) {
                this.m_ChangeDiskDelegate(drive, diskNo, reason, ref cancel);
            }
            return;
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can create a sink. Each new sink starts with no
        /// handlers and a cookie of 0.
        /// </summary>
        internal _IEvvotraZIPCtrlEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_StatusDelegate = null;
            this.m_DataInDelegate = null;
            this.m_OverallStatusDelegate = null;
            this.m_ZipPreprocessFileDelegate = null;
            this.m_UnzipPreprocessFileDelegate = null;
            this.m_GetDataDelegate = null;
            this.m_ChangeDiskDelegate = null;
        }
    }
    
    /// <summary>
    ///EvvotraZIPCtrlClass Class
    ///</summary>
    [ComImport()]
    [ComSourceInterfaces("EvvoDor._IEvvotraZIPCtrlEvents\0\0")]
    [Guid("22208CAE-22D3-11D5-94D9-98D9EAC84C70")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class EvvotraZIPCtrlClass : IEvvotraZIPCtrl, EvvotraZIPCtrl, _IEvvotraZIPCtrlEvents_Event {
        
        [DispId(1)]
        public virtual extern string Password { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(2)]
        public virtual extern string BasePath { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(3)]
        public virtual extern int CompressionLevel { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(4)]
        public virtual extern int ProcessSubfolders { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(5)]
        public virtual extern int PreservePaths { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

        /// <summary>
        ///The Close method close ZIP
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void Close();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Filename(int rec);

        [DispId(8)]
        public virtual extern string GlobalComment { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        /// <summary>
        ///The TestFile method test file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void TestFile(int index);
        
        /// <summary>
        ///FileAttribute property
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(10)]
        public virtual extern int get_FileAttribute(int rec);
        
        /// <summary>
        ///The ExtractToMemory method extract file into memory
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void ExtractToMemory(int index);
        
        [DispId(12)]
        public virtual extern double FileCount { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        ///FileSize property
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(13)]
        public virtual extern double get_FileSize(int rec);
        
        /// <summary>
        ///FileSizeZ property
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(14)]
        public virtual extern double get_FileSizeZ(int rec);
        
        /// <summary>
        ///FileDate property
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(15)]
        public virtual extern System.DateTime get_FileDate(int rec);
        
        /// <summary>
        ///The OpenZip method open ZIP
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        public virtual extern void OpenZip([MarshalAs(UnmanagedType.BStr)] string Filename);
        
        /// <summary>
        ///CreateZip method create a new ZIP file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern void CreateZip([MarshalAs(UnmanagedType.BStr)] string Filename, [MarshalAs(UnmanagedType.BStr)] string Comment);
        
        /// <summary>
        ///AddFile method add a file to ZIP file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(18)]
        public virtual extern void AddFile([MarshalAs(UnmanagedType.BStr)] string Filename, [MarshalAs(UnmanagedType.BStr)] string Comment);
        
        /// <summary>
        ///RemoveFile method remove a file from ZIP file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19)]
        public virtual extern void RemoveFile([MarshalAs(UnmanagedType.BStr)] string Filename);
        
        /// <summary>
        ///FileComment property
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(20)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_FileComment(int rec);
        
        /// <summary>
        ///IsCrypted property
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(21)]
        public virtual extern int get_IsCrypted(int rec);
        
        /// <summary>
        ///The MakeSFX method make self-extracting archive
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        public virtual extern void MakeSFX([MarshalAs(UnmanagedType.BStr)] string exename, [MarshalAs(UnmanagedType.BStr)] string zipname, [MarshalAs(UnmanagedType.BStr)] string IconFile);
        
        /// <summary>
        ///The ExtractFile method extract one file from the ZIP file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        public virtual extern void ExtractFile([MarshalAs(UnmanagedType.BStr)] string Filename);
        
        /// <summary>
        ///The AddFileFromMemory method add a file from memory to the ZIP file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        public virtual extern void AddFileFromMemory([MarshalAs(UnmanagedType.BStr)] string Filename, int FileSize, System.DateTime FileDate, int FileAttrib, [MarshalAs(UnmanagedType.BStr)] ref string FileComment);
        
        [DispId(25)]
        public virtual extern int LastError { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(26)]
        public virtual extern int VolumeSize { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(27)]
        public virtual extern int FilesProcessed { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(28)]
        public virtual extern string Version { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        /// <summary>
        ///SetFileComment method sets comment text for the file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(29)]
        public virtual extern void SetFileComment(int rec, [MarshalAs(UnmanagedType.BStr)] string CommentText);
        
        /// <summary>
        ///SetGlobalComment method sets global comment for the file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern void SetGlobalComment([MarshalAs(UnmanagedType.BStr)] string CommentText);
        
        /// <summary>
        ///The ExtractFile2 method extract one file from the ZIP file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(31)]
        public virtual extern void ExtractFile2([MarshalAs(UnmanagedType.BStr)] string SourceFile, [MarshalAs(UnmanagedType.BStr)] string DestFile);
        
        /// <summary>
        ///The BrowseForFolder method opens folder select dialog
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string BrowseForFolder([MarshalAs(UnmanagedType.BStr)] string Title, [MarshalAs(UnmanagedType.BStr)] string StartupDir);
        
        /// <summary>
        ///The ExtractToMemoryArray method extract file into unsigned byte array
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(34)]
        public virtual extern void ExtractToMemoryArray(int index);
        
        [DispId(35)]
        public virtual extern int ExclusiveMode { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

        /// <summary>
        ///The IsFullVersion method returns level of protection
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(36)]
        public virtual extern int IsFullVersion();
        
        /// <summary>
        ///The GzCopy method save any file as gz archive file
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(37)]
        public virtual extern void GzCopy([MarshalAs(UnmanagedType.BStr)] string SrcFile, [MarshalAs(UnmanagedType.BStr)] string DestFile);
        
        [DispId(38)]
        public virtual extern int OverwriteFiles { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

        /// <summary>
        ///SavedFilename property
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(39)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_SavedFilename(int index);
        
        /// <summary>
        ///SavedFileSize property
        ///</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(40)]
        public virtual extern double get_SavedFileSize(int index);

        [DispId(41)]
        public virtual extern enumEncMethod EncryptionMethod { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

        public virtual extern event _IEvvotraZIPCtrlEvents_StatusEventHandler Status;
        public virtual extern event _IEvvotraZIPCtrlEvents_DataInEventHandler DataIn;
        public virtual extern event _IEvvotraZIPCtrlEvents_OverallStatusEventHandler OverallStatus;
        public virtual extern event _IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler ZipPreprocessFile;
        public virtual extern event _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler UnzipPreprocessFile;
        public virtual extern event _IEvvotraZIPCtrlEvents_GetDataEventHandler GetData;
        public virtual extern event _IEvvotraZIPCtrlEvents_ChangeDiskEventHandler ChangeDisk;
    }
}
