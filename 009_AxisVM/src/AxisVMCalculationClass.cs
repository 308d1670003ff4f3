/*
 * Declares a COM-imported class through which callers start analyses on the COM object created
 * from the Guid. Each extern body is supplied by the runtime and keeps no managed state. Every
 * method takes an ECalculationUserInteraction value and returns an ELongBoolean. All methods
 * except LinearAnalysis and LinearAnalysis2 also pass an analysis parameter record by reference.
 * Members with 2 in their name, and DynamicAnalysis and PushOverAnalysis in both forms, add a
 * ShowError flag and an ErrorList string.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// These attributes have the same roles as on the other imported classes: no generated class
    /// interface, creation by new from the Guid, and a null-terminated event interface list.
    /// </summary>
    [Guid("39F8D0B6-7729-4C75-8B39-215E962E53E9"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces("AxisVM.IAxisVMCalculationEvents\x0\0")]
    [ComImport]
    public class AxisVMCalculationClass : IAxisVMCalculation, IAxisVMCalculationEvents_Event, AxisVMCalculation
    {
        /// <summary>
        /// The only input is the interaction mode; no parameter record is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        public virtual extern ELongBoolean LinearAnalysis([In] ECalculationUserInteraction UserInteraction);
        /// <summary>
        /// The record is marshaled in and back out, so after the call the caller's struct may hold
        /// values written by the server. Reusing it for a second call sends those values too.
        /// </summary>
        [DispId(0xca), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean NonLinearAnalysis([In, Out] ref RNonLinearAnalysis AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean Vibration([In, Out] ref RVibration AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
        [DispId(0xcc), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean Buckling([In, Out] ref RBuckling AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
        /// <summary>
        /// Takes the same RVibration record type as Vibration; the two differ only in the member
        /// and dispatch id called.
        /// </summary>
        [DispId(0xcd), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean NonLinearVibration([In, Out] ref RVibration AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
        /// <summary>
        /// ShowError is passed as an ELongBoolean rather than a bool. The returned BSTR in
        /// ErrorList is converted to a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcf)]
        public virtual extern ELongBoolean LinearAnalysis2([In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        [DispId(0xd0), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean NonLinearAnalysis2([In, Out] ref RNonLinearAnalysis AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd1)]
        public virtual extern ELongBoolean Vibration2([In, Out] ref RVibration AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        /// <summary>
        /// 210 is decimal for 0xd2, which keeps the ids in order between 0xd1 and 0xd3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(210)]
        public virtual extern ELongBoolean Buckling2([In, Out] ref RBuckling AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean NonLinearVibration2([In, Out] ref RVibration AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        /// <summary>
        /// DynamicAnalysis exists only in the form with ShowError and ErrorList; there is no
        /// shorter overload.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd4)]
        public virtual extern ELongBoolean DynamicAnalysis([In, Out] ref RDynamicAnalysis AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        /// <summary>
        /// PushOverAnalysis, like DynamicAnalysis, has only the ShowError and ErrorList form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd5)]
        public virtual extern ELongBoolean PushOverAnalysis([In, Out] ref RPushOverAnalysis AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        /// <summary>
        /// Same shape as NonLinearAnalysis, but it passes an RNonLinearAnalysis_V162 record, so
        /// callers must fill that struct type instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd6)]
        public virtual extern ELongBoolean NonLinearAnalysis_V162([In, Out] ref RNonLinearAnalysis_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
        [DispId(0xd7), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean NonLinearAnalysis2_V162([In, Out] ref RNonLinearAnalysis_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        /// <summary>
        /// Takes RVibration_V162 by reference, paralleling Vibration with the suffixed record type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd8)]
        public virtual extern ELongBoolean Vibration_V162([In, Out] ref RVibration_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean NonLinearVibration_V162([In, Out] ref RVibration_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
        [DispId(0xda), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean Vibration2_V162([In, Out] ref RVibration_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        [DispId(0xdb), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean NonLinearVibration2_V162([In, Out] ref RVibration_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        /// <summary>
        /// 220 is 0xdc. The next member uses 0xde, so the ids are not contiguous; each only has to
        /// match the server's dispatch id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(220)]
        public virtual extern ELongBoolean Buckling_V162([In, Out] ref RBuckling_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xde)]
        public virtual extern ELongBoolean Buckling2_V162([In, Out] ref RBuckling_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        /// <summary>
        /// Mirrors DynamicAnalysis with the RDynamicAnalysis_V162 record and keeps the ShowError
        /// and ErrorList pair.
        /// </summary>
        [DispId(0xdf), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean DynamicAnalysis_V162([In, Out] ref RDynamicAnalysis_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe0)]
        public virtual extern ELongBoolean PushOverAnalysis_V162([In, Out] ref RPushOverAnalysis_V162 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
        /// <summary>
        /// Takes an RNonLinearAnalysis_V27 record. Its ref marshaling and ELongBoolean result work
        /// as in the other NonLinearAnalysis forms.
        /// </summary>
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ELongBoolean NonLinearAnalysis_V27([In, Out] ref RNonLinearAnalysis_V27 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe2)]
        public virtual extern ELongBoolean NonLinearAnalysis2_V27([In, Out] ref RNonLinearAnalysis_V27 AnalysisParameters, [In] ECalculationUserInteraction UserInteraction, [In] ELongBoolean ShowError, [MarshalAs(UnmanagedType.BStr)] out string ErrorList);
    }
}
