/*
 * Four doubles followed by four EReinforcementStatus values in the same Asbx, Asby, Astx, Asty
 * order, so each status pairs with the double at the same position.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("186F01CD-CCA8-453C-AC17-590E7C653CB7")]
    public struct RReinforcementValues
    {
        public double Asbx;
        public double Asby;
        public double Astx;
        public double Asty;
        public EReinforcementStatus AsbxStatus;
        public EReinforcementStatus AsbyStatus;
        public EReinforcementStatus AstxStatus;
        public EReinforcementStatus AstyStatus;
    }
}
