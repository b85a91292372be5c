/*
 * Declares the imported COM contract for CSV export settings. The Guid binds it to the server's
 * interface. Every member is InternalCall, so each call goes directly to the COM object and has no
 * managed body. The shared file name, typed view getters, export type and option dialog come
 * first. The CSV-only switches follow at DispIds 50 to 54.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The interface is dual and imported, so early-bound calls go through vtable slots taken from
    /// the order members are declared here. Reordering or inserting members sends those calls to
    /// the wrong slot. Late-bound callers use the DispIds instead.
    /// </summary>
    [ComImport, Guid("F623A5E8-4AE4-494E-975B-3C5404428625"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGRE2CSVOption : IGRExportOption
    {
        /// <summary>
        /// The string crosses as a BSTR in both directions. A failing HRESULT from either accessor
        /// is raised as an exception rather than returned.
        /// </summary>
        [DispId(1)]
        string FileName { [return: MarshalAs(UnmanagedType.BStr)] [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr), In] [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] set; }

        /// <summary>
        /// Each As getter hands back a COM interface pointer wrapped for managed use. The server
        /// decides which object stands behind it.
        /// </summary>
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

        [DispId(9), ComAliasName("zenroTro.GRExportType")]
        GRExportType ExportType { [return: ComAliasName("zenroTro.GRExportType")] [DispId(9), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(20), MethodImpl(MethodImplOptions.InternalCall)]
        bool ShowOptionDlg();

        [DispId(50)]
        bool ExportPageBreak { [DispId(50), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [DispId(50), MethodImpl(MethodImplOptions.InternalCall)] set; }

        [DispId(51)]
        bool OnlyExportDetailGrid { [DispId(51), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(51), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(52)]
        bool ExportPageHeaderFooter { [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(52)] set; [DispId(52), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(53)]
        bool SupressEmptyLines { [param: In] [DispId(53), MethodImpl(MethodImplOptions.InternalCall)] set; [DispId(53), MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// Only one signed byte is carried. A comma is therefore set as (sbyte)',', which is 44,
        /// and any byte above 127 must be given as a negative value.
        /// </summary>
        [DispId(54)]
        sbyte DelimiterChar { [param: In] [DispId(54), MethodImpl(MethodImplOptions.InternalCall)] set; [MethodImpl(MethodImplOptions.InternalCall), DispId(54)] get; }
    }
}
