/*
 * Hosts an ActiveX archive control on a Windows Forms form and forwards each property, method and
 * event of its IEvvotraZIPCtrl interface through a single field, ocx. AttachInterfaces fills ocx
 * from GetOcx. Every forwarding member checks ocx first and throws InvalidActiveXStateException
 * while it is null, so AttachInterfaces must succeed before any property or method is used.
 * CreateSink connects a multicaster to the control's _IEvvotraZIPCtrlEvents interface, and
 * DetachSink disconnects it again. Subscribers are kept in seven delegate fields, which the
 * internal RaiseOn methods invoke, and seven small argument classes at the end carry each event's
 * values as public fields.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.ComponentModel;

namespace AxEvvoDor
{
   // **********************************************************
   //  Class:  AxEvvotraZIPCtrl 
   //************************************************************/
   [System.ComponentModel.DefaultEvent("Status")]
   [System.ComponentModel.DesignTimeVisible(true)]
   [System.Windows.Forms.AxHost.ClsidAttribute("{22208cae-22d3-11d5-94d9-98d9eac84c70}")]
   public  class AxEvvotraZIPCtrl : Stubs.AxHost
   {

      /// <summary>
      /// Holds the control's interface once AttachInterfaces has cast it, and stays null before
      /// that or if the cast failed. Every public property and method below reads it only after
      /// testing it for null, and CreateSink passes it to the connection point.
      /// </summary>
      private EvvoDor.IEvvotraZIPCtrl ocx = null;

      /// <summary>
      /// Built in CreateSink with a reference to this wrapper and handed to the connection point as
      /// the sink object. The field keeps a reference to it after CreateSink returns.
      /// </summary>
      private AxEvvotraZIPCtrlEventMulticaster eventMulticaster = null;
      /// <summary>
      /// The connection made in CreateSink between the control and the multicaster; DetachSink
      /// calls Disconnect on it. It stays null if anything in CreateSink's try block throws before
      /// it is assigned.
      /// </summary>
      private Stubs.AxHost.ConnectionPointCookie cookie = null;

      /// <summary>
      /// Backing fields for the seven events. Each holds the combined list of subscribed handlers,
      /// or null when none are attached, which is why every RaiseOn method tests for null before
      /// invoking.
      /// </summary>
      private _IEvvotraZIPCtrlEvents_StatusEventHandler StatusEvent = null;
      private _IEvvotraZIPCtrlEvents_DataInEventHandler DataInEvent = null;
      private _IEvvotraZIPCtrlEvents_OverallStatusEventHandler OverallStatusEvent = null;
      private _IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler ZipPreprocessFileEvent = null;
      private _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler UnzipPreprocessFileEvent = null;
      private _IEvvotraZIPCtrlEvents_GetDataEventHandler GetDataEvent = null;
      /// <summary>
      /// The last of the seven backing fields. A new event needs a field here, an event with add
      /// and remove accessors, and an internal RaiseOn method, following the same pattern as the
      /// others.
      /// </summary>
      private _IEvvotraZIPCtrlEvents_ChangeDiskEventHandler ChangeDiskEvent = null;
      /// <summary>
      /// Passes the same class identifier as the ClsidAttribute above to the base constructor,
      /// written without braces. The body does nothing else, so ocx and the event connection are
      /// left for AttachInterfaces and CreateSink to set.
      /// </summary>
      public AxEvvotraZIPCtrl() : base("22208cae-22d3-11d5-94d9-98d9eac84c70")
      {
      }
      // ************************************************************
      //  Property:  Password
      //  Type:      System.String
      //  Access:    read/write
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(1)]
      public virtual string Password
      {
         get
         {
            // Like every member of this class, the getter tests ocx first and throws
            // InvalidActiveXStateException naming the member and the kind of access. The kind is
            // PropertyGet here, PropertySet in setters and MethodInvoke in methods, so the
            // exception shows which member was used too early.
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Password", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            // Returns whatever string the control holds. The wrapper adds no conversion or
            // caching, so each read is a new call on the control.
            return ocx.Password;
         }
         set
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Password", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // The value goes to the control unchanged, including null or an empty string; no check
            // is made here.
            ocx.Password = value;
         }
      }
      // ************************************************************
      //  Property:  BasePath
      //  Type:      System.String
      //  Access:    read/write
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(2)]
      public virtual string BasePath
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BasePath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return ocx.BasePath;
         }
         set
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BasePath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // The wrapper keeps no copy of the value it sets, so a later read of BasePath returns
            // what the control reports.
            ocx.BasePath = value;
         }
      }
      // ************************************************************
      //  Property:  CompressionLevel
      //  Type:      System.Int32
      //  Access:    read/write
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(3)]
      public virtual int CompressionLevel
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CompressionLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return ocx.CompressionLevel;
         }
         set
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CompressionLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // No range check is made here: any int, including a negative one, is handed to the
            // control as is.
            ocx.CompressionLevel = value;
         }
      }
      // ************************************************************
      //  Property:  ProcessSubfolders
      //  Type:      System.Int32
      //  Access:    read/write
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(4)]
      public virtual int ProcessSubfolders
      {
         // The control declares this as an int rather than a bool. The getter returns the control's
         // value, and the setter passes the caller's value straight through.
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProcessSubfolders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return ocx.ProcessSubfolders;
         }
         set
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProcessSubfolders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            ocx.ProcessSubfolders = value;
         }
      }
      // ************************************************************
      //  Property:  PreservePaths
      //  Type:      System.Int32
      //  Access:    read/write
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(5)]
      public virtual int PreservePaths
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreservePaths", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return ocx.PreservePaths;
         }
         set
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreservePaths", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // Passed through as is, like the other int settings in this class.
            ocx.PreservePaths = value;
         }
      }

      // ************************************************************
      //  Property:  GlobalComment
      //  Type:      System.String
      //  Access:    read
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(8)]
      public virtual string GlobalComment
      {
         // This property has no setter. The only member of this wrapper that takes a global
         // comment text is the SetGlobalComment method.
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GlobalComment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return ocx.GlobalComment;
         }
      }
      // ************************************************************
      //  Property:  FileCount
      //  Type:      System.Double
      //  Access:    read
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(12)]
      public virtual double FileCount
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            // Typed double rather than int, so a caller that needs a count must convert it; for
            // example, (int)FileCount turns 3.0 into 3.
            return ocx.FileCount;
         }
      }
      // ************************************************************
      //  Property:  LastError
      //  Type:      System.Int32
      //  Access:    read
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(25)]
      public virtual int LastError
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LastError", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            // Returns the control's own int code. The wrapper neither throws nor resets anything
            // based on this value.
            return ocx.LastError;
         }
      }
      // ************************************************************
      //  Property:  VolumeSize
      //  Type:      System.Int32
      //  Access:    read/write
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(26)]
      public virtual int VolumeSize
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VolumeSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return ocx.VolumeSize;
         }
         set
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VolumeSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // Passed to the control unchanged, with no range check, like CompressionLevel.
            ocx.VolumeSize = value;
         }
      }
      // ************************************************************
      //  Property:  FilesProcessed
      //  Type:      System.Int32
      //  Access:    read
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(27)]
      public virtual int FilesProcessed
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilesProcessed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            // Typed int, unlike FileCount, which is a double, so comparing the two needs a
            // conversion on one side.
            return ocx.FilesProcessed;
         }
      }
      // ************************************************************
      //  Property:  Version
      //  Type:      System.String
      //  Access:    read
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(28)]
      public virtual string Version
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            // A read-only string from the control; there is no setter.
            return ocx.Version;
         }
      }
      // ************************************************************
      //  Property:  ExclusiveMode
      //  Type:      System.Int32
      //  Access:    read/write
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(35)]
      public virtual int ExclusiveMode
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExclusiveMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return ocx.ExclusiveMode;
         }
         set
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExclusiveMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // Passed through as is, like the other int settings in this class.
            ocx.ExclusiveMode = value;
         }
      }
      // ************************************************************
      //  Property:  OverwriteFiles
      //  Type:      System.Int32
      //  Access:    read/write
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(38)]
      public virtual int OverwriteFiles
      {
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OverwriteFiles", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return ocx.OverwriteFiles;
         }
         set
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OverwriteFiles", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // Passed through as is; the wrapper keeps no copy of the value.
            ocx.OverwriteFiles = value;
         }
      }
      // ************************************************************
      //  Property:  EncryptionMethod
      //  Type:      EvvoDor.enumEncMethod
      //  Access:    read/write
      // ************************************************************
      [System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
      [DispId(41)]
      public virtual EvvoDor.enumEncMethod EncryptionMethod
      {
         // Typed as the library's enumEncMethod. The getter returns the control's value as that
         // enum.
         get
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EncryptionMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return ocx.EncryptionMethod;
         }
         set
         {
            if ((ocx == null))
            {
               throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EncryptionMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // C# lets any value of the enum's underlying type be cast to enumEncMethod, so a value
            // that matches no named member is still passed on unchanged.
            ocx.EncryptionMethod = value;
         }
      }
      // ************************************************************
      //  Event:  Status
      // ************************************************************
      public event _IEvvotraZIPCtrlEvents_StatusEventHandler Status
      {
         add
         {
            // Delegate.Combine with a null field returns the new handler, so the first subscriber
            // needs no special case. Adding the same handler twice puts it in the list twice, and
            // it then runs twice each time the event is raised.
            StatusEvent = (_IEvvotraZIPCtrlEvents_StatusEventHandler) System.Delegate.Combine(StatusEvent, value);
         }
         remove
         {
            // Delegate.Remove takes out only the last matching occurrence. Removing a handler that
            // was never added leaves the list unchanged, and removing the final one sets the field
            // back to null.
            StatusEvent = (_IEvvotraZIPCtrlEvents_StatusEventHandler) System.Delegate.Remove(StatusEvent, value);
         }
      }
      // ************************************************************
      //  Event:  DataIn
      // ************************************************************
      public event _IEvvotraZIPCtrlEvents_DataInEventHandler DataIn
      {
         add
         {
            // Same combine pattern as Status; the field holds every DataIn handler in the order
            // they were added.
            DataInEvent = (_IEvvotraZIPCtrlEvents_DataInEventHandler) System.Delegate.Combine(DataInEvent, value);
         }
         remove
         {
            DataInEvent = (_IEvvotraZIPCtrlEvents_DataInEventHandler) System.Delegate.Remove(DataInEvent, value);
         }
      }
      // ************************************************************
      //  Event:  OverallStatus
      // ************************************************************
      public event _IEvvotraZIPCtrlEvents_OverallStatusEventHandler OverallStatus
      {
         add
         {
            OverallStatusEvent = (_IEvvotraZIPCtrlEvents_OverallStatusEventHandler) System.Delegate.Combine(OverallStatusEvent, value);
         }
         remove
         {
            // Same remove rules as Status: one occurrence per call, and the field returns to null
            // when the list empties.
            OverallStatusEvent = (_IEvvotraZIPCtrlEvents_OverallStatusEventHandler) System.Delegate.Remove(OverallStatusEvent, value);
         }
      }
      // ************************************************************
      //  Event:  ZipPreprocessFile
      // ************************************************************
      public event _IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler ZipPreprocessFile
      {
         add
         {
            ZipPreprocessFileEvent = (_IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler) System.Delegate.Combine(ZipPreprocessFileEvent, value);
         }
         remove
         {
            ZipPreprocessFileEvent = (_IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler) System.Delegate.Remove(ZipPreprocessFileEvent, value);
         }
      }
      // ************************************************************
      //  Event:  UnzipPreprocessFile
      // ************************************************************
      public event _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler UnzipPreprocessFile
      {
         add
         {
            // Same combine pattern as the other events; a null value adds nothing, since Combine
            // with a null second argument returns the first.
            UnzipPreprocessFileEvent = (_IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler) System.Delegate.Combine(UnzipPreprocessFileEvent, value);
         }
         remove
         {
            UnzipPreprocessFileEvent = (_IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler) System.Delegate.Remove(UnzipPreprocessFileEvent, value);
         }
      }
      // ************************************************************
      //  Event:  GetData
      // ************************************************************
      public event _IEvvotraZIPCtrlEvents_GetDataEventHandler GetData
      {
         add
         {
            GetDataEvent = (_IEvvotraZIPCtrlEvents_GetDataEventHandler) System.Delegate.Combine(GetDataEvent, value);
         }
         remove
         {
            GetDataEvent = (_IEvvotraZIPCtrlEvents_GetDataEventHandler) System.Delegate.Remove(GetDataEvent, value);
         }
      }
      // ************************************************************
      //  Event:  ChangeDisk
      // ************************************************************
      public event _IEvvotraZIPCtrlEvents_ChangeDiskEventHandler ChangeDisk
      {
         add
         {
            // The last of the seven event accessors; add and remove change only ChangeDiskEvent.
            ChangeDiskEvent = (_IEvvotraZIPCtrlEvents_ChangeDiskEventHandler) System.Delegate.Combine(ChangeDiskEvent, value);
         }
         remove
         {
            ChangeDiskEvent = (_IEvvotraZIPCtrlEvents_ChangeDiskEventHandler) System.Delegate.Remove(ChangeDiskEvent, value);
         }
      }
      // ************************************************************
      //  Methods for : IEvvotraZIPCtrl
      // ************************************************************
      public virtual void  AddFileFromMemory(string filename, int fileSize, System.DateTime fileDate, int fileAttrib, ref string fileComment)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddFileFromMemory", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // fileComment is passed by reference, so the caller must supply an assignable variable,
         // and after the call that variable holds whatever value the control left in it.
         ocx.AddFileFromMemory(filename, fileSize, fileDate, fileAttrib, ref fileComment);
      }
      // ************************************************************
      public virtual void  SetFileComment(int rec, string commentText)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFileComment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // rec is passed as given; no bounds check against FileCount is made here.
         ocx.SetFileComment(rec, commentText);
      }
      // ************************************************************
      public virtual void  SetGlobalComment(string commentText)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetGlobalComment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // The text goes to the control unchanged, null included.
         ocx.SetGlobalComment(commentText);
      }
      // ************************************************************
      public virtual void  ExtractFile2(string sourceFile, string destFile)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExtractFile2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Both paths are forwarded unchanged; the wrapper does not check whether either exists.
         ocx.ExtractFile2(sourceFile, destFile);
      }
      // ************************************************************
      public virtual string  BrowseForFolder(string title, string startupDir)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BrowseForFolder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Returns the control's string result directly; the wrapper does not inspect it.
         return ocx.BrowseForFolder(title, startupDir);
      }
      // ************************************************************
      public virtual void  ExtractToMemoryArray(int index)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExtractToMemoryArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // index is forwarded without a range check, and the method returns nothing to the caller.
         ocx.ExtractToMemoryArray(index);
      }
      // ************************************************************
      public virtual int  IsFullVersion()
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsFullVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         int _ret_val_ = default(int);
         // _ret_val_ starts at default(int), which is 0, and is overwritten here with the
         // control's result converted to int, so the initial 0 never reaches the caller.
         _ret_val_ = (int) ocx.IsFullVersion();
         return _ret_val_;
      }
      // ************************************************************
      public virtual void  GzCopy(string srcFile, string destFile)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GzCopy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Both file names are forwarded in the order given: source first, destination second.
         ocx.GzCopy(srcFile, destFile);
      }
      // ************************************************************
      public virtual string  get_SavedFilename(int index)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_SavedFilename", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Reads the name at the given index from the control; get_SavedFileSize below takes the
         // same kind of index.
         return ocx.get_SavedFilename(index);
      }
      // ************************************************************
      public virtual double  get_SavedFileSize(int index)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_SavedFileSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Typed double, like the other size readers in this class.
         return ocx.get_SavedFileSize(index);
      }
      // ************************************************************
      public virtual void  Close()
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Close", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Forwards only to the control and leaves ocx and cookie untouched, so the event
         // connection made in CreateSink is still in place after Close returns.
         ocx.Close();
      }
      // ************************************************************
      public virtual string  get_Filename(int rec)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_Filename", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Takes a record number, as do get_FileAttribute, get_FileSize, get_FileSizeZ,
         // get_FileDate, get_FileComment and get_IsCrypted; none of them checks it against
         // FileCount.
         return ocx.get_Filename(rec);
      }
      // ************************************************************
      public virtual void  TestFile(int index)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TestFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // index is forwarded without a range check; the call returns nothing.
         ocx.TestFile(index);
      }
      // ************************************************************
      public virtual int  get_FileAttribute(int rec)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FileAttribute", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Returns the control's attribute value as a raw int; the wrapper does not turn it into a
         // .NET type.
         return ocx.get_FileAttribute(rec);
      }
      // ************************************************************
      public virtual void  ExtractToMemory(int index)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExtractToMemory", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // index is forwarded without a range check, and nothing is returned to the caller.
         ocx.ExtractToMemory(index);
      }
      // ************************************************************
      public virtual double  get_FileSize(int rec)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FileSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Typed double; get_FileSizeZ below has the same shape and differs only in the control
         // member it calls.
         return ocx.get_FileSize(rec);
      }
      // ************************************************************
      public virtual double  get_FileSizeZ(int rec)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FileSizeZ", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Same pattern as get_FileSize: the record number goes in, and the control's double comes
         // back unchanged.
         return ocx.get_FileSizeZ(rec);
      }
      // ************************************************************
      public virtual System.DateTime  get_FileDate(int rec)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FileDate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Returns the control's value as a System.DateTime with no time-zone handling here.
         return ocx.get_FileDate(rec);
      }
      // ************************************************************
      public virtual void  OpenZip(string filename)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenZip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // The file name is forwarded unchanged; the wrapper does not check the path.
         ocx.OpenZip(filename);
      }
      // ************************************************************
      public virtual void  CreateZip(string filename, string comment)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateZip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Both strings go to the control in the order given, file name first and comment second.
         ocx.CreateZip(filename, comment);
      }
      // ************************************************************
      public virtual void  AddFile(string filename, string comment)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Forwards the file name and comment as given; unlike AddFileFromMemory, nothing is
         // passed by reference.
         ocx.AddFile(filename, comment);
      }
      // ************************************************************
      public virtual void  RemoveFile(string filename)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Takes a file name rather than a record number, unlike the get_ readers above.
         ocx.RemoveFile(filename);
      }
      // ************************************************************
      public virtual string  get_FileComment(int rec)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FileComment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Returns the comment for the given record number directly from the control.
         return ocx.get_FileComment(rec);
      }
      // ************************************************************
      public virtual int  get_IsCrypted(int rec)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_IsCrypted", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // Returns an int rather than a bool, so callers compare it themselves; the wrapper does
         // not map it.
         return ocx.get_IsCrypted(rec);
      }
      // ************************************************************
      public virtual void  MakeSFX(string exename, string zipname, string iconFile)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MakeSFX", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // The three strings are forwarded in this order: exename, zipname, iconFile.
         ocx.MakeSFX(exename, zipname, iconFile);
      }
      // ************************************************************
      public virtual void  ExtractFile(string filename)
      {
         if ((ocx == null))
         {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExtractFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
         }
         // The single file name is forwarded unchanged; ExtractFile2 above is the form that also
         // takes a destination.
         ocx.ExtractFile(filename);
      }
      // ************************************************************
      //  Container for any sinks
      // ************************************************************
      protected override void CreateSink()
      {
         // The multicaster is given this wrapper, and the cookie connects it to the control's
         // _IEvvotraZIPCtrlEvents connection point. Any exception is swallowed, so the form still
         // loads. But cookie may stay null, and then the control has no sink to call, so handlers
         // added to the seven events are never invoked by it.
         try {
			// Created first because the cookie constructor on the next line needs the sink object;
			// if this throws, cookie is never assigned.
			eventMulticaster = new AxEvvotraZIPCtrlEventMulticaster(this);
			// Uses ocx, so it relies on AttachInterfaces having already run and succeeded.
			cookie = new Stubs.AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(EvvoDor._IEvvotraZIPCtrlEvents));
		} catch (System.Exception) {
		}
      }
      // ************************************************************
      //  Detaches any sinks
      // ************************************************************
      protected override void DetachSink()
      {
         try {
		// If cookie is null because CreateSink failed, this throws NullReferenceException. The
		// catch absorbs that along with any error from Disconnect itself, so DetachSink never lets
		// an exception escape.
		cookie.Disconnect();
		} catch (System.Exception) {
		}
      }
      // ************************************************************
      //  Called when the attached ActiveX control is created
      // ************************************************************
      protected override void AttachInterfaces()
      {
         try {
		// This cast is the only place ocx is assigned. If GetOcx returns null, or an object that
		// lacks IEvvotraZIPCtrl, the exception is swallowed and ocx stays null. Every property and
		// method below then throws InvalidActiveXStateException instead of a cast error.
		ocx = (EvvoDor.IEvvotraZIPCtrl) GetOcx();
		} catch (System.Exception) {
		}
      }
      // ************************************************************
      //  Events
      // ************************************************************
      internal void RaiseOnStatus(object sender, _IEvvotraZIPCtrlEvents_StatusEvent e)
      {
         // Handlers run one after another in the order they were added, on the calling thread. An
         // exception from one stops the rest and propagates to whoever called RaiseOnStatus.
         if (StatusEvent != null)
         {
            // sender is passed as received rather than replaced with this wrapper, and the same
            // argument object reaches every handler.
            StatusEvent(sender, e);
         }
      }
      /// <summary>
      /// Internal, so only code in this assembly can raise DataIn; it follows the same null test
      /// and call as RaiseOnStatus.
      /// </summary>
      internal void RaiseOnDataIn(object sender, _IEvvotraZIPCtrlEvents_DataInEvent e)
      {
         if (DataInEvent != null)
         {
            DataInEvent(sender, e);
         }
      }
      /// <summary>
      /// Same pattern as RaiseOnStatus, and its argument class has the same three fields.
      /// </summary>
      internal void RaiseOnOverallStatus(object sender, _IEvvotraZIPCtrlEvents_OverallStatusEvent e)
      {
         if (OverallStatusEvent != null)
         {
            OverallStatusEvent(sender, e);
         }
      }
      /// <summary>
      /// Every ZipPreprocessFile handler receives the same argument object, so a change one handler
      /// makes to a field is seen by the next.
      /// </summary>
      internal void RaiseOnZipPreprocessFile(object sender, _IEvvotraZIPCtrlEvents_ZipPreprocessFileEvent e)
      {
         if (ZipPreprocessFileEvent != null)
         {
            ZipPreprocessFileEvent(sender, e);
         }
      }
      /// <summary>
      /// Same null test and call as the other RaiseOn methods, for the UnzipPreprocessFile list.
      /// </summary>
      internal void RaiseOnUnzipPreprocessFile(object sender, _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEvent e)
      {
         if (UnzipPreprocessFileEvent != null)
         {
            UnzipPreprocessFileEvent(sender, e);
         }
      }
      /// <summary>
      /// Same null test and call as the other RaiseOn methods, for the GetData list.
      /// </summary>
      internal void RaiseOnGetData(object sender, _IEvvotraZIPCtrlEvents_GetDataEvent e)
      {
         if (GetDataEvent != null)
         {
            GetDataEvent(sender, e);
         }
      }
      /// <summary>
      /// The last of the seven RaiseOn methods; it does nothing when no ChangeDisk handler is
      /// attached.
      /// </summary>
      internal void RaiseOnChangeDisk(object sender, _IEvvotraZIPCtrlEvents_ChangeDiskEvent e)
      {
         if (ChangeDiskEvent != null)
         {
            ChangeDiskEvent(sender, e);
         }
      }
	}
}


