/*
 * Cross-section families as single bits, e.g. csbtSolid | csbtThinWalled = 3; csbtAll is 0 and
 * sets no bit.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("8555AFAC-1999-41F6-832F-3BD72300B122")]
    public enum ECrossSectionBasicType
    {
        csbtAll = 0,
        csbtSolid = 1,
        csbtThinWalled = 2,
        csbtCompositeThinWalled = 4,
        csbtCompositeSolid = 8,
    }
}
