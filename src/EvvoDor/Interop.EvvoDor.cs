using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
namespace EvvoDor
{
	/// <summary>
	/// The 
	/// IEvvotraZIPCtrl
	///  interface.
	/// </summary>
	// TypeLibType: 4160
	[ComImport]
	[Guid("22208CAD-22D3-11d5-94D9-98D9EAC84C70")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IEvvotraZIPCtrl
	{
		[DispId(1)]
		string Password { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(2)]
		string BasePath { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(3)]
		int CompressionLevel { get; set; }
		[DispId(4)]
		int ProcessSubfolders { get; set; }
		[DispId(5)]
		int PreservePaths { get; set; }

		// MemberDispId: 6
		[DispId(6)]
		void Close();

		[DispId(7)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_Filename(
			int rec);

		[DispId(8)]
		string GlobalComment { [return: MarshalAs(UnmanagedType.BStr)] get; }

		/// <param name="index">[In]</param>
		// MemberDispId: 9
		[DispId(9)]
		void TestFile(
			int index);
		
		/// <summary>
		/// Property <c>FileAttribute</c> of Interface <c>IEvvotraZIPCtrl</c>.
		/// </summary>
		/// <param name="rec">[In] long rec</param>
		/// <returns>[Retval,Out] long*</returns>
		// MemberDispId: 10
		[DispId(10)]
		int get_FileAttribute(
			int rec);
		
		// MemberDispId: 11
		[DispId(11)]
		void ExtractToMemory(
			int index);
		
		[DispId(12)]
		double FileCount { get; }
		
		/// <summary>
		/// Property <c>FileSize</c> of Interface <c>IEvvotraZIPCtrl</c>.
		/// </summary>
		/// <param name="rec">[In] long rec</param>
		/// <returns>[Retval,Out] double*</returns>
		// MemberDispId: 13
		[DispId(13)]
		double get_FileSize(
			int rec);
		
		/// <summary>
		/// Property <c>FileSizeZ</c> of Interface <c>IEvvotraZIPCtrl</c>.
		/// </summary>
		/// <param name="rec">[In] long rec</param>
		/// <returns>[Retval,Out] double*</returns>
		// MemberDispId: 14
		[DispId(14)]
		double get_FileSizeZ(
			int rec);
		
		/// <summary>
		/// Property <c>FileDate</c> of Interface <c>IEvvotraZIPCtrl</c>.
		/// </summary>
		/// <param name="rec">[In] long rec</param>
		/// <returns>[Retval,Out] DATE*</returns>
		// MemberDispId: 15
		[DispId(15)]
		DateTime get_FileDate(
			int rec);
		
		/// <param name="Filename">[In] BSTR*</param>
		// MemberDispId: 16
		[DispId(16)]
		void OpenZip(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename);
		
		/// <param name="Filename">[In] BSTR*</param>
		/// <param name="Comment">[In] BSTR*</param>
		// MemberDispId: 17
		[DispId(17)]
		void CreateZip(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename, 
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Comment);
		
		/// <param name="Filename">[In] BSTR*</param>
		/// <param name="Comment">[In] BSTR*</param>
		// MemberDispId: 18
		[DispId(18)]
		void AddFile(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename, 
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Comment);
		
		/// <param name="Filename">[In] BSTR*</param>
		// MemberDispId: 19
		[DispId(19)]
		void RemoveFile(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename);
		
		/// <summary>
		/// Property <c>FileComment</c> of Interface <c>IEvvotraZIPCtrl</c>.
		/// </summary>
		/// <param name="rec">[In] long rec</param>
		/// <returns>[Retval,Out] BSTR*</returns>
		// MemberDispId: 20
		[DispId(20)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_FileComment(
			int rec);
		
		/// <summary>
		/// Property <c>IsCrypted</c> of Interface <c>IEvvotraZIPCtrl</c>.
		/// </summary>
		/// <param name="rec">[In] long rec</param>
		/// <returns>[Retval,Out] long*</returns>
		// MemberDispId: 21
		[DispId(21)]
		int get_IsCrypted(
			int rec);
		
		/// <param name="exename">[In] BSTR*</param>
		/// <param name="zipname">[In] BSTR*</param>
		/// <param name="IconFile">[In] BSTR*</param>
		// MemberDispId: 22
		[DispId(22)]
		void MakeSFX(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string exename, 
			[MarshalAs(UnmanagedType.BStr)] [In]
			string zipname, 
			[MarshalAs(UnmanagedType.BStr)] [In]
			string IconFile);
		
		/// <param name="Filename">[In] BSTR*</param>
		// MemberDispId: 23
		[DispId(23)]
		void ExtractFile(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename);
		
		/// <param name="Filename">[In] BSTR*</param>
		/// <param name="FileSize">[In] long FileSize</param>
		/// <param name="FileDate">[In] DATE FileDate</param>
		/// <param name="FileAttrib">[In] long FileAttrib</param>
		/// <param name="FileComment">[In, Out] BSTR*</param>
		// MemberDispId: 24
		[DispId(24)]
		void AddFileFromMemory(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename, 
			[In]
			int FileSize, 
			[In]
			DateTime FileDate, 
			[In]
			int FileAttrib, 
			[MarshalAs(UnmanagedType.BStr)] [In, Out]
			ref string FileComment);
		
		[DispId(25)]
		int LastError { get; }
		[DispId(26)]
		int VolumeSize { get; set; }
		[DispId(27)]
		int FilesProcessed { get; }
		[DispId(28)]
		string Version { [return: MarshalAs(UnmanagedType.BStr)] get; }
		
		/// <param name="rec">[In] long rec</param>
		/// <param name="CommentText">[In] BSTR CommentText</param>
		// MemberDispId: 29
		[DispId(29)]
		void SetFileComment(
			int rec, 
			[MarshalAs(UnmanagedType.BStr)] [In]
			string CommentText);
		
		/// <param name="CommentText">[In] BSTR CommentText</param>
		// MemberDispId: 30
		[DispId(30)]
		void SetGlobalComment(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string CommentText);
		
		/// <param name="SourceFile">[In] BSTR SourceFile</param>
		/// <param name="DestFile">[In] BSTR DestFile</param>
		// MemberDispId: 31
		[DispId(31)]
		void ExtractFile2(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string SourceFile, 
			[MarshalAs(UnmanagedType.BStr)] [In]
			string DestFile);
		
		/// <param name="Title">[In] BSTR*</param>
		/// <param name="StartupDir">[In] BSTR*</param>
		/// <returns>[Retval,Out] BSTR*</returns>
		// MemberDispId: 32
		[DispId(32)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string BrowseForFolder(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Title, 
			[MarshalAs(UnmanagedType.BStr)] [In]
			string StartupDir);
		
		/// <param name="index">[In]</param>
		// MemberDispId: 34
		[DispId(34)]
		void ExtractToMemoryArray(
			int index);
		
		[DispId(35)]
		int ExclusiveMode { get; set; }
		
		/// <returns>[Retval,Out] long*</returns>
		// MemberDispId: 36
		[DispId(36)]
		int IsFullVersion();

		/// <param name="SrcFile">[In] BSTR*</param>
		/// <param name="DestFile">[In] BSTR*</param>
		// MemberDispId: 37
		[DispId(37)]
		void GzCopy(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string SrcFile, 
			[MarshalAs(UnmanagedType.BStr)] [In]
			string DestFile);

		[DispId(38)]
		int OverwriteFiles { get; set; }

		/// <summary>
		/// Property <c>SavedFilename</c> of Interface <c>IEvvotraZIPCtrl</c>.
		/// </summary>
		/// <param name="index">[In] long index</param>
		/// <returns>[Retval,Out] BSTR*</returns>
		// MemberDispId: 39
		[DispId(39)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_SavedFilename(
			int index);
		
		/// <summary>
		/// Property <c>SavedFileSize</c> of Interface <c>IEvvotraZIPCtrl</c>.
		/// </summary>
		/// <param name="index">[In] long index</param>
		/// <returns>[Retval,Out] double*</returns>
		// MemberDispId: 40
		[DispId(40)]
		double get_SavedFileSize(
			int index);

		[DispId(41)]
		enumEncMethod EncryptionMethod { get; set; }
	}
	[ComImport]
	[Guid("22208CAD-22D3-11d5-94D9-98D9EAC84C70")]
	[CoClass(typeof(EvvotraZIPCtrlClass))]
	public interface EvvotraZIPCtrl : IEvvotraZIPCtrl, _IEvvotraZIPCtrlEvents_Event
	{
	}
	/// <summary>
	/// The parameter order and types must match ChangeDisk (DispId 7) on _IEvvotraZIPCtrlEvents
	/// exactly, or the component's calls will not bind to the handler. Cancel is passed by
	/// reference so a value the handler writes goes back to the component.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IEvvotraZIPCtrlEvents_ChangeDiskEventHandler(
		[MarshalAs(UnmanagedType.BStr)] [In]
		string Drive, 
		int DiskNo, 
		int Reason, 
		ref int Cancel);
	
	/// <summary>
	/// UncompressedData is marshalled as a VARIANT into object. The event interface describes it as
	/// a SAFEARRAY of unsigned char, so handlers must cast it rather than assume a typed parameter.
	/// Cancel is by reference so the handler can stop the transfer. EndOfData is input only.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IEvvotraZIPCtrlEvents_DataInEventHandler(
		[MarshalAs(UnmanagedType.BStr)] [In]
		string Filename, 
		double Position, 
		[MarshalAs(UnmanagedType.Struct)] [In]
		object UncompressedData, 
		ref int Cancel, 
		int EndOfData);
	
	/// <summary>
	/// Both DataToCompress and EndOfData are by reference, so the handler supplies the next chunk
	/// and signals the end by assigning them. Values set only in a local copy never reach the
	/// component.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IEvvotraZIPCtrlEvents_GetDataEventHandler(
		[MarshalAs(UnmanagedType.BStr)] [In]
		string Filename, 
		[MarshalAs(UnmanagedType.Struct)]
		ref object DataToCompress, 
		ref int EndOfData);
	
	/// <summary>
	/// This has the same shape as the Status handler but needs its own delegate type, because each
	/// event member is bound to its own delegate. Progress arrives as a double.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IEvvotraZIPCtrlEvents_OverallStatusEventHandler(
		[MarshalAs(UnmanagedType.BStr)] [In]
		string Filename, 
		double Progress, 
		ref int Cancel);
	
	/// <summary>
	/// This matches Status (DispId 1). Cancel is the only value the handler can write back.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IEvvotraZIPCtrlEvents_StatusEventHandler(
		[MarshalAs(UnmanagedType.BStr)] [In]
		string Filename, 
		double Progress, 
		ref int Cancel);
	
