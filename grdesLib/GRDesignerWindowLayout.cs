/*
 * Two layout choices, numbered 1 and 2, with no zero member.
 */
using System;
using System.Runtime.InteropServices;

namespace grdesLib
{
    [System.Runtime.InteropServices.Guid("23BA3BD3-E80D-46F5-9AFD-69686483F95D")]
    public enum GRDesignerWindowLayout
    {
        grdwlLayoutAtLeft = 1,
        grdwlLayoutAtRight = 2,
    }
}
