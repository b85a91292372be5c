using System.Runtime.InteropServices;

namespace grdesLib
{
    /// <summary>
    /// Coclass interface: it takes IGRDesigner's Guid, and CoClass lets a host write
    /// new GRDesigner() to create GRDesignerClass.
    /// </summary>
    [ComImport]
    [System.Runtime.InteropServices.Guid("283CDC73-0D7C-4CD9-9FE1-75B7919EF89A")]
    [System.Runtime.InteropServices.CoClass(typeof(GRDesignerClass))]
    public interface GRDesigner : IGRDesigner, _IGRDesignerEvents_Event
    {
    }
}
