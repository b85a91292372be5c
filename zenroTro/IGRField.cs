/*
 * Declares a COM interface through which managed code reads and writes one field of an unmanaged
 * object: its name, type, null state, display text, format and value. The value can be handled as
 * a VARIANT, through typed accessors, as a raw buffer, or loaded from a file or a memory block.
 * Every member is an InternalCall with no managed body, so the runtime forwards each call to the
 * native implementation.
 */
namespace zenroTro
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid binds the interface to the native interface of that IID. Members
    /// map to native slots in declaration order, so reordering or inserting members changes which
    /// native method each call reaches.
    /// </summary>
    [ComImport, Guid("04CEA260-DD00-4954-A81F-F0A201343CB9"), TypeLibType(0x10c0)]
    public interface IGRField : IGRObject
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1000)]
        void _ObjSave();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(1001)]
        void _ObjLoad();

        /// <summary>
        /// The name crosses the boundary as a BSTR in both directions.
        /// </summary>
        [DispId(1)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// ComAliasName only records the type-library name, and the enum is marshalled as its
        /// underlying integer.
        /// </summary>
        [DispId(2), ComAliasName("zenroTro.GRFieldType")]
        GRFieldType FieldType { [return: ComAliasName("zenroTro.GRFieldType")] [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] [param: ComAliasName("zenroTro.GRFieldType"), In] set; }

        [DispId(3)]
        bool IsNull { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }

        [DispId(4)]
        string DisplayText { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// UnmanagedType.Struct on an object marshals the value as a VARIANT, so any type that
        /// converts to a VARIANT can be passed.
        /// </summary>
        [DispId(5)]
        object Value { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [param: In, MarshalAs(UnmanagedType.Struct)] set; }

        [DispId(6)]
        string Format { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(7)]
        bool AsBoolean { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] [param: In] set; }

        /// <summary>
        /// The decimal is marshalled as OLE CURRENCY, a 64-bit integer scaled by 10,000, so only
        /// four decimal places and that range can be held.
        /// </summary>
        [DispId(8)]
        decimal AsCurrency { [return: MarshalAs(UnmanagedType.Currency)] [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] [param: In, MarshalAs(UnmanagedType.Currency)] set; }

        /// <summary>
        /// A DateTime is marshalled as an OLE DATE, a double that counts days, by default.
        /// </summary>
        [DispId(9)]
        System.DateTime AsDateTime { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] [param: In] set; }

        [DispId(10)]
        double AsFloat { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] [param: In] set; }

        [DispId(11)]
        int AsInteger { [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] [param: In] set; }

        [DispId(12)]
        string AsString { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(12)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(12)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(13)]
        uint DataSize { [MethodImpl(MethodImplOptions.InternalCall), DispId(13)] get; }

        [DispId(14), ComAliasName("zenroTro.LONG_PTR")]
        int DataBuffer { [return: ComAliasName("zenroTro.LONG_PTR")] [MethodImpl(MethodImplOptions.InternalCall), DispId(14)] get; }

        [DispId(15)]
        uint Length { [MethodImpl(MethodImplOptions.InternalCall), DispId(15)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(15)] [param: In] set; }

        [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
        void Clear();

        /// <summary>
        /// The path is passed as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(21)]
        void LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string PathFile);

        /// <summary>
        /// Passing a ref to one byte hands the native side a pointer to it. For a whole array, call
        /// LoadFromMemory(ref data[0], (uint)data.Length), which cannot be done for an empty array.
        /// ByteCount must not exceed the bytes that follow that element.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x16)]
        void LoadFromMemory([In] ref byte pBuffer, [In] uint ByteCount);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x29)]
        void _KeepValue();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2a)]
        bool _ValueChanged();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2b)]
        void _FetchValuePostInfo([ComAliasName("zenroTro.LONG_PTR")] out int pAddr, out int pSize, out int pLength);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2c)]
        void _CopyValueFromPool([In, ComAliasName("zenroTro.LONG_PTR")] int pAddr, out int Length);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2d)]
        double _AsDoubleValue();
    }
}
