/*
 * Exposes workplane management from a COM server as a dual interface, so calls can bind either
 * through the vtable or through IDispatch by DispId. A workplane is added in one of three ways:
 * global, general (an origin plus two local axes), or smart (tied to an element index). The
 * matching Get/Set parameter pair reads or rewrites that same kind by Index. Display flags are
 * reached as indexed properties. The runtime's COM interop implements every method, so member
 * order and DispIds must stay as declared.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("49B95394-DF85-414C-AD10-BF5D09415476")]
	[ComImport]
	public interface IAxisVMWorkplanes
	{
		[DispId(202)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int AddGlobal([MarshalAs(UnmanagedType.BStr)] [In] string Name, [In] EGlobalWorkplaneType GlobalWorkplaneType, [In] double PlaneOffset, [In] ELongBoolean HideNotInPlane, [In] ELongBoolean ShowGrayedNotInPlane);

		/// <summary>
		/// Origin, LocalX and LocalY are marshaled in and back out, so the server may overwrite the
		/// caller's points. Pass copies if the originals must stay unchanged.
		/// </summary>
		[DispId(203)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int AddGeneral([MarshalAs(UnmanagedType.BStr)] [In] string Name, [In] [Out] ref RPoint3d Origin, [In] [Out] ref RPoint3d LocalX, [In] [Out] ref RPoint3d LocalY, [In] ELongBoolean HideNotInPlane, [In] ELongBoolean ShowGrayedNotInPlane);

		[DispId(204)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int AddSmart([MarshalAs(UnmanagedType.BStr)] [In] string Name, [In] ESmartWorkplaneElementType SmartWorkplaneElementType, [In] int ElementIndex, [In] ELongBoolean HideNotInPlane, [In] ELongBoolean ShowGrayedNotInPlane);

		[DispId(205)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int GetGlobalParameters([In] int Index, out EGlobalWorkplaneType GlobalWorkplaneType, out double PlaneOffset);

		[DispId(206)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int GetGeneralParameters([In] int Index, [In] [Out] ref RPoint3d Origin, [In] [Out] ref RPoint3d LocalX, [In] [Out] ref RPoint3d LocalY);

		[DispId(207)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int GetSmartParameters([In] int Index, out ESmartWorkplaneElementType SmartWorkplaneElementType, out int ElementIndex);

		[DispId(208)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int Delete([In] int Index);

		[DispId(210)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		EWorkplaneType get_WorkplaneType([In] int Index);

		/// <summary>
		/// This getter and the setter below share DispId 211 because they are the read and write
		/// halves of one indexed property. Both take the workplane Index first.
		/// </summary>
		[DispId(211)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		ELongBoolean get_HideNotInPlane([In] int Index);

		[DispId(211)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_HideNotInPlane([In] int Index, [In] ELongBoolean Value);

		[DispId(212)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		ELongBoolean get_ShowGrayedNotInPlane([In] int Index);

		[DispId(212)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_ShowGrayedNotInPlane([In] int Index, [In] ELongBoolean Value);

		[DispId(213)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int SetGlobalParameters([In] int Index, [In] EGlobalWorkplaneType GlobalWorkplaneType, [In] double PlaneOffset);

		[DispId(214)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int SetGeneralParameters([In] int Index, [In] [Out] ref RPoint3d Origin, [In] [Out] ref RPoint3d LocalX, [In] [Out] ref RPoint3d LocalY);

		[DispId(215)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int SetSmartParameters([In] int Index, [In] ESmartWorkplaneElementType SmartWorkplaneElementType, [In] int ElementIndex);
	}
}
