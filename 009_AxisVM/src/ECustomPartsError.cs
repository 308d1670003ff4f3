/*
 * Three negative error codes for custom part operations, -100001 to -100003.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("A5DDB88B-D830-4CD0-90D7-A80094040FE7")]
    public enum ECustomPartsError
    {
        cpeErrorRenamingPartFolder = -100001,
        cpePartNameAlreadyExists = -100002,
        cpeInvalidPath = -100003,
    }
}
