/*
 * Single-bit categories for IGRDesigner's GetPublishedValue and SetPublishedValue: bits 0 to 4,
 * then bit 11 (2048).
 */
using System;
using System.Runtime.InteropServices;

namespace grdesLib
{
    [System.Runtime.InteropServices.Guid("CE585731-1D82-42EF-9CB4-9B7D5A101FEA")]
    public enum GRPropertyCategory
    {
        grpcDesign = 1,
        grpcLayout = 2,
        grpcAppearance = 4,
        grpcData = 8,
        grpcAction = 16,
        grpcMisc = 2048,
    }
}
