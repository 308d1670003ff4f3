/*
 * Declares a COM interop view of a cross-section collection that lives in an external server;
 * every member is implemented by the COM object, and the .NET runtime turns each call into a
 * vtable call or an IDispatch call using the DispId shown. Many shape builders come as an Add
 * method plus a ReplaceWith method that takes the same arguments after a leading Index. Catalogue,
 * dialog and editor methods take names, files or integer flags instead of dimensions.
 * GetDimensionsOf methods read values back through out parameters. Apart from Clear, methods
 * return an int whose meaning the server defines; nothing here checks it.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// The Guid must equal the interface ID the server exposes, because a cast from the COM object
	/// queries for it. With no InterfaceType attribute the interface defaults to dual, so the order
	/// in which members are declared fixes their vtable slots. Inserting or reordering members
	/// shifts every later slot and makes early-bound calls land on the wrong server method, so new
	/// members belong at the end.
	/// </summary>
	[ComImport, Guid("5A6C174B-41CD-4611-A920-14873243062B"), 
	TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IAxisVMCrossSections
	{
		
		/// <summary>
		/// Each DispId must match the dispatch ID the server assigns, because late-bound callers
		/// reach the method by this number rather than by name; the ids here rise from 203 to 312
		/// for Count.
		/// </summary>
		[DispId(203)]
		int Delete(int Index);
		
		[DispId(204)]
		int IndexOf(string Name);
		
		/// <summary>
		/// The ShapePolygonList and Process pair recurs in each custom-shape method, including the
		/// user-parameter variants from DispId 252 on, so one polygon list can feed both an add and
		/// a replace call.
		/// </summary>
		[DispId(205)]
		int AddCustom(string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process);
		
		/// <summary>
		/// Index comes first, followed by exactly the arguments of AddCustom; every other
		/// ReplaceWith method follows the same pattern against its Add counterpart, so a change to
		/// one signature has to be mirrored in the other.
		/// </summary>
		[DispId(206)]
		int ReplaceWithCustom(int Index, string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process);
		
		/// <summary>
		/// Dimensions travel as doubles, and this declaration validates none of them, so zero or
		/// negative values reach the server as given.
		/// </summary>
		[DispId(207)]
		int AddRectangular(string Name, double b, double h, ECrossSectionProcess Process);
		
		[DispId(208)]
		int ReplaceWithRectangular(int Index, string Name, double b, double h, ECrossSectionProcess Process);
		
		[DispId(209)]
		int AddI(string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(210)]
		int ReplaceWithI(int Index, string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(211)]
		int AddDoubleI(string Name, double h, double b, double tw, double tf, double R, double a, ECrossSectionProcess Process);
		
		[DispId(212)]
		int ReplaceWithDoubleI(int Index, string Name, double h, double b, double tw, double tf, double R, double a, ECrossSectionProcess Process);
		
		[DispId(213)]
		int AddWedgedI(string Name, double h1, double b1, double tw1, double tf1, double h2, double b2, double tw2, double tf2, double R, ECrossSectionProcess Process);
		
		[DispId(214)]
		int ReplaceWithWedgedI(int Index, string Name, double h1, double b1, double tw1, double tf1, double h2, double b2, double tw2, double tf2, double R, ECrossSectionProcess Process);
		
		/// <summary>
		/// AddAsymmetricI has no ECrossSectionProcess argument, nor do AddDoubleIBox, AddCircle or
		/// the shape builders from DispId 267 on, so there is no process value to pass for them.
		/// </summary>
		[DispId(215)]
		int AddAsymmetricI(string Name, double h, double b1, double tw, double tf1, double b2, double tf2);
		
		[DispId(216)]
		int ReplaceWithAsymmetricI(int Index, string Name, double h, double b1, double tw, double tf1, double b2, double tf2);
		
		[DispId(217)]
		int AddPipe(string Name, double d, double t, ECrossSectionProcess Process);
		
		[DispId(218)]
		int ReplaceWithPipe(int Index, string Name, double d, double t, ECrossSectionProcess Process);
		
		[DispId(219)]
		int AddRegularPolygon(string Name, int N, double Rshape, double t, double R, ECrossSectionProcess Process);
		
		[DispId(220)]
		int ReplaceWithRegularPolygon(int Index, string Name, int N, double Rshape, double t, double R, ECrossSectionProcess Process);
		
		[DispId(221)]
		int AddBox(string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(222)]
		int ReplaceWithBox(int Index, string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(223)]
		int AddDoubleIBox(string Name, double h, double b, double b1, double tw, double tf);
		
		[DispId(224)]
		int ReplaceWithDoubleIBox(int Index, string Name, double h, double b, double b1, double tw, double tf);
		
		[DispId(225)]
		int AddU(string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(226)]
		int ReplaceWithU(int Index, string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(227)]
		int AddDoubleU(string Name, double h, double b, double tw, double tf, double R, double a, ECrossSectionDoubleUType OpenedClosed, ECrossSectionProcess Process);
		
		[DispId(228)]
		int ReplaceWithDoubleU(int Index, string Name, double h, double b, double tw, double tf, double R, double a, ECrossSectionDoubleUType OpenedClosed, ECrossSectionProcess Process);
		
		[DispId(229)]
		int AddL(string Name, double h, double b, double tw, double tf, double r1, double r2, ECrossSectionProcess Process);
		
		[DispId(230)]
		int ReplaceWithL(int Index, string Name, double h, double b, double tw, double tf, double r1, double r2, ECrossSectionProcess Process);
		
		[DispId(231)]
		int AddDoubleL(string Name, double h, double b, double tw, double tf, double r1, double r2, double a, ECrossSectionProcess Process);
		
		[DispId(232)]
		int ReplaceWithDoubleL(int Index, string Name, double h, double b, double tw, double tf, double r1, double r2, double a, ECrossSectionProcess Process);
		
		[DispId(233)]
		int AddDoubleLFlange(string Name, double h, double b, double tw, double tf, double r1, double r2, double a, ECrossSectionProcess Process);
		
		[DispId(234)]
		int ReplaceWithDoubleLFlange(int Index, string Name, double h, double b, double tw, double tf, double r1, double r2, double a, ECrossSectionProcess Process);
		
		[DispId(235)]
		int AddT(string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(236)]
		int ReplaceWithT(int Index, string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(237)]
		int AddReverseT(string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(238)]
		int ReplaceWithReverseT(int Index, String Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(239)]
		int AddZ(string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(240)]
		int ReplaceWithZ(int Index, string Name, double h, double b, double tw, double tf, double R, ECrossSectionProcess Process);
		
		[DispId(241)]
		int AddC(string Name, double h, double b, double E, double tw, double R, ECrossSectionProcess Process);
		
		[DispId(242)]
		int ReplaceWithC(int Index, string Name, double h, double b, double E, double tw, double R, ECrossSectionProcess Process);
		
		[DispId(243)]
		int AddCircle(string Name, double d);
		
		[DispId(244)]
		int ReplaceWithCircle(int Index, string Name, double d);
		
		/// <summary>
		/// Clear is the only method here with no return value, so a caller gets no status back from
		/// it.
		/// </summary>
		[DispId(245)]
		void Clear();
		
		/// <summary>
		/// MergeIntoNew takes an ELongBoolean value rather than a bool, and C# has no conversion
		/// between the two, so pass an enum member.
		/// </summary>
		[DispId(246)]
		int Merge(int IntoItem, int FromItem, double OffsetY, double OffsetZ, double Rotation, ELongBoolean MergeIntoNew);
		
		[DispId(247)]
		int AddFromCatalog(ECrossSectionShape CrossSectionShape, string CrossSectionName);
		
		[DispId(248)]
		int AddFromCatalogFile(string CatalogFileName, string CrossSectionName);
		
		/// <summary>
		/// CatalogFileNames is marshalled as a SAFEARRAY of BSTR, so it should hold strings. It is
		/// passed by value, so nothing the server writes into it comes back; the AddFromDialog_vb
		/// form exists for that.
		/// </summary>
		[DispId(249)]
		int AddFromDialog(int CrossSectionBasicTypes, int CrossSectionShapes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] System.Array CatalogFileNames);
		
		[DispId(250)]
		int AddFromEditor(int CrossSectionBasicTypes, int CrossSectionShapes);
		
		/// <summary>
		/// Edit takes Index first, then the same two int flags as AddFromEditor.
		/// </summary>
		[DispId(251)]
		int Edit(int Index, int CrossSectionBasicTypes, int CrossSectionShapes);
		
		/// <summary>
		/// CrossSectionUserParams is passed by reference, so any value the server writes into it is
		/// seen by the caller after the call returns.
		/// </summary>
		[DispId(252)]
		int AddCustomWithUserParams(string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, ref RCrossSectionUserParams CrossSectionUserParams);
		
		[DispId(253)]
		int ReplaceWithCustomAndUserParams(int Index, string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, ref RCrossSectionUserParams CrossSectionUserParams);
		
		/// <summary>
		/// CrossSectionUserParams comes in three forms: the ref record at 252, this SAFEARRAY of
		/// doubles (VT_R8) with a separate int lParam, and a SAFEARRAY of bytes (VT_UI1) at 256.
		/// The array's element type has to match the declared subtype, or marshalling fails.
		/// </summary>
		[DispId(254)]
		int AddCustomWithUserParamsAsArray(string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, int lParam, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] System.Array CrossSectionUserParams);
		
		[DispId(255)]
		int ReplaceWithCustomAndUserParamsAsArray(int Index, string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, int lParam, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] System.Array CrossSectionUserParams);
		
		[DispId(256)]
		int AddCustomWithUserParamsAsByteArray(string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] System.Array CrossSectionUserParams);
		
		[DispId(257)]
		int ReplaceWithCustomAndUserParamsAsByteArray(int Index, string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] System.Array CrossSectionUserParams);
		
		/// <summary>
		/// Index comes first, then the same arguments as AddFromCatalog; ReplaceFromCatalogFile
		/// likewise mirrors AddFromCatalogFile.
		/// </summary>
		[DispId(258)]
		int ReplaceFromCatalog(int Index, ECrossSectionShape CrossSectionShape, string CrossSectionName);
		
		[DispId(259)]
		int ReplaceFromCatalogFile(int Index, string CatalogFileName, string CrossSectionName);
		
		/// <summary>
		/// Each _vb method matches the non-_vb method of the same name, except that its SAFEARRAY
		/// is passed by reference with In and Out. The runtime copies the array back after the
		/// call, so the caller's variable may refer to a different array afterwards.
		/// </summary>
		[DispId(260)]
		int AddFromDialog_vb(int CrossSectionBasicTypes, int CrossSectionShapes, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] ref System.Array CatalogFileNames);
		
		[DispId(261)]
		int AddCustomWithUserParamsAsArray_vb(string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, int lParam, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref System.Array CrossSectionUserParams);
		
		[DispId(262)]
		int ReplaceWithCustomAndUserParamsAsArray_vb(int Index, string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, int lParam, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref System.Array CrossSectionUserParams);
		
		[DispId(263)]
		int AddCustomWithUserParamsAsByteArray_vb(string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref System.Array CrossSectionUserParams);
		
		[DispId(264)]
		int ReplaceWithCustomAndUserParamsAsByteArray_vb(int Index, string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref System.Array CrossSectionUserParams);
		
		#region Methods that are properties in the COM
		#region Properties
		/// <summary>
		/// Because these are declared as plain methods with the get_ prefix, C# callers invoke them
		/// as ordinary calls taking an argument, not through indexed property syntax.
		/// </summary>
		[DispId(265)]
		int get_UID(int Index);
		[DispId(266)]
		int get_IndexOfUID(int UID);
		#endregion

		#endregion

		[DispId(267)]
		int AddRectangularRounded(string Name, double b, double h, double r1, double r2);
		
		[DispId(268)]
		int ReplaceWithRectangularRounded(int Index, string Name, double b, double h, double r1, double r2);
		
		[DispId(269)]
		int AddRectangularHollow(string Name, double b, double h, double tf, double tw);
		
		[DispId(270)]
		int ReplaceWithRectangularHollow(int Index, string Name, double b, double h, double tf, double tw);
		
		[DispId(271)]
		int AddIHaunched(string Name, double bt, double bw, double bb, double h, double ht, double hth, double hbh, double hb);
		
		[DispId(272)]
		int ReplaceWithIHaunched(int Index, string Name, double bt, double bw, double bb, double h, double ht, double hth, double hbh, double hb);
		
		[DispId(273)]
		int AddTWallHaunched(string Name, double bt, double bb, double bw, double h, double ht);
		
		[DispId(274)]
		int ReplaceWithTWallHaunched(int Index, string Name, double bt, double bb, double bw, double h, double ht);
		
		[DispId(275)]
		int AddTTopHaunched(string Name, double bt, double bw, double h, double ht, double hth);
		
		[DispId(276)]
		int ReplaceWithTTopHaunched(int Index, string Name, double bt, double bw, double h, double ht, double hth);
		
		[DispId(277)]
		int AddCircleHollow(string Name, double d, double t);
		
		[DispId(278)]
		int ReplaceWithCircleHollow(int Index, string Name, double d, double t);
		
		[DispId(279)]
		int AddTrapezoid(string Name, double h, double bt, double bb);
		
		[DispId(280)]
		int ReplaceWithTrapezoid(int Index, string Name, double h, double bt, double bb);
		
		/// <summary>
		/// The out parameters follow the same order as AddC's dimensions, so the values read here
		/// can be passed straight back to ReplaceWithC together with a Process value. The same
		/// ordering holds for the three haunched readers below. The caller supplies variables but
		/// no starting values.
		/// </summary>
		[DispId(281)]
		int GetDimensionsOfC(int Index, out double h, out double b, out double E, out double tw, out double R);
		
		[DispId(282)]
		int GetDimensionsOfIHaunched(int Index, out double bt, out double bw, out double bb, out double h, out double ht, out double hth, out double hbh, out double hb);
		
		[DispId(283)]
		int GetDimensionsOfTWallHaunched(int Index, out double bt, out double bb, out double bw, out double h, out double ht);
		
		[DispId(284)]
		int GetDimensionsOfTTopHaunched(int Index, out double bt, out double bw, out double h, out double ht, out double hth);
		
		[DispId(285)]
		int SaveToMetaFile(int Index, string FileName, string CreatedBy, string Description, int Width, int Height, int Options);
		
		[DispId(286)]
		int SaveToBitmapFile(int Index, string FileName, int Width, int Height, int Options);
		
		/// <summary>
		/// The composite builders take integer arguments named as material and section IDs, plus an
		/// ECompositeInnerCSalign value, instead of objects. None of the four has a ReplaceWith
		/// counterpart in this interface.
		/// </summary>
		[DispId(287)]
		int AddCompositePipe(string Name, double Diameter, double t, int OutterMaterial_ID, int InnerMaterial_ID, int CS_MaterialID, int CS_ID, ECompositeInnerCSalign InnerCSalign);
		
		[DispId(288)]
		int AddCompositeBox(string Name, double b, double h, double t_flange, double t_web, double R, int OutterMaterial_ID, int InnerMaterial_ID, int CS_MaterialID, int CS_ID, ECompositeInnerCSalign InnerCSalign);
		
		[DispId(289)]
		int AddCompositeRound(string Name, double d, int InnerMaterial_ID, int CS_MaterialID, int CS_ID, ECompositeInnerCSalign InnerCSalign);
		
		[DispId(290)]
		int AddCompositeRectangle(string Name, double b, double h, int InnerMaterial_ID, int CS_MaterialID, int CS_ID, ECompositeInnerCSalign InnerCSalign);
		
		/// <summary>
		/// AddFromDialogEx and EditEx replace the int CrossSectionShapes flag of AddFromDialog and
		/// Edit with a SAFEARRAY of 32-bit integers (VT_I4). It is passed In and Out by reference,
		/// so the array may be read back after the call.
		/// </summary>
		[DispId(291)]
		int AddFromDialogEx(int CrossSectionBasicTypes, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array CrossSectionShapes, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] ref System.Array CatalogFileNames);
		
		[DispId(292)]
		int EditEx(int Index, int CrossSectionBasicTypes, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array CrossSectionShapes);
		
		[DispId(293)]
		int ReplaceFromCatalogEx(int Index, ECrossSectionShapeEx CrossSectionShape, string CrossSectionName);
		
		/// <summary>
		/// From here on most shape builders take one record argument, such as RDoubleWedgedI or
		/// RCrossSectionHSQ, in place of separate dimensions. It is passed without ref, unlike the
		/// user-parameter record at 252.
		/// </summary>
		[DispId(294)]
		int AddDoubleWedgedI(string Name, RDoubleWedgedI Params);
		
		[DispId(295)]
		int ReplaceWithDoubleWedgedI(int Index, string Name, RDoubleWedgedI Params);
		
		[DispId(296)]
		int AddHSQ(string Name, RCrossSectionHSQ Params);
		
		[DispId(297)]
		int ReplaceWithHSQ(int Index, string Name, RCrossSectionHSQ Params);
		
		[DispId(298)]
		int AddHSQA(string Name, RCrossSectionHSQA Params);
		
		[DispId(299)]
		int ReplaceWithHSQA(int Index, string Name, RCrossSectionHSQA Params);
		
		/// <summary>
		/// AddFromCatalog_V161 takes ECrossSectionShapeEx where AddFromCatalog takes
		/// ECrossSectionShape; this is the same enum type that ReplaceFromCatalogEx uses.
		/// </summary>
		[DispId(300)]
		int AddFromCatalog_V161(ECrossSectionShapeEx CrossSectionShape, string CrossSectionName);
		
		[DispId(301)]
		int Add2IX(string Name, RCrossSection2IX Params);
		
		[DispId(302)]
		int ReplaceWith2IX(int Index, string Name, RCrossSection2IX Params);
		
		[DispId(303)]
		int AddComposite2IX(string Name, RCrossSectionComposite Params);
		
		[DispId(304)]
		int ReplaceWithComposite2IX(int Index, string Name, RCrossSectionComposite Params);
		
		[DispId(305)]
		int AddIFB(string Name, RCrossSectionIFB Params);
		
		[DispId(306)]
		int ReplaceWithIFB(int Index, string Name, RCrossSectionIFB Params);
		
		[DispId(307)]
		int AddSFB(string Name, RCrossSectionSFB Params);
		
		[DispId(308)]
		int ReplaceWithSFB(int Index, string Name, RCrossSectionSFB Params);
		
		[DispId(309)]
		int AddDoubleLClosed(string Name, RDoubleLClosed Params);
		
		[DispId(310)]
		int ReplaceWithDoubleLClosed(int Index, string Name, RDoubleLClosed Params);
		
		[DispId(311)]
		int AddFromCatalogTable(int TableID, string Name);
		/// <summary>
		/// Count is read-only. This declaration fixes no Index range for the indexer or the
		/// Index-taking methods, so whether indexes start at 0 or 1 has to come from the server.
		/// </summary>
		[DispId(312)]
		int Count { get; }
		/// <summary>
		/// DispId 0 makes this indexer the default member for late-bound callers, so a script can
		/// index the collection object directly. The result is marshalled as an interface pointer
		/// and arrives wrapped in a runtime callable wrapper.
		/// </summary>
		[DispId(0)]
		AxisVMCrossSection this[[In] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
	}
}
