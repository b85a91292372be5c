/*
 * Declares COM interop views of a native report object model: a field collection, a font, a group
 * and a group footer. Each interface is ComImport, so no managed code runs behind it, and every
 * call goes through the runtime-callable wrapper to the native object. The order of members in
 * each declaration fixes the vtable slots that the wrapper uses. Callers move between these
 * objects through properties instead of constructing them: the group exposes its header, footer,
 * parent grid and recordset, and the footer exposes its font, its controls and its group.
 */
namespace zenroTro
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The flag value 0x10c0 combines FDual, FNonExtensible and FDispatchable. The interface can
    /// therefore be bound early through the vtable or late through IDispatch by DispId, and
    /// reordering members would shift the vtable slots and call the wrong native method.
    /// </summary>
    [ComImport, Guid("F00CE27D-D1E3-4EF6-9877-BF3233EBF551"), TypeLibType(0x10c0)]
    public interface IGRFields : IEnumerable
    {
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member, so late-bound callers can index the
        /// collection directly. The index is marshaled as a VARIANT, which leaves the native side
        /// to decide which key types it accepts.
        /// </summary>
        [DispId(0)]
        IGRField this[[In, MarshalAs(UnmanagedType.Struct)] object Index] { [MethodImpl(MethodImplOptions.InternalCall), DispId(0)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The custom marshaler wraps the returned IEnumVARIANT as an
        /// IEnumerator so that foreach works, and new hides the inherited IEnumerable member so
        /// that this slot is the one called.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        [DispId(1)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get; }
        /// <summary>
        /// Add takes no arguments and returns the newly created field as an interface pointer, so
        /// callers set up the field after adding it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRField Add();
        /// <summary>
        /// Remove takes its index in the same VARIANT form as the indexer.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// The name crosses the boundary as a BSTR, which the marshaler allocates from the managed
        /// string and frees after the call.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall)]
        int IndexByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveAll();
    }

    [ComImport, Guid("D4708B2F-DC00-4EF6-9559-A5DD9E86047C"), TypeLibType(0x10c0)]
    public interface IGRFont
    {
        /// <summary>
        /// OleFont can be both read and replaced as a stdole IFont. UsingOleFont below has only a
        /// getter, so it cannot be assigned from managed code.
        /// </summary>
        [DispId(1)]
        stdole.IFont OleFont { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
        [DispId(2)]
        stdole.IFont UsingOleFont { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(3)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(4)]
        short Point { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] [param: In] set; }
        [DispId(5)]
        short Charset { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [param: In] set; }
        [DispId(6)]
        short Weight { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] [param: In] set; }
        /// <summary>
        /// A bool on a COM interface marshals as VARIANT_BOOL by default, so true crosses as -1 and
        /// false as 0.
        /// </summary>
        [DispId(7)]
        bool Bold { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] [param: In] set; }
        [DispId(8)]
        bool Italic { [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] [param: In] set; }
        [DispId(9)]
        bool Underline { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] [param: In] set; }
        [DispId(10)]
        bool Strikethrough { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] [param: In] set; }
    }

    [ComImport, Guid("F803AE1D-B578-490A-A1FE-38976AD2B625"), TypeLibType(0x10c0)]
    public interface IGRGroup : IGRObject
    {
        /// <summary>
        /// _ObjSave and _ObjLoad are declared here at DispIds 1000 and 1001 because COM interop
        /// does not carry inherited interface members into a derived interface's vtable. The
        /// derived declaration has to list every slot itself, in order.
        /// </summary>
        [DispId(0x3e8), MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjSave();
        [DispId(0x3e9), MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjLoad();
        /// <summary>
        /// ByFields is a single BSTR rather than a collection, so any list of fields has to be
        /// carried inside one string.
        /// </summary>
        [DispId(1)]
        string ByFields { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(3)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(4)]
        IGRGroupHeader Header { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(5)]
        IGRGroupFooter Footer { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Parent is typed as IGRDetailGrid here, unlike the footer's Parent, which comes back as a
        /// bare IUnknown.
        /// </summary>
        [DispId(11)]
        IGRDetailGrid Parent { [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(12)]
        bool PageGroup { [MethodImpl(MethodImplOptions.InternalCall), DispId(12)] get; [DispId(12), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// FHidden marks these members hidden in the type library; they are still callable
        /// from .NET through this interface.
        /// </summary>
        [DispId(13), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        void _BeginOneGroup();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(14)]
        void _EndOneGroup();
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall), DispId(15)]
        void _ProcessGroupRecord();
        /// <summary>
        /// Also hidden via FHidden, and read-only.
        /// </summary>
        [DispId(30)]
        IGRRecordset _Dataset { [MethodImpl(MethodImplOptions.InternalCall), DispId(30), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// The footer's DispIds fall in separate runs: 1 to 10, then 0x66 to 0x6a (102 to 106) and 0xc9
    /// (201). Late-bound callers depend on these numbers, so they stay tied to the native type
    /// library rather than to the member order.
    /// </summary>
    [ComImport, Guid("B753063D-AEBA-4E5E-B53A-F89B68F1F622"), TypeLibType(0x10c0)]
    public interface IGRGroupFooter : IGRGroupSection
    {
        [DispId(0x3e8), MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjSave();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3e9)]
        void _ObjLoad();
        /// <summary>
        /// OLE_COLOR is a 32-bit value laid out as 0x00BBGGRR for RGB colors, so pure red is
        /// 0x000000FF and pure blue is 0x00FF0000. Declaring it as uint lets the high bit be set
        /// without the value turning negative.
        /// </summary>
        [DispId(1), ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }
        /// <summary>
        /// Font has only a getter, so changes are made through the returned IGRFont object instead
        /// of by replacing it.
        /// </summary>
        [DispId(2)]
        IGRFont Font { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(3)]
        IGRControls Controls { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(4)]
        double Height { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] [param: In] set; }
        [DispId(5)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(6)]
        bool CanGrow { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] [param: In] set; }
        [DispId(7)]
        bool CanShrink { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; [DispId(7), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// Parent is marshaled as IUnknown and typed as object, so callers must cast it to a
        /// specific interface. The cast performs a QueryInterface and throws InvalidCastException
        /// if the native object does not support that interface.
        /// </summary>
        [DispId(8)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] [return: MarshalAs(UnmanagedType.IUnknown)] get; }
        /// <summary>
        /// SectionType is read-only and aliased to GRSectionType, so its value arrives as that
        /// enum's underlying integer.
        /// </summary>
        [ComAliasName("zenroTro.GRSectionType"), DispId(9)]
        GRSectionType SectionType { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] [return: ComAliasName("zenroTro.GRSectionType")] get; }
        [DispId(10)]
        bool Visible { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; [DispId(10), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x66)]
        bool KeepTogether { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x66)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x66)] [param: In] set; }
        [DispId(0x67), ComAliasName("zenroTro.GRNewPageStyle")]
        GRNewPageStyle NewPage { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x67)] [return: ComAliasName("zenroTro.GRNewPageStyle")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x67)] [param: In, ComAliasName("zenroTro.GRNewPageStyle")] set; }
        [DispId(0x68)]
        bool PrintGridBorder { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68)] get; [DispId(0x68), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// Group returns the owning group as a typed interface, whereas Parent above returns only
        /// an untyped IUnknown.
        /// </summary>
        [DispId(0x6a)]
        IGRGroup Group { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6a)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0xc9)]
        bool PrintAtBottom { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)] get; [DispId(0xc9), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
    }
}
