/*
 * Declares the PDF export settings interface. It carries only the members shared by the export
 * option interfaces and adds no PDF-specific property from DispId 50 upward.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// As with the other imported option interfaces, members must match the server's vtable order,
    /// because the runtime forwards each InternalCall accessor to the slot it occupies.
    /// </summary>
    [ComImport, Guid("273631DD-1CAC-49E9-92EE-584F48921A1E"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGRE2PDFOption : IGRExportOption
    {
        [DispId(1)]
        string FileName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] set; }

        [DispId(2)]
        IGRE2XLSOption AsE2XLSOption { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; }

        [DispId(3)]
        IGRE2TXTOption AsE2TXTOption { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }

        [DispId(4)]
        IGRE2HTMOption AsE2HTMOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(5)]
        IGRE2RTFOption AsE2RTFOption { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; }

        [DispId(6)]
        IGRE2PDFOption AsE2PDFOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(6), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(7)]
        IGRE2CSVOption AsE2CSVOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(7), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(8)]
        IGRE2IMGOption AsE2IMGOption { [return: MarshalAs(UnmanagedType.Interface)] [DispId(8), MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(9), ComAliasName("zenroTro.GRExportType")]
        GRExportType ExportType { [return: ComAliasName("zenroTro.GRExportType")] [DispId(9), MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// Opening the dialog is a blocking COM call that returns its bool only after the server
        /// finishes. The server defines what the result means, and a failing HRESULT becomes an
        /// exception.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.InternalCall)]
        bool ShowOptionDlg();
    }
}
