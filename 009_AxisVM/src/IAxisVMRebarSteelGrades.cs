/*
 * Imports a dual COM interface over an indexed list of rebar steel grades. Callers can clear it,
 * delete by index, add grades by value or from a catalog or catalog file for a national design
 * code, find an index by name, and read or write an entry's name and RRebarSteelGrade record.
 * Every method returns an int. The _V27 methods repeat Add, GetData and SetData with the
 * RRebarSteelGrade_V27 record instead.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[global::System.Runtime.InteropServices.GuidAttribute("3537DEDE-A52A-4855-81EB-CE2735E7F323")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport()]
	public interface IAxisVMRebarSteelGrades
	{
		[DispId(202)]
		int Clear();
		[DispId(203)]
		int Delete(int Index);
		[DispId(204)]
		int Add([MarshalAs(UnmanagedType.BStr)] string Name, ref RRebarSteelGrade RebarSteelGrade);
		[DispId(205)]
		int AddFromCatalog(ENationalDesignCode NationalDesignCode, [MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(206)]
		int AddFromCatalogFile(ENationalDesignCode NationalDesignCode, [MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(207)]
		int IndexOf([MarshalAs(UnmanagedType.BStr)] string Name);
		/// <summary>
		/// The name comes back as an out BSTR, while the grade record is passed by ref and written
		/// in place.
		/// </summary>
		[DispId(209)]
		int GetData(int Index, [MarshalAs(UnmanagedType.BStr)] out string Name, ref RRebarSteelGrade RebarSteelGrade);
		[DispId(210)]
		int SetData(int Index, [MarshalAs(UnmanagedType.BStr)] [In()] ref string Name, ref RRebarSteelGrade RebarSteelGrade);
		[DispId(211)]
		int get_UID(int Index);
		/// <summary>
		/// get_UID and get_IndexOfUID convert between a list index and a UID in opposite
		/// directions.
		/// </summary>
		[DispId(212)]
		int get_IndexOfUID(int UID);
		[DispId(213)]
		int Add_V27([MarshalAs(UnmanagedType.BStr)] string Name, ref RRebarSteelGrade_V27 RebarSteelGrade);
		[DispId(214)]
		int GetData_V27(int Index, [MarshalAs(UnmanagedType.BStr)] out string Name, ref RRebarSteelGrade_V27 RebarSteelGrade);
		[DispId(215)]
		int SetData_V27(int Index, [MarshalAs(UnmanagedType.BStr)] [In()] ref string Name, ref RRebarSteelGrade_V27 RebarSteelGrade);
        [DispId(216)]
        int Count { get; }
        [DispId(217)]
        ENationalDesignCode get_NationalDesignCode([In] int Index);
	}
}
