/*
 * Same names and values as GRPropertyCategory, without a Guid attribute.
 */
namespace grdesLib
{
    public enum tagGRPropertyCategory
    {
        grpcDesign = 1,
        grpcLayout = 2,
        grpcAppearance = 4,
        grpcData = 8,
        grpcAction = 16,
        grpcMisc = 2048,
    }
}
