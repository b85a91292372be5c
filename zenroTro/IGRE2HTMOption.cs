/*
 * Describes the HTML export settings as an imported dual COM interface, bound to the server's
 * interface by its Guid. The runtime forwards each accessor to that object. Callers read or set
 * the shared file name, read the export type, reach another format's settings through the typed
 * view getters and may open the option dialog. They then adjust the HTML flags and the PicturePath
 * and Title strings.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM view of the HTML export settings. Its shared members use DispIds 1 to 9 and 20, the same as
    /// the other export option interfaces, while the HTML-only options start at 50.
    /// </summary>
    [ComImport, Guid("F5D15E31-FA9A-42BE-BE9C-8688E7D9D6A0"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGRE2HTMOption : IGRExportOption
    {
        [DispId(1)]
        string FileName { [return: MarshalAs(UnmanagedType.BStr)] [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// These getters return the interface named in their type. The returned object is chosen by
        /// the COM server, not by managed code, and a server failure surfaces as an exception.
        /// </summary>
        [DispId(2)]
        IGRE2XLSOption AsE2XLSOption { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; }

        [DispId(3)]
        IGRE2TXTOption AsE2TXTOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] get; }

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

        [DispId(9), ComAliasName("zenroTro.GRExportType")]
        GRExportType ExportType { [return: ComAliasName("zenroTro.GRExportType")] [DispId(9), MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// The bool result is marshalled as a COM VARIANT_BOOL, and the server defines what true
        /// and false mean. A failing HRESULT is raised as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
        bool ShowOptionDlg();

        [DispId(50)]
        bool ExportPageBreak { [DispId(50), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(50)] set; }

        /// <summary>
        /// Some property names here carry different DispIds than in IGRE2CSVOption.
        /// ExportPageHeaderFooter is 51 here but 52 there, and SupressEmptyLines is 55 here but 53
        /// there. Late-bound code must therefore look up the id for each interface rather than
        /// reuse one.
        /// </summary>
        [DispId(51)]
        bool ExportPageHeaderFooter { [param: In] [DispId(51), MethodImpl(MethodImplOptions.InternalCall)] set; [MethodImpl(MethodImplOptions.InternalCall), DispId(51)] get; }

        [DispId(52)]
        bool MultiPage { [param: In] [DispId(52), MethodImpl(MethodImplOptions.InternalCall)] set; [DispId(52), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(53)]
        bool OnlyExportDetailGrid { [MethodImpl(MethodImplOptions.InternalCall), DispId(53)] [param: In] set; [MethodImpl(MethodImplOptions.InternalCall), DispId(53)] get; }

        /// <summary>
        /// PicturePath and Title travel as BSTRs. A null or empty value is handed to the server as
        /// it is, with no managed check, and its meaning is left to the server.
        /// </summary>
        [DispId(54)]
        string PicturePath { [return: MarshalAs(UnmanagedType.BStr)] [DispId(54), MethodImpl(MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr), In] [MethodImpl(MethodImplOptions.InternalCall), DispId(54)] set; }

        [DispId(55)]
        bool SupressEmptyLines { [DispId(55), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; [DispId(55), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(56)]
        bool ShowNavLink { [MethodImpl(MethodImplOptions.InternalCall), DispId(56)] get; [DispId(56), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(57)]
        string Title { [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(57), MethodImpl(MethodImplOptions.InternalCall)] set; [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(57)] get; }
    }
}
