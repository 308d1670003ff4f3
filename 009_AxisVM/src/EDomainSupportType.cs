/*
 * A single domain support type with value 0, which is also the default.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("CC51EC16-27FC-40DA-8AA4-96CF424566EC")]
    public enum EDomainSupportType
    {
        dstDomainElasticFoundation = 0,
    }
}