namespace AxEvvoDor
{
   // **********************************************************
   //  Event:  Status
   // ************************************************************
   public delegate void _IEvvotraZIPCtrlEvents_StatusEventHandler(object sender, _IEvvotraZIPCtrlEvents_StatusEvent e);
   /// <summary>
   /// A class with public fields, so a handler that changes cancel writes into the same object the
   /// raiser holds, and the raiser can read the new value once the handlers return.
   /// </summary>
   public class _IEvvotraZIPCtrlEvents_StatusEvent
   {
      public string filename;
      /// <summary>
      /// Typed double; this class does not check or limit its range.
      /// </summary>
      public double progress;
      public int cancel;
      /// <summary>
      /// Copies the three arguments into the fields of the same names; nothing is validated.
      /// </summary>
      public _IEvvotraZIPCtrlEvents_StatusEvent(string filename, double progress, int cancel)
      {
         this.filename = filename;
         this.progress = progress;
         this.cancel = cancel;
      }
   }
   // **********************************************************
   //  Event:  DataIn
   // ************************************************************
   public delegate void _IEvvotraZIPCtrlEvents_DataInEventHandler(object sender, _IEvvotraZIPCtrlEvents_DataInEvent e);
   public class _IEvvotraZIPCtrlEvents_DataInEvent
   {
      public string filename;
      public double position;
      /// <summary>
      /// Typed object, so handlers must cast it to whatever type it actually holds; nothing here
      /// checks the type.
      /// </summary>
      public object uncompressedData;
      public int cancel;
      /// <summary>
      /// An int, not a bool, like cancel; the class gives it no meaning beyond the stored value.
      /// </summary>
      public int endOfData;
      public _IEvvotraZIPCtrlEvents_DataInEvent(string filename, double position, object uncompressedData, int cancel, int endOfData)
      {
         this.filename = filename;
         this.position = position;
         this.uncompressedData = uncompressedData;
         this.cancel = cancel;
         this.endOfData = endOfData;
      }
   }
   // **********************************************************
   //  Event:  OverallStatus
   // ************************************************************
   public delegate void _IEvvotraZIPCtrlEvents_OverallStatusEventHandler(object sender, _IEvvotraZIPCtrlEvents_OverallStatusEvent e);
   /// <summary>
   /// Has the same three fields and constructor as the Status argument class.
   /// </summary>
   public class _IEvvotraZIPCtrlEvents_OverallStatusEvent
   {
      public string filename;
      public double progress;
      public int cancel;
      public _IEvvotraZIPCtrlEvents_OverallStatusEvent(string filename, double progress, int cancel)
      {
         this.filename = filename;
         this.progress = progress;
         this.cancel = cancel;
      }
   }
   // **********************************************************
   //  Event:  ZipPreprocessFile
   // ************************************************************
   public delegate void _IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler(object sender, _IEvvotraZIPCtrlEvents_ZipPreprocessFileEvent e);
   public class _IEvvotraZIPCtrlEvents_ZipPreprocessFileEvent
   {
      public string filename;
      public System.DateTime fileDate;
      public int fileAttrib;
      /// <summary>
      /// Unlike the unzip counterpart below, this class also carries a writable comment string
      /// alongside the date and attribute.
      /// </summary>
      public string fileComment;
      public int cancel;
      /// <summary>
      /// Copies all five arguments into the matching fields; nothing is validated or converted.
      /// </summary>
      public _IEvvotraZIPCtrlEvents_ZipPreprocessFileEvent(string filename, System.DateTime fileDate, int fileAttrib, string fileComment, int cancel)
      {
         this.filename = filename;
         this.fileDate = fileDate;
         this.fileAttrib = fileAttrib;
         this.fileComment = fileComment;
         this.cancel = cancel;
      }
   }
   // **********************************************************
   //  Event:  UnzipPreprocessFile
   // ************************************************************
   public delegate void _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler(object sender, _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEvent e);
   /// <summary>
   /// Has the same fields as the ZipPreprocessFile class except fileComment.
   /// </summary>
   public class _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEvent
   {
      public string filename;
      public System.DateTime fileDate;
      public int fileAttrib;
      public int cancel;
      public _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEvent(string filename, System.DateTime fileDate, int fileAttrib, int cancel)
      {
         this.filename = filename;
         this.fileDate = fileDate;
         this.fileAttrib = fileAttrib;
         this.cancel = cancel;
      }
   }
   // **********************************************************
   //  Event:  GetData
   // ************************************************************
   public delegate void _IEvvotraZIPCtrlEvents_GetDataEventHandler(object sender, _IEvvotraZIPCtrlEvents_GetDataEvent e);
   /// <summary>
   /// The only argument class here without a cancel field; it carries the name, an object payload
   /// and an int end marker.
   /// </summary>
   public class _IEvvotraZIPCtrlEvents_GetDataEvent
   {
      public string filename;
      /// <summary>
      /// Typed object, like uncompressedData in DataIn, so nothing here checks what type it holds.
      /// </summary>
      public object dataToCompress;
      public int endOfData;
      public _IEvvotraZIPCtrlEvents_GetDataEvent(string filename, object dataToCompress, int endOfData)
      {
         this.filename = filename;
         this.dataToCompress = dataToCompress;
         this.endOfData = endOfData;
      }
   }
   // **********************************************************
   //  Event:  ChangeDisk
   // ************************************************************
   public delegate void _IEvvotraZIPCtrlEvents_ChangeDiskEventHandler(object sender, _IEvvotraZIPCtrlEvents_ChangeDiskEvent e);
   /// <summary>
   /// Carries a drive string and three int values; the class attaches no meaning to diskNo or
   /// reason.
   /// </summary>
   public class _IEvvotraZIPCtrlEvents_ChangeDiskEvent
   {
      public string drive;
      public int diskNo;
      public int reason;
      public int cancel;
      /// <summary>
      /// Copies the four arguments into the fields of the same names, in order.
      /// </summary>
      public _IEvvotraZIPCtrlEvents_ChangeDiskEvent(string drive, int diskNo, int reason, int cancel)
      {
         this.drive = drive;
         this.diskNo = diskNo;
         this.reason = reason;
         this.cancel = cancel;
      }
   }
}
