/*
 * Declares the managed view of a native COM memo-box object, so .NET code calls it through a
 * runtime callable wrapper instead of implementing it. No member has a body: every method and
 * accessor is marked InternalCall, so the runtime sends each call to the native object.
 * Early-bound callers reach it through the vtable, and late-bound callers go through IDispatch
 * with the DispId shown. The interface is ComImport and has no interface-type attribute, so the
 * runtime treats it as dual. Member order must therefore match the native vtable slots, and
 * DispIds must match the type library; reordering, inserting or renumbering misroutes calls. No
 * member sets PreserveSig, so a failing HRESULT from the native side is thrown as an exception
 * instead of being returned.
 */
namespace zenroTro
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the interface ID the runtime asks for in QueryInterface when a COM object is
    /// cast to IGRMemoBox. If the native object does not answer for it, the cast throws
    /// InvalidCastException.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("39A2C13A-D695-44BD-8339-A94FA64CB62B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4288)]
    public interface IGRMemoBox : IGRTextBox
    {
#pragma warning disable XC0034
        /// <summary>
        /// Takes no arguments and returns nothing, so its effect shows only in the native object's
        /// later state. As the first declared member it takes the first vtable slot after the seven
        /// IUnknown and IDispatch methods. Moving it shifts every slot below it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1000)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _ObjSave();
#pragma warning restore XC0034
        
#pragma warning disable XC0034
        /// <summary>
        /// Declared right after _ObjSave so the two keep adjacent vtable slots; their DispIds 1000
        /// and 1001 sit apart from the property range.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1001)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _ObjLoad();
#pragma warning restore XC0034
        
        /// <summary>
        /// The string crosses as a BSTR in both directions. Assigning null sends a null BSTR
        /// pointer, and what the native side does with it is not decided here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        string Name
        {
#pragma warning disable XC0034
            // The accessor repeats the property's DispId, so property-get and property-put reach
            // IDispatch under one member id.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            // InAttribute makes the value travel to native code only; nothing is copied back into
            // the caller's string after the put returns.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// OLE_COLOR is kept as uint: the low byte is red, the next green, the next blue. For
        /// example, 0x000000FF (255) is pure red. Values with the high bit set, such as 0x80000005,
        /// name system colors; they stay positive (2147483653) in a uint where an int would go
        /// negative.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColor
        {
#pragma warning disable XC0034
            // The ComAliasName on the return value only records the stdole alias in metadata and
            // does not change how the 32-bit value is marshalled.
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            // The setter passes the raw uint; no managed check stops a value whose high byte is
            // neither 0 nor a system-color flag.
            [System.Runtime.InteropServices.DispIdAttribute(2)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Uses the same byte layout as BackColor, so pure blue is 0x00FF0000, which is 16711680.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ForeColor
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            // As with BackColor, the colour is passed in by value and not read back after the put.
            [System.Runtime.InteropServices.DispIdAttribute(3)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Get-only: the interface has no put slot, so assigning Font does not compile. The
        /// returned interface pointer is wrapped as an IGRFont runtime callable wrapper, and a null
        /// pointer arrives as null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        IGRFont Font
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Read-only. The enum crosses as its underlying integer, and ComAliasName records only the
        /// type-library alias name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRControlType")]
        GRControlType ControlType
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRControlType")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Positions are plain doubles with no managed range check. DispIds jump from 5 to 8, and
        /// that gap belongs to the type library's numbering, so it must not be closed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        double Left
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            // The new value is sent by value and marshalled in only.
            [System.Runtime.InteropServices.DispIdAttribute(8)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Uses the same double convention as Left, passed straight to the native getter and
        /// setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        double Top
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(9)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// No managed validation: a negative width, NaN or infinity is passed to the native setter
        /// unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        double Width
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(10)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Like Width, any double, including negative or NaN, reaches the native setter unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        double Height
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(11)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Anchor, Dock and Center are enums defined in zenroTro. A value outside those enums is
        /// not rejected on the managed side and is passed straight to the native setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
        tagGRAnchorStyle Anchor
        {
#pragma warning disable XC0034
            // The CLR type is tagGRAnchorStyle while the alias says GRAnchorStyles. The alias is
            // only metadata, so the mismatch does not affect marshalling.
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(12)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// An enum crossing as its integer value, like Anchor. A value outside GRDockStyle reaches
        /// native code without a managed check.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
        GRDockStyle Dock
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(13)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Same marshalling as Dock: the underlying integer of GRCenterStyle is passed in and
        /// returned unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
        GRCenterStyle Center
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(14)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// DispIds 15 and 16 are skipped here. The numbering must match the type library, so a new
        /// member must not reuse them unless the native side does.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
        GRBorderStyles BorderStyles
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(17)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// The width is a 16-bit short, so it holds only -32768 to 32767. In an unchecked context
        /// (short)40000 wraps to -25536 before it ever reaches native code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        short BorderWidth
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(18)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Uses the same OLE_COLOR byte layout as BackColor. DispId 19 is skipped before it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BorderColor
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(20)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// A BSTR string like Name; null becomes a null BSTR pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        string AlignColumn
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(21)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Returned as a raw IUnknown, so the managed side sees a plain object wrapper. Casting it
        /// to a specific interface triggers QueryInterface, which throws InvalidCastException if
        /// the native object does not support that interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        object Parent
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// The native interface pointer is wrapped as IGRTextBox; a null pointer comes back as a
        /// null reference rather than throwing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        IGRTextBox AsTextBox
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Same pattern as AsTextBox: the returned pointer is marshalled as an IGRChart interface,
        /// and null arrives as null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        IGRChart AsChart
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Marshalled as an IGRStaticBox interface pointer; a null result is a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        IGRStaticBox AsStaticBox
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Marshalled as an IGRShapeBox interface pointer; a null result is a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        IGRShapeBox AsShapeBox
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Marshalled as an IGRSystemVarBox interface pointer; a null result is a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        IGRSystemVarBox AsSystemVarBox
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Marshalled as an IGRFieldBox interface pointer; a null result is a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        IGRFieldBox AsFieldBox
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Marshalled as an IGRSummaryBox interface pointer; a null result is a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        IGRSummaryBox AsSummaryBox
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// A free BSTR string that the native object stores and returns; null assigns a null BSTR
        /// pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        string Tag
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(30)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// The CLR type is tagGRBackStyle while the alias is GRBackStyle. Only the integer value
        /// crosses, so the names need not agree.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
        tagGRBackStyle BackStyle
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(31)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// The enum crosses as its underlying integer, and values outside GRPrintType are not
        /// rejected on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
        GRPrintType PrintType
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(32)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Declared as tagGRAlignColumnSideStyle but aliased to GRAlignColumnStyle. Since
        /// ComAliasName does not affect marshalling, only the numeric value matters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
        tagGRAlignColumnSideStyle AlignColumnSide
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(33)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// In a COM interface a bool marshals as VARIANT_BOOL by default: true crosses as -1
        /// (0xFFFF) and false as 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        bool Visible
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(34)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Marshalled as an IGRPictureBox interface pointer; a null result is a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        IGRPictureBox AsPictureBox
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(35)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Marshalled as an IGRRichTextBox interface pointer; a null result is a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        IGRRichTextBox AsRichTextBox
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(36)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Returns this same interface type. The value is a fresh marshalled interface pointer from
        /// the native getter, and a null pointer arrives as null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        IGRMemoBox AsMemoBox
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(37)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Marshalled as an IGRSubReport interface pointer; a null result is a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        IGRSubReport AsSubReport
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(38)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// Marshalled as an IGRLine interface pointer; a null result is a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        IGRLine AsLine
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(39)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// An enum property, read and written as its underlying integer. DispIds 41 to 49 are
        /// unused before SetBounds at 50.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
        GRDisplayCursor Cursor
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(40)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
#pragma warning disable XC0034
        /// <summary>
        /// Takes four doubles named Left, Top, Right and Bottom, unlike the Width and Height
        /// properties. All four are passed by value in this order, and the native signature fixes
        /// the order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetBounds([System.Runtime.InteropServices.InAttribute()] double Left, [System.Runtime.InteropServices.InAttribute()] double Top, [System.Runtime.InteropServices.InAttribute()] double Right, [System.Runtime.InteropServices.InAttribute()] double Bottom);
#pragma warning restore XC0034
        
#pragma warning disable XC0034
        /// <summary>
        /// Takes no arguments. A failing HRESULT becomes an exception, so a caller cannot silently
        /// miss a refused reorder.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BringToFront();
#pragma warning restore XC0034
        
#pragma warning disable XC0034
        /// <summary>
        /// Paired with BringToFront on the next DispId; both take and return nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendToBack();
#pragma warning restore XC0034
        
#pragma warning disable XC0034
        /// <summary>
        /// The path crosses as a BSTR. If the native side fails to load it and returns a failing
        /// HRESULT, the call throws rather than returning a status.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LoadCursorFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathFile);
#pragma warning restore XC0034
        
        /// <summary>
        /// Read-only and distinct from BackColor at DispId 2. It uses the same OLE_COLOR byte
        /// layout, and DispIds 54 to 69 are unused before it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint _RealViewBackColor
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(70)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// OLE_HANDLE is carried as a 32-bit int holding only the handle value. Nothing in this
        /// interface releases or owns the handle it returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
        int _CursorHandle
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(71)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// DispIds jump to 100 for the text-related members. Like Visible, this bool crosses as
        /// VARIANT_BOOL, so -1 means true and 0 means false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        bool WordWrap
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(100)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(100)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// DispId 101 is skipped between WordWrap and this member. The flag uses the same
        /// VARIANT_BOOL marshalling.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        bool EndEllipsis
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(102)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(102)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// A VARIANT_BOOL flag sent to and read from the native object with no managed logic.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        bool CanGrow
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(103)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(103)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// A VARIANT_BOOL flag, paired with CanGrow on consecutive DispIds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        bool CanShrink
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(104)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(104)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// The alignment enum crosses as its integer; the managed side does not check it against
        /// GRTextAlign's defined values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRTextAlign")]
        GRTextAlign TextAlign
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(105)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRTextAlign")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(105)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRTextAlign")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Read-only and separate from Text at DispId 200, which is read-write. Setting Text is the
        /// only way this interface changes the content, and reading this returns whatever string
        /// the native side builds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        string DisplayText
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(106)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
        /// <summary>
        /// A VARIANT_BOOL flag that is passed straight through to the native object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(107)]
        bool ShowMoneyLabel
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(107)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(107)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }

        /// <summary>
        /// A VARIANT_BOOL flag next to ShowMoneyLabel in both DispId and vtable order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(108)]
        bool ShowMoneyLine
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(108)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034

            [System.Runtime.InteropServices.DispIdAttribute(108)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// A read-only BSTR. DispIds 109 to 118 are skipped before it, so the numbering gap must be
        /// kept.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(119)]
        string _ExportXlsFormat
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(119)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
        }
        
#pragma warning disable XC0034
        /// <summary>
        /// All four parameters are out, so the caller passes nothing in and the native side fills
        /// each one. pValue is marshalled as a VARIANT: a native VT_EMPTY arrives as null, and
        /// other variants arrive as boxed values such as double or string. pDataType crosses as the
        /// integer of GRFieldType.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(120)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _FetchExportData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] out object pValue, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pDisplayText, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pFormatText, [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRFieldType")] out GRFieldType pDataType);
#pragma warning restore XC0034
        
        /// <summary>
        /// The read-write content string, marshalled as a BSTR. DispId 200 starts a separate range
        /// after the export members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(200)]
        string Text
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(200)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(200)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// The enum value crosses unchanged as its integer, with no managed range check.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRTextOrientation")]
        GRTextOrientation TextOrientation
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(201)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRTextOrientation")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(201)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRTextOrientation")]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// A 16-bit short, so only -32768 to 32767 can be expressed; a larger int cast to short
        /// wraps, for example (short)400 stays 400 but (short)70000 becomes 4464.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        short TextAngle
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(202)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(202)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// Another 16-bit short passed by value; as with TextAngle, out-of-range ints wrap when
        /// cast before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        short CharacterSpacing
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(203)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034
            
            [System.Runtime.InteropServices.DispIdAttribute(203)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
        
        /// <summary>
        /// The last declared member, so it holds the final vtable slot. Any new member must go
        /// after it so the slots above stay aligned with the native layout.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        short LineSpacing
        {
#pragma warning disable XC0034
            [System.Runtime.InteropServices.DispIdAttribute(204)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
#pragma warning restore XC0034

            [System.Runtime.InteropServices.DispIdAttribute(204)]
#pragma warning disable XC0034
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
#pragma warning restore XC0034
            set;
        }
    }
}
