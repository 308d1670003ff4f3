using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [ComImport]
    [Guid("4F6A718E-A6EC-483C-8CFC-D06E68B555C6")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMCrossSectionsEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMCrossSectionsClass : IAxisVMCrossSections, AxisVMCrossSections,
        IAxisVMCrossSectionsEvents_Event
    {
        /// <summary>
        ///     Deletes the specified item from the list.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <returns>Returns zero on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern int Delete([In] [MarshalAs(UnmanagedType.I4)] int Index);

        /// <summary>
        ///     Gets cross-section item index by name.
        /// </summary>
        /// <param name="Name">Name of the cross-section item.</param>
        /// <returns>
        ///     Returns the zero-based index on success, -1 if the specified cross-section does not exist.
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        public virtual extern int IndexOf([In] [MarshalAs(UnmanagedType.BStr)] string Name);

        /// <summary>
        ///     Adds a custom cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section.</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        public virtual extern int AddCustom([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a custom cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section.</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        public virtual extern int ReplaceWithCustom([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a rectangular cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="b">Width [m].</param>
        /// <param name="h">Height [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        public virtual extern int AddRectangular([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double b,
            [In] double h, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a rectangular cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="b">Width [m].</param>
        /// <param name="h">Height [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        public virtual extern int ReplaceWithRectangular([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double b, [In] double h,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a I cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        public virtual extern int AddI([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b,
            [In] double tw, [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a I cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern int ReplaceWithI([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a double-I cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="a">Distance between webs [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int AddDoubleI([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h,
            [In] double b, [In] double tw, [In] double tf, [In] double R, [In] double a,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a double-I cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="a">Distance between webs [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        public virtual extern int ReplaceWithDoubleI([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double R, [In] double a,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a I cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h1">Start height [m].</param>
        /// <param name="b1">Start width [m].</param>
        /// <param name="tw1">Start web thickness [m].</param>
        /// <param name="tf1">Start flange thickness [m].</param>
        /// <param name="h2">End height [m].</param>
        /// <param name="b2">End width [m].</param>
        /// <param name="tw2">End web thickness [m].</param>
        /// <param name="tf2">End flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int AddWedgedI([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h1,
            [In] double b1, [In] double tw1, [In] double tf1, [In] double h2, [In] double b2, [In] double tw2,
            [In] double tf2, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with an I cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h1">Start height [m].</param>
        /// <param name="b1">Start width [m].</param>
        /// <param name="tw1">Start web thickness [m].</param>
        /// <param name="tf1">Start flange thickness [m].</param>
        /// <param name="h2">End height [m].</param>
        /// <param name="b2">End width [m].</param>
        /// <param name="tw2">End web thickness [m].</param>
        /// <param name="tf2">End flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]
        public virtual extern int ReplaceWithWedgedI([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h1, [In] double b1, [In] double tw1,
            [In] double tf1, [In] double h2, [In] double b2, [In] double tw2, [In] double tf2,
            [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds an asymmetric I cross-section.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b1">First flange width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf1">First flange thickness [m].</param>
        /// <param name="b2">Second flange width [m].</param>
        /// <param name="tf2">Second flange thickness [m].</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(215)]
        public virtual extern int AddAsymmetricI([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h,
            [In] double b1, [In] double tw, [In] double tf1, [In] double b2, [In] double tf2);

        /// <summary>
        ///     Replaces the specified item with an asymmetric I cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b1">First flange width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf1">First flange thickness [m].</param>
        /// <param name="b2">Second flange width [m].</param>
        /// <param name="tf2">Second flange thickness [m].</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]
        public virtual extern int ReplaceWithAsymmetricI([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b1, [In] double tw,
            [In] double tf1, [In] double b2, [In] double tf2);

        /// <summary>
        ///     Adds a pipe to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="d">Diameter [m].</param>
        /// <param name="t">Wall thickness [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        public virtual extern int AddPipe([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double d, [In] double t,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a pipe.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="d">Diameter [m].</param>
        /// <param name="t">Wall thickness [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        public virtual extern int ReplaceWithPipe([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double d, [In] double t,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a regular polygon cross-section.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="N">Number of vertex points.</param>
        /// <param name="Rshape">
        ///     Main radius of the shape.
        /// </param>
        /// <param name="t">Thickness of its walls.</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        public virtual extern int AddRegularPolygon([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] int N,
            [In] double Rshape, [In] double t, [In] double R,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a regular polygon cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="N">Number of vertex points.</param>
        /// <param name="Rshape">
        ///     Main radius of the shape.
        /// </param>
        /// <param name="t">Thickness of its walls.</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int ReplaceWithRegularPolygon([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] int N, [In] double Rshape, [In] double t,
            [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a box to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        public virtual extern int AddBox([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b,
            [In] double tw, [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a box.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        public virtual extern int ReplaceWithBox([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a double-I Box to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="b1">Distance between webs [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(223)]
        public virtual extern int AddDoubleIBox([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h,
            [In] double b, [In] double b1, [In] double tw, [In] double tf);

        /// <summary>
        ///     Replaces an item with a double-I box.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="b1">Distance between webs [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(224)]
        public virtual extern int ReplaceWithDoubleIBox([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double b1,
            [In] double tw, [In] double tf);

        /// <summary>
        ///     Adds a U-shaped cross-section.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(225)]
        public virtual extern int AddU([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b,
            [In] double tw, [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with an U-shaped cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(226)]
        public virtual extern int ReplaceWithU([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a double-U cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="a">Distance between webs [m].</param>
        /// <param name="OpenedClosed">Opened / closed [enum ECrossSectionDoubleUType].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(227)]
        public virtual extern int AddDoubleU([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h,
            [In] double b, [In] double tw, [In] double tf, [In] double R, [In] double a,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionDoubleUType OpenedClosed,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a double-U cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="a">Distance between webs [m].</param>
        /// <param name="OpenedClosed">Opened / closed [enum ECrossSectionDoubleUType].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(228)]
        public virtual extern int ReplaceWithDoubleU([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double R, [In] double a,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionDoubleUType OpenedClosed,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds an L-shaped cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="r1">Outer fillet radius [m].</param>
        /// <param name="r2">Fillet radius [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(229)]
        public virtual extern int AddL([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b,
            [In] double tw, [In] double tf, [In] double r1, [In] double r2,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with an L-shaped cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="r1">Outer fillet radius [m].</param>
        /// <param name="r2">Fillet radius [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        public virtual extern int ReplaceWithL([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double r1, [In] double r2,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a double-L cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="r1">Outer fillet radius [m].</param>
        /// <param name="r2">Fillet radius [m].</param>
        /// <param name="a">Distance between webs [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(231)]
        public virtual extern int AddDoubleL([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h,
            [In] double b, [In] double tw, [In] double tf, [In] double r1, [In] double r2, [In] double a,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a double-L cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="r1">Outer fillet radius [m].</param>
        /// <param name="r2">Fillet radius [m].</param>
        /// <param name="a">Distance between webs [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(232)]
        public virtual extern int ReplaceWithDoubleL([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double r1, [In] double r2, [In] double a,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a double-L flange-in cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="r1">r1 [m].</param>
        /// <param name="r2">r2 [m].</param>
        /// <param name="a">Distance between webs [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(233)]
        public virtual extern int AddDoubleLFlange([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h,
            [In] double b, [In] double tw, [In] double tf, [In] double r1, [In] double r2, [In] double a,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with a double-L flange-in cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="r1">Outer fillet radius [m].</param>
        /// <param name="r2">Fillet radius [m].</param>
        /// <param name="a">Distance between webs [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(234)]
        public virtual extern int ReplaceWithDoubleLFlange([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double r1, [In] double r2, [In] double a,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a T-shaped cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(235)]
        public virtual extern int AddT([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b,
            [In] double tw, [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with an T-shaped cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(236)]
        public virtual extern int ReplaceWithT([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a T-shaped cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(237)]
        public virtual extern int AddReverseT([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h,
            [In] double b, [In] double tw, [In] double tf, [In] double R,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with an T-shaped cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(238)]
        public virtual extern int ReplaceWithReverseT([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a Z-shaped cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(239)]
        public virtual extern int AddZ([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b,
            [In] double tw, [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with an Z-shaped cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(240)]
        public virtual extern int ReplaceWithZ([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double tw,
            [In] double tf, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a C-shaped cross-section to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="E">Flange thickness [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(241)]
        public virtual extern int AddC([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b,
            [In] double E, [In] double tw, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Replaces the specified item with an C-shaped cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="E">Flange thickness [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <param name="Process">Cross-section modifer process.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(242)]
        public virtual extern int ReplaceWithC([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double b, [In] double E,
            [In] double tw, [In] double R, [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process);

        /// <summary>
        ///     Adds a circle to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="d">Diameter [m].</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(243)]
        public virtual extern int AddCircle([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double d);

        /// <summary>
        ///     Replaces the specified item with a circle cross-section.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="d">Diameter [m].</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(244)]
        public virtual extern int ReplaceWithCircle([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double d);

        /// <summary>
        ///     Clears all cross-section items.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(245)]
        public virtual extern void Clear();

        /// <summary>
        ///     Merges a cross-section into another.
        /// </summary>
        /// <param name="IntoItem">
        ///     Zero-based index of the destination cross-section.
        /// </param>
        /// <param name="FromItem">Zero-based index of the source cross-section.</param>
        /// <param name="OffsetY">First coordinate offset, Y direction [m].</param>
        /// <param name="OffsetZ">Second coordinate offset, Z direction [m].</param>
        /// <param name="Rotation">Rotation [deg].</param>
        /// <param name="MergeIntoNew">
        ///     If BOOLEAN_TRUE, the result is a new cross-section. With value BOOLEAN_FALSE, the source
        ///     cross-section is completely changed by this opeartion.
        /// </param>
        /// <returns>Returns the zero-based index of the cross-section on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(246)]
        public virtual extern int Merge([In] [MarshalAs(UnmanagedType.I4)] int IntoItem,
            [In] [MarshalAs(UnmanagedType.I4)] int FromItem, [In] double OffsetY, [In] double OffsetZ,
            [In] double Rotation, [In] [MarshalAs(UnmanagedType.I4)] ELongBoolean MergeIntoNew);

        /// <summary>
        ///     Adds a cross-section from internal catalogue.
        /// </summary>
        /// <param name="CrossSectionShape">An ::ECrossSectionShape enumerator.</param>
        /// <param name="CrossSectionName">Name of the cross-section item in the internal catlogue.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(247)]
        public virtual extern int AddFromCatalog([In] [MarshalAs(UnmanagedType.I4)] ECrossSectionShape CrossSectionShape,
            [In] [MarshalAs(UnmanagedType.BStr)] string CrossSectionName);

        /// <summary>
        ///     Adds a cross-section from catalogue file.
        /// </summary>
        /// <param name="CatalogFileName">Full path of the catalog file.</param>
        /// <param name="CrossSectionName">Name of the cross-section.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(248)]
        public virtual extern int AddFromCatalogFile([In] [MarshalAs(UnmanagedType.BStr)] string CatalogFileName,
            [In] [MarshalAs(UnmanagedType.BStr)] string CrossSectionName);

        /// <summary>
        ///     Calls the basic cross-section selection dialog to add a cross-section to the model.
        /// </summary>
        /// <param name="CrossSectionBasicTypes">
        ///     A combination (OR'ed) of ::ECrossSectionBasicTypes enumeration items.
        ///     If the value is zero, all basic types are enable.
        /// </param>
        /// <param name="CrossSectionShapes">
        ///     A combination (OR'ed) of ::ECrossSectionShapes enumeration items.
        ///     If the value is zero, all cross-section shapes are enable.
        /// </param>
        /// <param name="CatalogFileNames">
        ///     SAFEARRAY(BSTR) of catalog file names, pre-selected files in
        ///     the open catalog dialogs.
        /// </param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(249)]
        public virtual extern int AddFromDialog([In] [MarshalAs(UnmanagedType.I4)] int CrossSectionBasicTypes,
            [In] [MarshalAs(UnmanagedType.I4)] int CrossSectionShapes,
            [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] Array CatalogFileNames);

        /// <summary>Calls the basic cross-section editor dialog to add a cross-section to the model.</summary>
        /// <param name="CrossSectionBasicTypes">
        ///     A combination (OR'ed) of ::ECrossSectionBasicTypes enumeration items.
        ///     If the value is zero, all basic types are enabled.
        /// </param>
        /// <param name="CrossSectionShapes">
        ///     A combination (OR'ed) of ::ECrossSectionShapes enumeration items.
        ///     If the value is zero, all cross-section shapes are enable.
        /// </param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(250)]
        public virtual extern int AddFromEditor([In] [MarshalAs(UnmanagedType.I4)] int CrossSectionBasicTypes,
            [In] [MarshalAs(UnmanagedType.I4)] int CrossSectionShapes);

        /// <summary>Calls the basic cross-section editor dialog to edit an existing cross-section.</summary>
        /// <param name="Index"> Zero-based index of the cross-section item.</param>
        /// <param name="CrossSectionBasicTypes">
        ///     A combination (OR'ed) of ::ECrossSectionBasicTypes enumeration items.
        ///     If the value is zero, all basic types are enabled.
        /// </param>
        /// <param name="CrossSectionShapes">
        ///     A combination (OR'ed) of ::ECrossSectionShapes enumeration items.
        ///     If the value is zero, all cross-section shapes are enable.
        /// </param>
        /// <returns>Returns zero on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(251)]
        public virtual extern int Edit([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.I4)] int CrossSectionBasicTypes,
            [In] [MarshalAs(UnmanagedType.I4)] int CrossSectionShapes);

        /// <summary>
        ///     Adds a custom cross-section with user parameters to the model. User parameters are defined by ::RCrossSectionUserParams.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifer process, see ::ECrossSectionProcess.</param>
        /// <param name="CrossSectionUserParams">Cross-section user params, see ::RCrossSectionUserParams.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(252)]
        public virtual extern int AddCustomWithUserParams([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process,
            [In] [Out] ref RCrossSectionUserParams CrossSectionUserParams);

        /// <summary>
        ///     Replaces a cross-section item with a custom cross-section that has user parameters. User parameters are defined by ::RCrossSectionUserParams.
        /// </summary>
        /// <param name="Index">Zero-based index of the cross-section item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifer process, see ::ECrossSectionProcess.</param>
        /// <param name="CrossSectionUserParams">Cross-section user params, see ::RCrossSectionUserParams.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(253)]
        public virtual extern int ReplaceWithCustomAndUserParams([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process,
            [In] [Out] ref RCrossSectionUserParams CrossSectionUserParams);

        /// <summary>Adds a custom cross-section with arbitrary user parameters.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifer process, see ::ECrossSectionProcess.</param>
        /// <param name="lParam">The size of the array in the third parameter.</param>
        /// <param name="CrossSectionUserParams">Cross-section user data as a SAFEARRAY(DOUBLE).</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(254)]
        public virtual extern int AddCustomWithUserParamsAsArray([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process, [In] int lParam,
            [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array CrossSectionUserParams);

        /// <summary>Replaces a cross-section item with a custom cross-section that has  arbitrary user parameters.</summary>
        /// <param name="Index">Zero-based index of the cross-section item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifier process, see ::ECrossSectionProcess.</param>
        /// <param name="lParam">The size of the cross-section user params array.</param>
        /// <param name="CrossSectionUserParams">Cross-section user params, see ::SAFEARRAY(DOUBLE).</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(255)]
        public virtual extern int ReplaceWithCustomAndUserParamsAsArray([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process, [In] int lParam,
            [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] Array CrossSectionUserParams);

        /// <summary>Adds a custom cross-section with arbitrary user parameters.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifer process, see ::ECrossSectionProcess.</param>
        /// <param name="CrossSectionUserParams">Cross-section user data as blob, SAFEARRAY(BYTE).</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(256)]
        public virtual extern int AddCustomWithUserParamsAsByteArray([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process,
            [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array CrossSectionUserParams);

        /// <summary>Replaces a cross-section item with a custom cross-section with arbitrary user parameters.</summary>
        /// <param name="Index">Zero-based index of the cross-section item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifer process, see ::ECrossSectionProcess.</param>
        /// <param name="CrossSectionUserParams">Cross-section user data as blob, see ::SAFEARRAY(BYTE).</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(257)]
        public virtual extern int ReplaceWithCustomAndUserParamsAsByteArray([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process,
            [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array CrossSectionUserParams);

        /// <summary>Replaces a cross-section item with a cross-section from internal catalogue.</summary>
        /// <param name="Index">Zero-based index of the cross-section item.</param>
        /// <param name="CrossSectionShape">An ::ECrossSectionShape enumerator.</param>
        /// <param name="CrossSectionName">Name of the cross-section item in the internal catlogue.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(258)]
        public virtual extern int ReplaceFromCatalog([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionShape CrossSectionShape,
            [In] [MarshalAs(UnmanagedType.BStr)] string CrossSectionName);

        /// <summary>Replaces a cross-section item with a cross-section from catalogue file.</summary>
        /// <param name="Index">Zero-based index of the cross-section item.</param>
        /// <param name="CatalogFileName">Full path of the catalog file.</param>
        /// <param name="CrossSectionName">Name of the cross-section.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(259)]
        public virtual extern int ReplaceFromCatalogFile([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string CatalogFileName,
            [In] [MarshalAs(UnmanagedType.BStr)] string CrossSectionName);

        /// <summary>Calls the basic cross-section selection dialog to add a cross-section to the model.</summary>
        /// <param name="CrossSectionBasicTypes">
        ///     A combination (OR'ed) of ::ECrossSectionBasicTypes enumeration items.
        ///     If the value is zero, all basic types are enable.
        /// </param>
        /// <param name="CrossSectionShapes">
        ///     A combination (OR'ed) of ::ECrossSectionShapes enumeration items.
        ///     If the value is zero, all cross-section shapes are enable.
        /// </param>
        /// <param name="CatalogFileNames">
        ///     SAFEARRAY(BSTR) of catalog file names, pre-selected files in
        ///     the open catalog dialogs.
        /// </param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(260)]
        public virtual extern int AddFromDialog_vb([In] [MarshalAs(UnmanagedType.I4)] int CrossSectionBasicTypes,
            [In] [MarshalAs(UnmanagedType.I4)] int CrossSectionShapes,
            [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] ref Array CatalogFileNames);

        /// <summary>Adds a custom cross-section with arbitrary user parameters.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifer process, see ::ECrossSectionProcess.</param>
        /// <param name="lParam">The size of the array in the third parameter.</param>
        /// <param name="CrossSectionUserParams">Cross-section user data as a SAFEARRAY(DOUBLE).</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(261)]
        public virtual extern int AddCustomWithUserParamsAsArray_vb([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process, [In] int lParam,
            [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref Array CrossSectionUserParams);

        /// <summary>Replaces a cross-section item with a custom cross-section that has  arbitrary user parameters.</summary>
        /// <param name="Index">Zero-based index of the cross-section item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifier process, see ::ECrossSectionProcess.</param>
        /// <param name="lParam">The size of the cross-section user params array.</param>
        /// <param name="CrossSectionUserParams">Cross-section user params, see ::SAFEARRAY(DOUBLE).</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(262)]
        public virtual extern int ReplaceWithCustomAndUserParamsAsArray_vb(
            [In] [MarshalAs(UnmanagedType.I4)] int Index, [In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process, [In] int lParam,
            [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)] ref Array CrossSectionUserParams);

        /// <summary>Adds a custom cross-section with arbitrary user parameters.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifer process, see ::ECrossSectionProcess.</param>
        /// <param name="CrossSectionUserParams">Cross-section user data as blob, SAFEARRAY(BYTE).</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(263)]
        public virtual extern int AddCustomWithUserParamsAsByteArray_vb([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process,
            [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array CrossSectionUserParams);

        /// <summary>Replaces a cross-section item with a custom cross-section with arbitrary user parameters.</summary>
        /// <param name="Index">Zero-based index of the cross-section item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="ShapePolygonList">Polygon data of this cross-section, see ::AxisVMPolygon2dList.</param>
        /// <param name="Process">Cross-section modifer process, see ::ECrossSectionProcess.</param>
        /// <param name="CrossSectionUserParams">Cross-section user data as blob, see ::SAFEARRAY(BYTE).</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(264)]
        public virtual extern int ReplaceWithCustomAndUserParamsAsByteArray_vb(
            [In] [MarshalAs(UnmanagedType.I4)] int Index, [In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] [MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionProcess Process,
            [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array CrossSectionUserParams);

        /// <summary>Gets the UID of a cross-section item.</summary>
        /// <param name="Index">Zero-based index of the cross-section item.</param>
        /// <returns>Returns the UID of a cross-section item.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(265)]
        public virtual extern int get_UID([In] [MarshalAs(UnmanagedType.I4)] int Index);

        /// <summary>Gets the index of a cross-section item by its UID.</summary>
        /// <param name="UID">UID of a cross-section item.</param>
        /// <returns> Zero-based index of the cross-section item.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(266)]
        public virtual extern int get_IndexOfUID([In] [MarshalAs(UnmanagedType.I4)] int UID);

        /// <summary>Adds a rectangular cross-section with rounded corners.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="b">Width [m].</param>
        /// <param name="h">Height [m].</param>
        /// <param name="r1">Rounded corner radius [m] (x)</param>
        /// <param name="r2">Rounded corner radius [m] (y)</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(267)]
        public virtual extern int AddRectangularRounded([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] double b, [In] double h, [In] double r1, [In] double r2);

        /// <summary>Replaces the specified item with rectangular cross-section with rounded corners.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="b">Width [m].</param>
        /// <param name="h">Height [m].</param>
        /// <param name="r1">Rounded corner radius [m] (x)</param>
        /// <param name="r2">Rounded corner radius [m] (y)</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(268)]
        public virtual extern int ReplaceWithRectangularRounded([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double b, [In] double h, [In] double r1,
            [In] double r2);

        /// <summary>Adds an rectangular hollow section.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="b">Width [m].</param>
        /// <param name="h">Height [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(269)]
        public virtual extern int AddRectangularHollow([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double b,
            [In] double h, [In] double tf, [In] double tw);

        /// <summary>Replaces the specified item with rectangular hollow cross-section.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="b">Width [m].</param>
        /// <param name="h">Height [m].</param>
        /// <param name="tf">Flange thickness [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(270)]
        public virtual extern int ReplaceWithRectangularHollow([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double b, [In] double h, [In] double tf,
            [In] double tw);

        /// <summary>Adds an I-shaped cross-section with haunched flanges.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="bt">Top flange width [m]</param>
        /// <param name="bw">Web plate width [m]</param>
        /// <param name="bb">Bottom flange width [m]</param>
        /// <param name="h">Size 1 [m]</param>
        /// <param name="ht">Size 2 [m]</param>
        /// <param name="hth">Size 3 [m]</param>
        /// <param name="hbh">Size 4 [m]</param>
        /// <param name="hb">Size 5 [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(271)]
        public virtual extern int AddIHaunched([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double bt,
            [In] double bw, [In] double bb, [In] double h, [In] double ht, [In] double hth, [In] double hbh,
            [In] double hb);

        /// <summary>Replace the specified item with an I-shaped cross-section with haunched flanges.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="bt">Top flange width [m]</param>
        /// <param name="bw">Web plate width [m]</param>
        /// <param name="bb">Bottom flange width [m]</param>
        /// <param name="h">Size 1 [m]</param>
        /// <param name="ht">Size 2 [m]</param>
        /// <param name="hth">Size 3 [m]</param>
        /// <param name="hbh">Size 4 [m]</param>
        /// <param name="hb">Size 5 [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(272)]
        public virtual extern int ReplaceWithIHaunched([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double bt, [In] double bw, [In] double bb,
            [In] double h, [In] double ht, [In] double hth, [In] double hbh, [In] double hb);

        /// <summary>Adds an T-wall-shaped cross-section with bottom haunched flange.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="bt">Top flange width [m]</param>
        /// <param name="bb">Web plate width [m]</param>
        /// <param name="bw">Bottom flange width [m]</param>
        /// <param name="h">Size 1 [m]</param>
        /// <param name="ht">Size 2 [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(273)]
        public virtual extern int AddTWallHaunched([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double bt,
            [In] double bb, [In] double bw, [In] double h, [In] double ht);

        /// <summary>Replace the specified item with an T-wall-shaped cross-section with bottom haunched flange.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="bt">Top flange width [m]</param>
        /// <param name="bb">Web plate width [m]</param>
        /// <param name="bw">Bottom flange width [m]</param>
        /// <param name="h">Size 1 [m]</param>
        /// <param name="ht">Size 2 [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(274)]
        public virtual extern int ReplaceWithTWallHaunched([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double bt, [In] double bb, [In] double bw,
            [In] double h, [In] double ht);

        /// <summary>Adds an T-shaped cross-section with top haunched flange.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="bt">Top flange width [m]</param>
        /// <param name="bw">Web plate width [m]</param>
        /// <param name="h">Size 1 [m]</param>
        /// <param name="ht">Size 2 [m]</param>
        /// <param name="hth">Size 3 [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(275)]
        public virtual extern int AddTTopHaunched([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double bt,
            [In] double bw, [In] double h, [In] double ht, [In] double hth);

        /// <summary>Replace the specified item with an T-shaped cross-section with top haunched flange.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="bt">Top flange width [m]</param>
        /// <param name="bw">Web plate width [m]</param>
        /// <param name="h">Size 1 [m]</param>
        /// <param name="ht">Size 2 [m]</param>
        /// <param name="hth">Size 3 [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(276)]
        public virtual extern int ReplaceWithTTopHaunched([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double bt, [In] double bw, [In] double h,
            [In] double ht, [In] double hth);

        /// <summary>Adds an circular hollow cross-section.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="d">Diameter [m]</param>
        /// <param name="t">Thickness of material [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(277)]
        public virtual extern int AddCircleHollow([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double d,
            [In] double t);

        /// <summary>Replace the specified item with an circular hollow cross-section.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="d">Diameter [m]</param>
        /// <param name="t">Thickness of material [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(278)]
        public virtual extern int ReplaceWithCircleHollow([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double d, [In] double t);

        /// <summary>Adds an trapezoid cross-section.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m]</param>
        /// <param name="bt">Top width [m]</param>
        /// <param name="bb">Bottom width [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(279)]
        public virtual extern int AddTrapezoid([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h,
            [In] double bt, [In] double bb);

        /// <summary>Replace the specified item with an trapezoid cross-section.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="h">Height [m]</param>
        /// <param name="bt">Top width [m]</param>
        /// <param name="bb">Bottom width [m]</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(280)]
        public virtual extern int ReplaceWithTrapezoid([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double h, [In] double bt, [In] double bb);

        /// <summary>Gets dimensions of a C-shaped cross-section, see AddC().</summary>
        /// <param name="Index">Zero-based index of the cross-section.</param>
        /// <param name="h">Height [m].</param>
        /// <param name="b">Width [m].</param>
        /// <param name="E">Flange thickness [m].</param>
        /// <param name="tw">Web thickness [m].</param>
        /// <param name="R">Radius of fillet [m].</param>
        /// <returns>Returns zero on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(281)]
        public virtual extern int GetDimensionsOfC([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [Out] [MarshalAs(UnmanagedType.R8)] out double h, [Out] [MarshalAs(UnmanagedType.R8)] out double b,
            [Out] [MarshalAs(UnmanagedType.R8)] out double E, [Out] [MarshalAs(UnmanagedType.R8)] out double tw,
            [Out] [MarshalAs(UnmanagedType.R8)] out double R);

        /// <summary>Gets dimensions of an IHaunch-shaped cross-section, see AddIHaunched().</summary>
        /// <param name="Index">Zero-based index of the cross-section.</param>
        /// <param name="bt">Top flange width [m].</param>
        /// <param name="bw">Web plate width [m].</param>
        /// <param name="bb">Bottom flange width [m].</param>
        /// <param name="h">Size 1 [m].</param>
        /// <param name="ht">Size 2 [m].</param>
        /// <param name="hth">Size 3 [m].</param>
        /// <param name="hbh">Size 4 [m].</param>
        /// <param name="hb">Size 5 [m].</param>
        /// <returns>Returns zero on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(282)]
        public virtual extern int GetDimensionsOfIHaunched([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [Out] [MarshalAs(UnmanagedType.R8)] out double bt, [Out] [MarshalAs(UnmanagedType.R8)] out double bw,
            [Out] [MarshalAs(UnmanagedType.R8)] out double bb, [Out] [MarshalAs(UnmanagedType.R8)] out double h,
            [Out] [MarshalAs(UnmanagedType.R8)] out double ht, [Out] [MarshalAs(UnmanagedType.R8)] out double hth,
            [Out] [MarshalAs(UnmanagedType.R8)] out double hbh, [Out] [MarshalAs(UnmanagedType.R8)] out double hb);

        /// <summary>Gets dimensions of a TWallHaunched-shaped cross-section, see AddTWallHaunched().</summary>
        /// <param name="Index">Zero-based index of the cross-section.</param>
        /// <param name="bt">Top flange width [m].</param>
        /// <param name="bb">Web plate width [m].</param>
        /// <param name="bw">Bottom flange width [m].</param>
        /// <param name="h">Size 1 [m].</param>
        /// <param name="ht">Size 2 [m].</param>
        /// <returns>Returns zero on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(283)]
        public virtual extern int GetDimensionsOfTWallHaunched([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [Out] [MarshalAs(UnmanagedType.R8)] out double bt, [Out] [MarshalAs(UnmanagedType.R8)] out double bb,
            [Out] [MarshalAs(UnmanagedType.R8)] out double bw, [Out] [MarshalAs(UnmanagedType.R8)] out double h,
            [Out] [MarshalAs(UnmanagedType.R8)] out double ht);

        /// <summary>Gets dimensions of a TTopHaunched-shaped cross-section, see AddTTopHaunched().</summary>
        /// <param name="Index">Zero-based index of the cross-section.</param>
        /// <param name="bt">Top flange width [m].</param>
        /// <param name="bw">Web plate width [m].</param>
        /// <param name="h">Size 1 [m].</param>
        /// <param name="ht">Size 2 [m].</param>
        /// <param name="hth">Size 3 [m].</param>
        /// <returns>Returns zero on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(284)]
        public virtual extern int GetDimensionsOfTTopHaunched([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [Out] [MarshalAs(UnmanagedType.R8)] out double bt, [Out] [MarshalAs(UnmanagedType.R8)] out double bw,
            [Out] [MarshalAs(UnmanagedType.R8)] out double h, [Out] [MarshalAs(UnmanagedType.R8)] out double ht,
            [Out] [MarshalAs(UnmanagedType.R8)] out double hth);

        /// <summary>Saves a cross-section image to a windows metafile.</summary>
        /// <param name="Index">zero-based index of the cross-section.</param>
        /// <param name="FileName">Path and name of the file to save.</param>
        /// <param name="CreatedBy">Author name to display in Windows 95+ file name preview.</param>
        /// <param name="Description">File description to display in Windows 95+ file name preview.</param>
        /// <param name="Width">Image width in pixels.</param>
        /// <param name="Height">Image height in pixels.</param>
        /// <param name="Options">
        ///     A combination (OR'ed) of ::ECrossSectionImageOptions enumeration items.
        ///     Default value is 7 (xcsiaAll).
        /// </param>
        /// <returns>Returns zero on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(285)]
        public virtual extern int SaveToMetaFile([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] [MarshalAs(UnmanagedType.BStr)] string CreatedBy,
            [In] [MarshalAs(UnmanagedType.BStr)] string Description, [In] [MarshalAs(UnmanagedType.I4)] int Width,
            [In] [MarshalAs(UnmanagedType.I4)] int Height,
            [In] [MarshalAs(UnmanagedType.I4)] int Options);

        /// <summary>Saves a cross-section image to a BMP file.</summary>
        /// <param name="Index">zero-based index of the cross-section.</param>
        /// <param name="FileName">Path and name of the file to save.</param>
        /// <param name="Width">Image width in pixels.</param>
        /// <param name="Height">Image height in pixels.</param>
        /// <param name="Options">
        ///     A combination (OR'ed) of ::ECrossSectionImageOptions enumeration items.
        ///     Default value is 7 (xcsiaAll).
        /// </param>
        /// <returns>Returns zero on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(286)]
        public virtual extern int SaveToBitmapFile([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] [MarshalAs(UnmanagedType.I4)] int Width,
            [In] [MarshalAs(UnmanagedType.I4)] int Height,
            [In] [MarshalAs(UnmanagedType.I4)] int Options);

        /// <summary>
        ///     Adds a new pipe to a composite model (that has an inner material) to the model. This possibility is now available only via API.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Diameter">Outside diameter of the pipe in [m]</param>
        /// <param name="t">Thickness of the pipe wall in [m]</param>
        /// <param name="OutterMaterial_ID">Outside material ID</param>
        /// <param name="InnerMaterial_ID">Inside material ID</param>
        /// <param name="CS_MaterialID">Cross-section material ID</param>
        /// <param name="CS_ID">Cross-section ID</param>
        /// <returns>
        ///     Returns the zero-based index on success.
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(287)]
        public virtual extern int AddCompositePipe([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] double Diameter, [In] double t, [In] [MarshalAs(UnmanagedType.I4)] int OutterMaterial_ID,
            [In] [MarshalAs(UnmanagedType.I4)] int InnerMaterial_ID, [In] [MarshalAs(UnmanagedType.I4)] int CS_MaterialID,
            [In] [MarshalAs(UnmanagedType.I4)] int CS_ID,
            [In] [MarshalAs(UnmanagedType.I4)] ECompositeInnerCSalign InnerCSalign);

        /// <summary>
        ///     Adds a new box to a composite model (that has an inner material) to the model. This possibility is now available only via API.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="b">The length of the longer side of the box cross-section in [m]</param>
        /// <param name="h">The length of the smaller side of the box cross-section in [m]</param>
        /// <param name="t_flange">The thickness of the flanges of the box cross-section in [m]</param>
        /// <param name="t_web">The thickness of the webs of the box cross-section in [m]</param>
        /// <param name="R">Fillet radius of the box cross-section in [m]</param>
        /// <param name="OutterMaterial_ID">Outside material ID</param>
        /// <param name="InnerMaterial_ID">Inside material ID</param>
        /// <param name="CS_MaterialID">Cross-section material ID</param>
        /// <param name="CS_ID">Cross-section ID</param>
        /// <returns>
        ///     Returns the zero-based index on success.
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(288)]
        public virtual extern int AddCompositeBox([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double b,
            [In] double h, [In] double t_flange, [In] double t_web, [In] double R,
            [In] [MarshalAs(UnmanagedType.I4)] int OutterMaterial_ID,
            [In] [MarshalAs(UnmanagedType.I4)] int InnerMaterial_ID, [In] [MarshalAs(UnmanagedType.I4)] int CS_MaterialID,
            [In] [MarshalAs(UnmanagedType.I4)] int CS_ID,
            [In] [MarshalAs(UnmanagedType.I4)] ECompositeInnerCSalign InnerCSalign);

        /// <summary>
        ///     Adds a new round to a composite model (that has an inner material) to the model. This possibility is now available only via API.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="d">Diameter of the round in [m]</param>
        /// <param name="InnerMaterial_ID">Inside material ID</param>
        /// <param name="CS_MaterialID">Cross-section material ID</param>
        /// <param name="CS_ID">Cross-section ID</param>
        /// <returns>
        ///     Returns the zero-based index on success.
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(289)]
        public virtual extern int AddCompositeRound([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] double d,
            [In] [MarshalAs(UnmanagedType.I4)] int InnerMaterial_ID,
            [In] [MarshalAs(UnmanagedType.I4)] int CS_MaterialID,
            [In] [MarshalAs(UnmanagedType.I4)] int CS_ID,
            [In] [MarshalAs(UnmanagedType.I4)] ECompositeInnerCSalign InnerCSalign);

        /// <summary>
        ///     Adds a new rectangle to a composite model (that has an inner material) to the model. This possibility is now available only via API.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="b">The length of the longer side of the rectangle in [m]</param>
        /// <param name="h">The length of the smaller side of the rectangle in [m]</param>
        /// <param name="InnerMaterial_ID">Inside material ID</param>
        /// <param name="CS_MaterialID">Cross-section material ID</param>
        /// <param name="CS_ID">Cross-section ID</param>
        /// <returns>
        ///     Returns the zero-based index on success.
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(290)]
        public virtual extern int AddCompositeRectangle([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] double b, [In] double h, [In] [MarshalAs(UnmanagedType.I4)] int InnerMaterial_ID,
            [In] [MarshalAs(UnmanagedType.I4)] int CS_MaterialID,
            [In] [MarshalAs(UnmanagedType.I4)] int CS_ID,
            [In] [MarshalAs(UnmanagedType.I4)] ECompositeInnerCSalign InnerCSalign);

        /// <summary>Calls the basic cross-section selection dialog to add a cross-section to the model.</summary>
        /// <param name="CrossSectionBasicTypes">
        ///     A combination (OR'ed) of ::ECrossSectionBasicTypes enumeration items.
        ///     If the value is zero, all basic types are enable.
        /// </param>
        /// <param name="CrossSectionShapes">SAFEARRAY(LONG) with ::ECrossSectionShapeEx enumeration items.</param>
        /// <param name="CatalogFileNames">
        ///     SAFEARRAY(BSTR) of catalog file names, pre-selected files in
        ///     the open catalog dialogs.
        /// </param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(291)]
        public virtual extern int AddFromDialogEx([In] [MarshalAs(UnmanagedType.I4)] int CrossSectionBasicTypes,
            [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array CrossSectionShapes,
            [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] ref Array CatalogFileNames);

        /// <summary>Calls the basic cross-section editor dialog to edit an existing cross-section.</summary>
        /// <param name="Index"> Zero-based index of the cross-section item.</param>
        /// <param name="CrossSectionBasicTypes">
        ///     A combination (OR'ed) of ::ECrossSectionBasicTypes enumeration items.
        ///     If the value is zero, all basic types are enabled.
        /// </param>
        /// <param name="CrossSectionShapes">SAFEARRAY(LONG) with ::ECrossSectionShapeEx enumeration items.</param>
        /// <returns>Returns zero on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(292)]
        public virtual extern int EditEx([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.I4)] int CrossSectionBasicTypes,
            [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array CrossSectionShapes);

        /// <summary>Replaces a cross-section item with a cross-section from internal catalogue.</summary>
        /// <param name="Index">Zero-based index of the cross-section item.</param>
        /// <param name="CrossSectionShape">An ::ECrossSectionShapeEx enumerator.</param>
        /// <param name="CrossSectionName">Name of the cross-section item in the internal catlogue.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(293)]
        public virtual extern int ReplaceFromCatalogEx([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionShapeEx CrossSectionShape,
            [In] [MarshalAs(UnmanagedType.BStr)] string CrossSectionName);

        /// <summary>
        ///     Adds a double-I cross-section with different flange widths and different web thickness to the model.
        /// </summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RDoubleWedgedI.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(294)]
        public virtual extern int AddDoubleWedgedI([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] RDoubleWedgedI Params);

        /// <summary>
        ///     Replaces an item with a double-I cross-section with different flange widths and different web thickness.
        /// </summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RDoubleWedgedI.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(295)]
        public virtual extern int ReplaceWithDoubleWedgedI([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RDoubleWedgedI Params);

        /// <summary>Adds a new hollow square (rectangle) with an inner part.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionHSQ.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(296)]
        public virtual extern int AddHSQ([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RCrossSectionHSQ Params);

        /// <summary>Replaces the specified item with a hollow square (rectangle) with an inner part.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionHSQ.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(297)]
        public virtual extern int ReplaceWithHSQ([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RCrossSectionHSQ Params);

        /// <summary>Adds a new hollow square (rectangle) with an inner part.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionHSQA.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(298)]
        public virtual extern int AddHSQA([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] RCrossSectionHSQA Params);

        /// <summary>Replaces the specified item with a hollow square (rectangle) with an inner part.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionHSQA.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(299)]
        public virtual extern int ReplaceWithHSQA([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RCrossSectionHSQA Params);

        /// <summary>Adds a cross-section from internal catalogue.</summary>
        /// <param name="CrossSectionShape">An ::ECrossSectionShapeEx enumerator.</param>
        /// <param name="CrossSectionName">Name of the cross-section item in the internal catlogue.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(300)]
        public virtual extern int AddFromCatalog_V161(
            [In] [MarshalAs(UnmanagedType.I4)] ECrossSectionShapeEx CrossSectionShape,
            [In] [MarshalAs(UnmanagedType.BStr)] string CrossSectionName);

        /// <summary>Adds a new 2I cross-section to the model.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSection2IX.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(301)]
        public virtual extern int Add2IX([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] RCrossSection2IX Params);

        /// <summary>Replaces the specified item with a 2I cross-section.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSection2IX.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(302)]
        public virtual extern int ReplaceWith2IX([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RCrossSection2IX Params);

        /// <summary>Adds a new composed (2IX and box shell) cross-section to the model.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionComposite.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(303)]
        public virtual extern int AddComposite2IX([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] RCrossSectionComposite Params);

        /// <summary>Replaces the specified item with a composed (2IX and box shell) cross-section.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionComposite.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(304)]
        public virtual extern int ReplaceWithComposite2IX([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RCrossSectionComposite Params);

        /// <summary>Adds a new IFB cross-section (hot rolled tube) to the model.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionIFB.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(305)]
        public virtual extern int AddIFB([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RCrossSectionIFB Params);

        /// <summary>Replaces the specified item with an IFB cross-section (hot rolled tube).</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionIFB.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(306)]
        public virtual extern int ReplaceWithIFB([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RCrossSectionIFB Params);

        /// <summary>Adds a new SFB cross-section (cold rolled tube) to the model.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionSFB.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(307)]
        public virtual extern int AddSFB([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RCrossSectionSFB Params);

        /// <summary>Replaces the specified item with an SFB cross-section (cold rolled tube).</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RCrossSectionSFB.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(308)]
        public virtual extern int ReplaceWithSFB([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RCrossSectionSFB Params);

        /// <summary>Adds a new double-L closed cross-section to the model.</summary>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RDoubleLClosed.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(309)]
        public virtual extern int AddDoubleLClosed([In] [MarshalAs(UnmanagedType.BStr)] string Name,
            [In] RDoubleLClosed Params);

        /// <summary>Replaces the specified item with an double-L cross-section with closed flange.</summary>
        /// <param name="Index">Index of the item.</param>
        /// <param name="Name">Name of the new cross-section.</param>
        /// <param name="Params">User parameters, see ::RDoubleLClosed.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(310)]
        public virtual extern int ReplaceWithDoubleLClosed([In] [MarshalAs(UnmanagedType.I4)] int Index,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] RDoubleLClosed Params);

        /// <summary>Adds a cross-section from internal catalogue.</summary>
        /// <param name="TableID">
        ///     An ::ECrossSectionBasicTypes enumerator. Selects one of eleven internal
        ///     cross-sections table.
        /// </param>
        /// <param name="Name">Name of the cross-section item in the internal catalogue.</param>
        /// <returns>Returns the zero-based index on success.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(311)]
        public virtual extern int AddFromCatalogTable([In] [MarshalAs(UnmanagedType.I4)] int TableID,
            [In] [MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(312)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0)]
        public virtual extern AxisVMCrossSection this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
