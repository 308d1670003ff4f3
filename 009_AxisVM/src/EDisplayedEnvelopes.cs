/*
 * Envelope display selection, numbered 0 to 2 by position.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("5B15DD73-73D2-4851-B747-B0C80B2EA8FD")]
    public enum EDisplayedEnvelopes
    {
        de_Current,
        de_Custom,
        de_All,
    }
}
