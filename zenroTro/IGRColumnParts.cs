/*
 * Declares managed views of a report column's COM objects: a content cell, a collection that
 * indexes and enumerates those cells, a column section, and a column title that extends the
 * section. Every member is an InternalCall stub, so each call goes through the runtime's COM
 * interop to the underlying object. Early-bound callers reach a member by its vtable slot, and
 * late-bound callers reach it by its DispId. Declaration order fixes the vtable slots, which is
 * why the title interface repeats the section's members in the same order before adding its own.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// FDual lets callers use this interface either through its vtable or through IDispatch with
    /// the DispIds below. FNonExtensible tells late-bound callers not to expect members beyond
    /// those declared here.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("BB12AEBD-5839-4A5E-9944-65B6798381C8")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGRColumnContentCell : IGRColumnCell
    {
        
        /// <summary>
        /// _ObjSave and _ObjLoad are declared first, so they take the first vtable slots after
        /// IDispatch's even though their DispIds, 1000 and 1001, are the highest. Slot order
        /// follows declaration order, not DispId.
        /// </summary>
        [DispId(1000)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void _ObjSave();
        
        [DispId(1001)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void _ObjLoad();
        
        /// <summary>
        /// The name crosses as a BSTR in both directions, and a null string crosses as a null BSTR.
        /// </summary>
        [DispId(1)]
        string Name
        {
            [DispId(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
            // InAttribute marks the new value as passed in only, so nothing is copied back to the
            // caller after the call.
            [DispId(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: MarshalAsAttribute(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// OLE_COLOR is held as a uint. A plain color is 0x00BBGGRR, so pure red is 0x000000FF
        /// (255) and pure blue is 0x00FF0000. A value with the high bit set is 0x80000000 plus an
        /// index, and it names a system color rather than an RGB value.
        /// </summary>
        [DispId(2)]
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColor
        {
            [DispId(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [DispId(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Uses the same OLE_COLOR encoding as BackColor, where green is 0x0000FF00.
        /// </summary>
        [DispId(3)]
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ForeColor
        {
            [DispId(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [DispId(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Only a getter is declared, so callers can't assign a different font object through this
        /// interface.
        /// </summary>
        [DispId(4)]
        IGRFont Font
        {
            [DispId(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// A bool in a COM interface marshals as VARIANT_BOOL by default, so true crosses as -1 and
        /// false as 0.
        /// </summary>
        [DispId(5)]
        bool WordWrap
        {
            [DispId(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispId(6)]
        bool EndEllipsis
        {
            [DispId(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// The enum crosses as its underlying integer. ComAliasName only records the type-library
        /// name and doesn't change how the value is marshaled.
        /// </summary>
        [DispId(7)]
        [ComAliasNameAttribute("zenroTro.GRTextAlign")]
        GRTextAlign TextAlign
        {
            [DispId(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("zenroTro.GRTextAlign")]
            get;
            [DispId(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: ComAliasNameAttribute("zenroTro.GRTextAlign")]
            set;
        }
        
        [DispId(8)]
        bool FreeCell
        {
            [DispId(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// This is a getter only, and the result is marshaled as an interface pointer wrapped in a
        /// runtime callable wrapper.
        /// </summary>
        [DispId(9)]
        IGRControls Controls
        {
            [DispId(9)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Returns the owning column as an interface, so code can move from a cell up to its column
        /// without knowing the concrete type.
        /// </summary>
        [DispId(10)]
        IGRColumn Column
        {
            [DispId(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// DispIds 12–14 come straight after 10. The id 11 is skipped, and adding a member
        /// here would change vtable positions.
        /// </summary>
        [DispId(12)]
        [ComAliasNameAttribute("zenroTro.GRPrintType")]
        GRPrintType PrintType
        {
            [DispId(12)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("zenroTro.GRPrintType")]
            get;
            [DispId(12)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: ComAliasNameAttribute("zenroTro.GRPrintType")]
            set;
        }
        
        [DispId(13)]
        bool ShowMoneyLabel
        {
            [DispId(13)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(13)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispId(14)]
        bool ShowMoneyLine
        {
            [DispId(14)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(14)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// DispIds jump to 50 here. Late-bound callers depend only on the id, while early-bound
        /// callers depend on this member's position. Reordering members therefore breaks
        /// early-bound callers even when every id is kept.
        /// </summary>
        [DispId(50)]
        IGRColumnContent Parent
        {
            [DispId(50)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The field name crosses as a BSTR in both directions, like Name.
        /// </summary>
        [DispId(51)]
        string DataField
        {
            [DispId(51)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
            [DispId(51)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: MarshalAsAttribute(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(52)]
        bool CanGrow
        {
            [DispId(52)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(52)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispId(53)]
        bool CanShrink
        {
            [DispId(53)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(53)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// The cursor choice crosses as the GRDisplayCursor enum's integer value.
        /// </summary>
        [DispId(54)]
        [ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
        GRDisplayCursor Cursor
        {
            [DispId(54)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            get;
            [DispId(54)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            set;
        }
        
        /// <summary>
        /// The path is passed in only, as a BSTR. PreserveSig isn't applied, so a failing HRESULT
        /// from the COM object reaches the caller as an exception rather than a return value.
        /// </summary>
        [DispId(60)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void LoadCursorFile([InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string PathFile);
        
        /// <summary>
        /// OLE_HANDLE is a 32-bit value, held here as an int. Only a getter is declared, so the
        /// handle can't be assigned through this property.
        /// </summary>
        [DispId(70)]
        [ComAliasNameAttribute("stdole.OLE_HANDLE")]
        int _CursorHandle
        {
            [DispId(70)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_HANDLE")]
            get;
        }
    }
    
    /// <summary>
    /// Extends IEnumerable so that foreach works over the cells through the marshaled GetEnumerator
    /// below.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("AF39550B-2A23-418A-ACEC-812C70EA5A62")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGRColumnContentCells : System.Collections.IEnumerable
    {
        
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member, so late-bound callers can index the
        /// collection directly. UnmanagedType.Struct on an object parameter marshals Index as a
        /// VARIANT, so a boxed int or a string both cross. Which kinds are accepted is decided by
        /// the COM object.
        /// </summary>
        [DispId(0)]
        IGRColumnContentCell this[[InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] object Index]
        {
            [DispId(0)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The COM object hands back an IEnumVARIANT, and
        /// EnumeratorToEnumVariantMarshaler wraps it as an IEnumerator. The new modifier lets this
        /// single declaration also serve IEnumerable.GetEnumerator for foreach.
        /// </summary>
        [DispId(-4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// This is a read-only count, reached through DispId 1 by late-bound callers.
        /// </summary>
        [DispId(1)]
        int Count
        {
            [DispId(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The name crosses in as a BSTR and an int comes back. A failing HRESULT becomes an
        /// exception, as for every other member here.
        /// </summary>
        [DispId(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int IndexByName([InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string Name);
    }
    
    /// <summary>
    /// This interface inherits IGRSection, but .NET doesn't place an inherited COM import
    /// interface's members in the derived vtable. Every member that callers use through this
    /// interface is therefore declared here, in slot order.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("C765E825-5F52-44CB-AAB6-FA89376DA4C0")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGRColumnSection : IGRSection
    {
        
        /// <summary>
        /// These two members must stay first, because each later member's slot is counted from
        /// them.
        /// </summary>
        [DispId(1000)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void _ObjSave();
        
        [DispId(1001)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void _ObjLoad();
        
        [DispId(1)]
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColor
        {
            [DispId(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [DispId(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        [DispId(2)]
        IGRFont Font
        {
            [DispId(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(3)]
        IGRControls Controls
        {
            [DispId(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The height crosses as a double by value, and this declaration fixes no unit for it.
        /// </summary>
        [DispId(4)]
        double Height
        {
            [DispId(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispId(5)]
        string Name
        {
            [DispId(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
            [DispId(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: MarshalAsAttribute(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(6)]
        bool CanGrow
        {
            [DispId(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispId(7)]
        bool CanShrink
        {
            [DispId(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// The parent is marshaled as IUnknown into an object, so its type isn't fixed here. The
        /// caller casts it to the interface it expects, and the runtime answers with
        /// QueryInterface. A failed cast throws InvalidCastException.
        /// </summary>
        [DispId(8)]
        object Parent
        {
            [DispId(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.IUnknown)]
            get;
        }
        
        /// <summary>
        /// This is read-only, and the section type comes back as the GRSectionType enum's integer
        /// value.
        /// </summary>
        [DispId(9)]
        [ComAliasNameAttribute("zenroTro.GRSectionType")]
        GRSectionType SectionType
        {
            [DispId(9)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("zenroTro.GRSectionType")]
            get;
        }
        
        /// <summary>
        /// Like the other bool members, this crosses as VARIANT_BOOL, so true is -1.
        /// </summary>
        [DispId(10)]
        bool Visible
        {
            [DispId(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// DispIds jump from 10 to 24 here. The gap doesn't affect vtable slots, which follow
        /// declaration order alone.
        /// </summary>
        [DispId(24)]
        IGRDetailGrid DetailGrid
        {
            [DispId(24)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(25)]
        bool KeepTogether
        {
            [DispId(25)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(25)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
    }
    
    /// <summary>
    /// Repeats IGRColumnSection's members in the same order with the same DispIds, because the
    /// base's members aren't inherited into this vtable. The title-only members come last, so the
    /// shared slots keep the same positions in both interfaces.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("08513FC1-CCCE-4603-8DD1-35BA1CA8D1CD")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGRColumnTitle : IGRColumnSection
    {
        
        /// <summary>
        /// These must stay the first two members, matching IGRColumnSection, or every following
        /// slot shifts and early-bound calls reach the wrong member.
        /// </summary>
        [DispId(1000)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void _ObjSave();
        
        [DispId(1001)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void _ObjLoad();
        
        [DispId(1)]
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColor
        {
            [DispId(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [DispId(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        [DispId(2)]
        IGRFont Font
        {
            [DispId(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(3)]
        IGRControls Controls
        {
            [DispId(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(4)]
        double Height
        {
            [DispId(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispId(5)]
        string Name
        {
            [DispId(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
            [DispId(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: MarshalAsAttribute(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(6)]
        bool CanGrow
        {
            [DispId(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispId(7)]
        bool CanShrink
        {
            [DispId(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// As in IGRColumnSection, the parent comes back untyped as IUnknown and must be cast by
        /// the caller.
        /// </summary>
        [DispId(8)]
        object Parent
        {
            [DispId(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.IUnknown)]
            get;
        }
        
        [DispId(9)]
        [ComAliasNameAttribute("zenroTro.GRSectionType")]
        GRSectionType SectionType
        {
            [DispId(9)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("zenroTro.GRSectionType")]
            get;
        }
        
        [DispId(10)]
        bool Visible
        {
            [DispId(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        [DispId(24)]
        IGRDetailGrid DetailGrid
        {
            [DispId(24)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(25)]
        bool KeepTogether
        {
            [DispId(25)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [DispId(25)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// This is the first member beyond the section's own. It is placed after KeepTogether, so
        /// the repeated base slots stay aligned with IGRColumnSection.
        /// </summary>
        [DispId(156)]
        IGRColumnTitleCells TitleCells
        {
            [DispId(156)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// This is the last vtable slot. A member added above it would shift RepeatStyle's slot for
        /// early-bound callers.
        /// </summary>
        [DispId(164)]
        [ComAliasNameAttribute("zenroTro.GRRepeatStyle")]
        GRRepeatStyle RepeatStyle
        {
            [DispId(164)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: ComAliasNameAttribute("zenroTro.GRRepeatStyle")]
            get;
            [DispId(164)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: InAttribute()]
            [param: ComAliasNameAttribute("zenroTro.GRRepeatStyle")]
            set;
        }
    }
}
