/*
 * Declares AxisVM COM interfaces for managing reports, receiving report events and walking a
 * result tree, all without managed bodies, since each method is an InternalCall stub dispatched
 * through COM by its DispId. Report calls address reports, images and drawings by integer indices.
 * Three delegates mirror the events interface so .NET handlers can receive its notifications. The
 * tree iterator works on node indices: start at GetFirstNode, read each node through
 * get_ResultRec, descend with GetFirstChild when HasChildren allows, and move across a level with
 * GetNextSibling.
 */
#pragma warning disable 1591

namespace AxisVM
{
	using System;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	
	
	/// <summary>
	/// FDual with FDispatchable lets callers reach these methods through the vtable or late-bound
	/// through IDispatch, so the listed DispIds must stay as they are for late-bound callers.
	/// </summary>
	[ComImport()]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("BFB1082A-F6FC-4E34-B711-32AC11F5F19F")]
	public interface IAxisVMReports
	{
		[DispId(203)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int NewFromTemplateFile([In()] [MarshalAs(UnmanagedType.BStr)] string Name, [In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
		
		[DispId(204)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int AddDrawingFromLibrary([In()] int ReportIndex, [In()] int DrawingIndex);
		
		[DispId(205)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int AddImageFromFile([In()] int ReportIndex, [In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] [MarshalAs(UnmanagedType.BStr)] string Caption, [In()] [MarshalAs(UnmanagedType.BStr)] string OptionsJSON);
		
		[DispId(206)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int Delete([In()] int Index);
		
		[DispId(207)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int GenerateFromTemplateFile([In()] int Index, [In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
		
		[DispId(208)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int IndexOf([In()] [MarshalAs(UnmanagedType.BStr)] string Name);
		
		/// <summary>
		/// get_TemplateDescription and set_TemplateDescription share DispId 209, which COM treats
		/// as the read and write halves of one indexed property keyed by the report Index.
		/// </summary>
		[DispId(209)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		string get_TemplateDescription([In()] int Index);
		
		[DispId(209)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void set_TemplateDescription([In()] int Index, [In()] [MarshalAs(UnmanagedType.BStr)] string Value);
		
		[DispId(210)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int AddRootFolder([In()] int ReportIndex, [In()] [MarshalAs(UnmanagedType.BStr)] string Name);
		
		[DispId(211)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int get_ImageCount([In()] int Index);
		
		[DispId(212)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		string get_ImagePath([In()] int ReportIndex, [In()] int ImageIndex);
		
		[DispId(213)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		string get_ImageCaption([In()] int ReportIndex, [In()] int ImageIndex);
		
		[DispId(214)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int DeleteImage([In()] int ReportIndex, [In()] int ImageIndex);
		
		/// <summary>
		/// The image ids come back as a SAFEARRAY of VT_I4 exposed as System.Array, so callers cast
		/// or copy it to int values before use; the int return value is separate from this out
		/// array.
		/// </summary>
		[DispId(215)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int ImagesInFolder([In()] int ReportIndex, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderPath, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ImageIds);
	}
	
	/// <summary>
	/// InterfaceIsIDispatch makes this a dispatch-only interface whose methods the host invokes by
	/// DispId, so each method must keep the DispId and parameters the host uses.
	/// </summary>
	[ComImport()]
	[Guid("B9B25148-1FA9-4356-A275-AB397DFD27FC")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IAxisVMReportsEvents
	{
		[DispId(201)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Cleared();
		
		[DispId(202)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Deleted([In()] int Index);
		
		[DispId(203)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Error([In()] int Index, [In()] int ErrorCode);
	}
	
	/// <summary>
	/// ComVisible(false) keeps the handler delegates out of COM; each matches the signature of one
	/// events method, with Cleared taking no arguments.
	/// </summary>
	[ComVisible(false)]
	public delegate void IAxisVMReportsEvents_ClearedEventHandler();
	
	[ComVisible(false)]
	public delegate void IAxisVMReportsEvents_DeletedEventHandler([In()] int Index);
	
	[ComVisible(false)]
	public delegate void IAxisVMReportsEvents_ErrorEventHandler([In()] int Index, [In()] int ErrorCode);
	
	/// <summary>
	/// The indices returned by the first-node, sibling and child calls are the handles passed back
	/// into HasChildren and get_ResultRec.
	/// </summary>
	[ComImport()]
	[Guid("5F221982-4760-4D7D-B151-7CF3684EBDF2")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IAxisVMResultTreeIterator
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int GetFirstNode();
		
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int GetNextSibling([In()] int Index);
		
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int GetFirstChild([In()] int Index);
		
		/// <summary>
		/// HasChildren returns ELongBoolean rather than bool, so callers test the result against
		/// that type's values.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		ELongBoolean HasChildren([In()] int Index);
		
		/// <summary>
		/// get_ResultRec turns a node index from the traversal calls into that node's record.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		RResultTreeIteratorRec get_ResultRec([In()] int Index);
	}
}
