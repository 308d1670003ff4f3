/*
 * Imports a dual COM interface over an indexed collection of RReference records. It supports add,
 * delete, lookup, get and set by index, select-all and delete-selected, plus a Count property.
 * Every method returns an int.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.GuidAttribute("E014CFC7-751E-430E-A91E-C894FBB10C16")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport()]
	public interface IAxisVMReferences
	{
		[DispId(203)]
		int Delete(int Index);
		[DispId(204)]
		int Add(ref RReference Item);
		[DispId(207)]
		int SelectAll(ELongBoolean Select);
		[DispId(208)]
		int DeleteSelected();
		[DispId(209)]
		int IndexOf(ref RReference Item);
		[DispId(210)]
		int GetItem(int Index, ref RReference Value);
		[DispId(211)]
		int SetItem(int Index, ref RReference Value);
		/// <summary>
		/// The selected item ids come back as a SAFEARRAY of 32-bit integers.
		/// </summary>
		[DispId(212)]
		int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out System.Array ItemIds);
		[DispId(213)]
		int Count { get; }
	}
}
