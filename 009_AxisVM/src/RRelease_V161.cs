/*
 * Has only ReleaseType and FunctionId, with no Init or Limit, and is packed at 4, unlike RRelease.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("65F62DAA-59A0-4165-9B60-4C1ED0D7FD57")]
    public struct RRelease_V161
    {
        public EReleaseType ReleaseType;
        public int FunctionId;
    }
}
