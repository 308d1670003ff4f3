/*
 * Reads and writes the settings of one surface support through a COM coclass whose extern
 * InternalCall members forward to the COM object. Stiffness, nonlinearity and resistance values
 * each travel in an X/Y/Z struct through a Get/Set pair, with the struct taken by ref and
 * marshaled in both directions. The Pasternak stiffness is a single double with its own getter and
 * setter.
 */
namespace AxisVM
{
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("316FEE19-879E-415E-A503-09174475D4BD")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class AxisVMSurfaceSupportClass : AxisVM.IAxisVMSurfaceSupport, AxisVM.AxisVMSurfaceSupport {

        #region IAxisVMSurfaceSupport 構成メンバー
        /// <summary>
        /// Each getter passes the caller's struct in as well as out. Fields the COM side leaves
        /// unchanged therefore keep whatever values the caller put there before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetStiffnessesXYZ([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnessesXYZ Value);

        /// <summary>
        /// The setter also takes its struct by ref with In and Out, so the struct the caller passes
        /// may come back modified after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetStiffnessesXYZ([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnessesXYZ Value);

        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetNonLinearityXYZ([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearityXYZ Value);

        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetNonLinearityXYZ([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearityXYZ Value);

        [System.Runtime.InteropServices.DispIdAttribute(209)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetResistancesXYZ([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistancesXYZ Value);

        [System.Runtime.InteropServices.DispIdAttribute(210)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetResistancesXYZ([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistancesXYZ Value);

        /// <summary>
        /// Unlike the struct pairs above, the getter returns its double through a ref parameter.
        /// The setter takes the double by value, so only GetPasternakStiffness can write to the
        /// caller's variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetPasternakStiffness([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref double Value);

        [System.Runtime.InteropServices.DispIdAttribute(213)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetPasternakStiffness([System.Runtime.InteropServices.InAttribute()] double Value);
        #endregion
    }
}
