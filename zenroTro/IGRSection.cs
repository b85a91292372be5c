/*
 * Declares COM interop interfaces for a section object and its collection, so each member call
 * goes to an external COM component. IGRSection exposes a section's appearance and layout (color,
 * font, height, grow and shrink flags, visibility) along with its controls and parent. IGRSections
 * is an indexed, enumerable collection that creates sections by type and removes them one at a
 * time or all at once.
 */
namespace zenroTro
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid binds the interface to the COM interface ID; if it does not match
    /// the component's, casting a COM object to this type fails with InvalidCastException.
    /// </summary>
    [ComImport, Guid("77FD1006-7067-41FF-A712-0F356A6ACE8C")]
    [TypeLibType(0x10C0)]
    public interface IGRSection : IGRObject
    {
        /// <summary>
        /// In a ComImport interface the members map to COM slots in declaration order, after those
        /// of IGRObject, so reordering or removing members sends calls to the wrong slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x3e8)]
        void _ObjSave();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x3e9)]
        void _ObjLoad();
        
        /// <summary>
        /// OLE_COLOR travels as a 32-bit unsigned value and is not a System.Drawing.Color.
        /// </summary>
        [DispId(1)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }
        
        [DispId(2)]
        IGRFont Font { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        [DispId(3)]
        IGRControls Controls { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        [DispId(4)]
        double Height { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] [param: In] set; }
        
        [DispId(5)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        
        [DispId(6)]
        bool CanGrow { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] [param: In] set; }
        
        [DispId(7)]
        bool CanShrink { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] [param: In] set; }
        
        /// <summary>
        /// Parent comes back as a bare IUnknown, so callers must cast it to a known interface
        /// before using it.
        /// </summary>
        [DispId(8)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] [return: MarshalAs(UnmanagedType.IUnknown)] get; }
        
        [ComAliasName("zenroTro.GRSectionType")]
        [DispId(9)]
        GRSectionType SectionType { 
            [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
            [return: ComAliasName("zenroTro.GRSectionType")] 
            get; 
        }
        
        [DispId(10)]
        bool Visible { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] [param: In] set; }
    }

    [ComImport, Guid("C4D3E1B2-EB0A-4D06-B2B2-B9A0E5E5708F")]
    [TypeLibType(0x10C0)]
    public interface IGRSections : System.Collections.IEnumerable
    {
        /// <summary>
        /// The index is marshalled as a VARIANT, so the component decides which key types it
        /// accepts; DispId 0 makes this the default member.
        /// </summary>
        [DispId(0)]
        IGRSection this[[In, MarshalAs(UnmanagedType.Struct)] object Index] { 
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0)] 
            get; 
        }

        /// <summary>
        /// DispId -4 is the standard new-enum ID, and the custom marshaler wraps the COM enumerator
        /// so foreach works over sections.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        new System.Collections.IEnumerator GetEnumerator();
        
        [DispId(1)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get; }
        
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        IGRSection Add([In, ComAliasName("zenroTro.GRSectionType")] GRSectionType SectionType);
        
        /// <summary>
        /// Remove takes the same VARIANT key as the indexer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveAll();
    }
}
