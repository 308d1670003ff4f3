/*
 * Local or global reference system, numbered 0 and 1 by position.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("DF18B15A-25BA-43EA-B921-C5D5AA1C50B0")]
    public enum EDisplacementSystem
    {
        dsLocal,
        dsGlobal,
    }
}
