/*
 * Same names and values as GRDesignerWindowLayout, without a Guid attribute.
 */
namespace grdesLib
{
    public enum tagGRDesignerWindowLayout
    {
        grdwlLayoutAtLeft = 1,
        grdwlLayoutAtRight = 2,
    }
}
