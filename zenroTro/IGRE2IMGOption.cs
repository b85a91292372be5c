/*
 * Exposes the image export settings as a COM dual interface. It holds the shared file name, typed
 * view getters, export type and option dialog, plus one image-only setting at DispId 50 that
 * selects the output image type.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid ties this managed declaration to the server's interface. Changing the Guid, or the
    /// declared member order, breaks binding of the imported interface.
    /// </summary>
    [ComImport, Guid("81727F33-8D8C-45DC-B525-07ABDC5FB652"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGRE2IMGOption : IGRExportOption
    {
        [DispId(1)]
        string FileName { [return: MarshalAs(UnmanagedType.BStr)] [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(2)]
        IGRE2XLSOption AsE2XLSOption { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; }

        [DispId(3)]
        IGRE2TXTOption AsE2TXTOption { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }

        [DispId(4)]
        IGRE2HTMOption AsE2HTMOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(5)]
        IGRE2RTFOption AsE2RTFOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(6)]
        IGRE2PDFOption AsE2PDFOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(6), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(7)]
        IGRE2CSVOption AsE2CSVOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(7), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(8)]
        IGRE2IMGOption AsE2IMGOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(8), MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// This interface gives ExportType only a getter. Its value arrives from the server as the
        /// integer behind GRExportType.
        /// </summary>
        [DispId(9), ComAliasName("zenroTro.GRExportType")]
        GRExportType ExportType { [return: ComAliasName("zenroTro.GRExportType")] [DispId(9), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(20), MethodImpl(MethodImplOptions.InternalCall)]
        bool ShowOptionDlg();

        /// <summary>
        /// The enum is passed as its underlying integer, and ComAliasName only records the type
        /// library alias. Any integer cast to GRExportImageType reaches the server without a
        /// managed range check.
        /// </summary>
        [DispId(50), ComAliasName("zenroTro.GRExportImageType")]
        GRExportImageType ImageType { [param: In, ComAliasName("zenroTro.GRExportImageType")] [MethodImpl(MethodImplOptions.InternalCall), DispId(50)] set; [return: ComAliasName("zenroTro.GRExportImageType")] [MethodImpl(MethodImplOptions.InternalCall), DispId(50)] get; }
    }
}
