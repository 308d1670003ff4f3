/*
 * Declares COM interop bindings for three related sources: cross-section optimization, a single
 * cross-section table and a collection of cross-section tables. Each source has an IDispatch-only
 * event interface, whose methods the COM side calls by dispatch ID. Each event also has a delegate
 * type with the same parameters. The two data interfaces expose indexed string getters that the
 * runtime forwards to the COM object, marshaling each BSTR result into a managed string.
 */
namespace AxisVM
{
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using System.Runtime.InteropServices.ComTypes;
	
	/// <summary>
	/// Csősvázszelvény-optimalizálás esemény interfész
	/// </summary>
	[Guid("18854C23-EFE4-48C7-B62C-77893B57A4C9")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
	public interface IAxisVMCrossSectionOptimizationEvents
	{
	
		
		/// <summary>
		/// Dispatch IDs here run 201, 204, 203, 202 in declaration order. On an IDispatch-only
		/// interface calls are matched by DispId, not by position, so each ID must stay paired with
		/// its method.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(201)]
		void Cleared();
		
		/// <summary>
		/// Abort is passed in and copied back out, so a value the receiver writes to it is returned
		/// to the caller, while Progress is input only.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(204)]
		void MainProgress(
			[In()] double Progress, 
			[Out()] [In()] ref ELongBoolean Abort);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(203)]
		void Error(
			[In()] int Index, 
			[In()] int ErrorCode);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(202)]
		void Deleted(
			[In()] int Index);
	}
	
	/// <summary>
	/// Csősvázszelvény optimalizálás program változási eseményei
	/// </summary>
	[ComVisible(false)]
	public delegate void IAxisVMCrossSectionOptimizationEvents_ClearedEventHandler();
	
	[ComVisible(false)]
	public delegate void IAxisVMCrossSectionOptimizationEvents_DeletedEventHandler(
		[In()] int Index);
	
	[ComVisible(false)]
	public delegate void IAxisVMCrossSectionOptimizationEvents_ErrorEventHandler(
		[In()] int Index, 
		[In()] int ErrorCode);
	
	[ComVisible(false)]
	public delegate void IAxisVMCrossSectionOptimizationEvents_MainProgressEventHandler(
		[In()] double Progress, 
		[Out()] [In()] ref ELongBoolean Abort);
	
	/// <summary>
	/// Keresztmetszettáblázat data interfész
	/// </summary>
	[Guid("9F9C9F93-0B3D-4593-B51E-D1FB968DF7D2")]
	[TypeLibType((TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual))]
	[ComImport()]
	public interface IAxisVMCrossSectionTable
	{
		
		/// <summary>
		/// No InterfaceType attribute is given, so the runtime treats this imported interface as
		/// dual and binds members to vtable slots in declaration order. Members must not be
		/// reordered or inserted. SpecialName with the get_ prefix marks this as the getter of an
		/// indexed property.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(203)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_CrossSectionName(
			[In()] int Index);
	}
	
	/// <summary>
	/// Az interfész a csősvázszelvény-táblázat változási eseményeit
	/// adja le.
	/// </summary>
	[Guid("0E9F91DC-C37B-4C07-9FC1-4ED0426AF72B")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport()]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IAxisVMCrossSectionTableEvents
	{
		
		/// <summary>
		/// Uses DispId 201 like the Error methods of the other event interfaces. Dispatch IDs are
		/// scoped per interface, so these do not clash.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(201)]
		void Error(
			[In()] int Index, 
			[In()] int ErrCode);
	}
	
	/// <summary>
	/// Csősvázszelvény-táblázat változási eseményei
	/// </summary>
	[ComVisible(false)]
	public delegate void IAxisVMCrossSectionTableEvents_ErrorEventHandler(
		[In()] int Index, 
		[In()] int ErrCode);
	
	/// <summary>
	/// Csősvázszelvény-táblázatok data interfész
	/// </summary>
	[Guid("E9582B8B-DF11-49E2-B0BC-EF9D3BD1BD31")]
	[TypeLibType((TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual))]
	[ComImport()]
	public interface IAxisVMCrossSectionTables
	{
		
		/// <summary>
		/// The dual-binding rule applies here as well: these four getters occupy consecutive vtable
		/// slots in this order, and DispIds 203 to 206 must also stay paired with them. Each takes
		/// a table Index and returns a BSTR that is marshaled to a managed string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(203)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_PrgTableName(
			[In()] int Index);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(204)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_DocTableName(
			[In()] int Index);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(205)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_FileName(
			[In()] int Index);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(206)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_Manufacturer(
			[In()] int Index);
	}
	
	/// <summary>
	/// Az interfész a csősvázszelvény-táblázatok változási eseményeit
	/// adja le.
	/// </summary>
	[Guid("9449D71F-9518-46A7-B399-E8BDAD420E6C")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport()]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IAxisVMCrossSectionTablesEvents
	{
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(201)]
		void Error(
			[In()] int Index, 
			[In()] int ErrCode);
	}
	
	/// <summary>
	/// Csősvázszelvény-táblázatok változási eseményei
	/// </summary>
	[ComVisible(false)]
	public delegate void IAxisVMCrossSectionTablesEvents_ErrorEventHandler(
		[In()] int Index, 
		[In()] int ErrCode);
}
