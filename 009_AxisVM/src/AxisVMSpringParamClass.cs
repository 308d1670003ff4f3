/*
 * COM wrapper whose only member writes a whole RSpringParam_V161 record to the host spring
 * parameter object.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("5316410C-FA40-4558-BB74-33E85E60563A"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMSpringParamClass : IAxisVMSpringParam, AxisVMSpringParam
    {
        /// <summary>
        /// Write-only: no getter is declared, so the record cannot be read back here.
        /// </summary>
        [DispId(201)]
        public virtual extern RSpringParam_V161 FullRec_V161 { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
    }
}