	/// <summary>
	/// Filename is marshalled as an in/out BSTR, and FileDate and FileAttrib are by reference. A
	/// handler can therefore rename the entry or change its date and attributes before extraction,
	/// and the component sees the new values.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler(
		[MarshalAs(UnmanagedType.BStr)] [In, Out]
		ref string Filename, 
		ref DateTime FileDate, 
		ref int FileAttrib, 
		ref int Cancel);
	
	/// <summary>
	/// This is the same as the unzip preprocess handler plus FileComment, which is also an in/out
	/// BSTR. It must stay in the same position as ZipPreprocessFile (DispId 4) declares it.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler(
		[MarshalAs(UnmanagedType.BStr)] [In, Out]
		ref string Filename, 
		ref DateTime FileDate, 
		ref int FileAttrib, 
		[MarshalAs(UnmanagedType.BStr)] [In, Out]
		ref string FileComment, 
		ref int Cancel);

	/// <summary>
	/// The 
	/// _IEvvotraZIPCtrlEvents
	///  event interface.
	/// </summary>
	// TypeLibType: 4096
	// TypeLibType: 2
	[ComImport]
	[Guid("22208CAF-22D3-11d5-94D9-98D9EAC84C70")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _IEvvotraZIPCtrlEvents
	{
		/// <param name="Filename">[In] BSTR Filename</param>
		/// <param name="Progress">[In] double Progress</param>
		/// <param name="Cancel">[In, Out] long* Cancel</param>
		// MemberDispId: 1
		[DispId(1)]
		void Status(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename, 
			[In]
			double Progress, 
			ref int Cancel);

		/// <param name="Filename">[In] BSTR Filename</param>
		/// <param name="Position">[In] double Position</param>
		/// <param name="UncompressedData">[In] SAFEARRAY(unsigned char)* UncompressedData</param>
		/// <param name="Cancel">[In, Out] long* Cancel</param>
		/// <param name="EndOfData">[In] long EndOfData</param>
		// MemberDispId: 2
		[DispId(2)]
		void DataIn(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename, 
			double Position, 
			[MarshalAs(UnmanagedType.Struct)] [In]
			object UncompressedData, 
			ref int Cancel, 
			[In]
			int EndOfData);

		/// <param name="Filename">[In] BSTR Filename</param>
		/// <param name="Progress">[In] double Progress</param>
		/// <param name="Cancel">[In, Out] long* Cancel</param>
		// MemberDispId: 3
		[DispId(3)]
		void OverallStatus(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename, 
			[In]
			double Progress, 
			ref int Cancel);

		/// <param name="Filename">[In, Out] BSTR* Filename</param>
		/// <param name="FileDate">[In, Out] DATE* FileDate</param>
		/// <param name="FileAttrib">[In, Out] long* FileAttrib</param>
		/// <param name="FileComment">[In, Out] BSTR* FileComment</param>
		/// <param name="Cancel">[In, Out] long* Cancel</param>
		// MemberDispId: 4
		[DispId(4)]
		void ZipPreprocessFile(
			[MarshalAs(UnmanagedType.BStr)] [In, Out]
			ref string Filename, 
			[In, Out]
			ref DateTime FileDate, 
			[In, Out]
			ref int FileAttrib, 
			[MarshalAs(UnmanagedType.BStr)] [In, Out]
			ref string FileComment, 
			[In, Out]
			ref int Cancel);

		/// <param name="Filename">[In, Out] BSTR* Filename</param>
		/// <param name="FileDate">[In, Out] DATE* FileDate</param>
		/// <param name="FileAttrib">[In, Out] long* FileAttrib</param>
		/// <param name="Cancel">[In, Out] long* Cancel</param>
		// MemberDispId: 5
		[DispId(5)]
		void UnzipPreprocessFile(
			[MarshalAs(UnmanagedType.BStr)] [In, Out]
			ref string Filename, 
			[In, Out]
			ref DateTime FileDate, 
			[In, Out]
			ref int FileAttrib, 
			[In, Out]
			ref int Cancel);

		/// <param name="Filename">[In] BSTR Filename</param>
		/// <param name="DataToCompress">[In, Out] SAFEARRAY(unsigned char)* DataToCompress</param>
		/// <param name="EndOfData">[In, Out] long* EndOfData</param>
		// MemberDispId: 6
		[DispId(6)]
		void GetData(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Filename, 
			[MarshalAs(UnmanagedType.Struct)] [In, Out]
			ref object DataToCompress, 
			[In, Out]
			ref int EndOfData);

		/// <param name="Drive">[In] BSTR Drive</param>
		/// <param name="DiskNo">[In] long DiskNo</param>
		/// <param name="Reason">[In] long Reason</param>
		/// <param name="Cancel">[In, Out] long* Cancel</param>
		// MemberDispId: 7
		[DispId(7)]
		void ChangeDisk(
			[MarshalAs(UnmanagedType.BStr)] [In]
			string Drive, 
			int DiskNo, 
			int Reason, 
			ref int Cancel);
	}
	[ComEventInterface(typeof(_IEvvotraZIPCtrlEvents), typeof(_IEvvotraZIPCtrlEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public interface _IEvvotraZIPCtrlEvents_Event
	{
		event _IEvvotraZIPCtrlEvents_StatusEventHandler Status;
		event _IEvvotraZIPCtrlEvents_DataInEventHandler DataIn;
		event _IEvvotraZIPCtrlEvents_OverallStatusEventHandler OverallStatus;
		event _IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler ZipPreprocessFile;
		event _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler UnzipPreprocessFile;
		event _IEvvotraZIPCtrlEvents_GetDataEventHandler GetData;
		event _IEvvotraZIPCtrlEvents_ChangeDiskEventHandler ChangeDisk;
	}
	/// <summary>
	/// This enum repeats enumEncMethod member for member, with the same names and values. A change
	/// to one that is not made to the other makes the values disagree.
	/// </summary>
	public enum __MIDL___MIDL_itf_EvvotraZIP_0000_0000_0001
	{
		/// <summary>
		/// The first four members take 0, 1, 2 and 3 from their position. Inserting or reordering
		/// members shifts every value after the change.
		/// </summary>
		encStandard,
		encWinZipAes128,
		encWinZipAes192,
		encWinZipAes256,
		/// <summary>
		/// encNone is pinned to 255, so the defined values are not contiguous. A check such as
		/// value &lt;= encWinZipAes256 leaves encNone out.
		/// </summary>
		encNone = 255
	}
	/// <summary>
	/// The numbers here are the ones passed to and received from the component. Only the explicit
	/// 255 and the positional 0 to 3 are defined, so any other integer cast to this type names no
	/// member.
	/// </summary>
	public enum enumEncMethod
	{
		/// <summary>
		/// This member is implicitly 0, which is also the default value of an uninitialised
		/// enumEncMethod field.
		/// </summary>
		encStandard,
		encWinZipAes128,
		encWinZipAes192,
		encWinZipAes256,
		/// <summary>
		/// This member is explicitly 255, like encNone in the enum above. Both enums must keep the
		/// same number here.
		/// </summary>
		encNone = 255
	}
}
