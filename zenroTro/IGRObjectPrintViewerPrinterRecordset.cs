#pragma warning disable 1591

namespace zenroTro
{
    #region Interfaces

    #region IGRObject interface

    /// <summary>
    /// With no InterfaceType attribute the runtime treats this interface as dual, so its two
    /// methods take the first vtable slots after IDispatch's in the order written, and swapping
    /// them would send early-bound calls to the wrong slot.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("7D3ED546-3B9A-434F-B79C-0D8E886853CD")]
    public interface IGRObject
    {

        /// <summary>
        /// DispIds 1000 and 1001 are repeated unchanged in IGRRecordset's redeclarations, so a
        /// change here has to be copied there.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1000)]
        void _ObjSave();

        [System.Runtime.InteropServices.DispId(1001)]
        void _ObjLoad();
    }

    #endregion

    #region IGRPrintViewer interface

    /// <summary>
    /// The TypeLibType value 4288 is the TypeLibTypeFlags sum FDispatchable + FNonExtensible +
    /// FDual (4096 + 128 + 64); it is type-library metadata and does not change how the runtime
    /// lays out or calls the interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4288)]
    [System.Runtime.InteropServices.GuidAttribute("0574ABEB-B0DA-465D-9EB7-286C00F3628F")]
    public interface IGRPrintViewer
    {

        /// <summary>
        /// DispIds here start at 50 and skip 56, so they are not positions: the vtable slot comes
        /// from declaration order, while late-bound calls use these numbers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(50)]
        void NextPage();

        [System.Runtime.InteropServices.DispId(51)]
        void PriorPage();

        /// <summary>
        /// For COM interface parameters a bool is marshaled as VARIANT_BOOL by default, so true
        /// arrives as -1 and false as 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(52)]
        void Print([System.Runtime.InteropServices.In()] bool ShowPrintDialog);

        [System.Runtime.InteropServices.DispId(53)]
        void Refresh();

        [System.Runtime.InteropServices.DispId(54)]
        void Start();

        [System.Runtime.InteropServices.DispId(55)]
        void Stop();

        [System.Runtime.InteropServices.DispId(57)]
        void ZoomToHeight();

        [System.Runtime.InteropServices.DispId(58)]
        void ZoomIn();

        [System.Runtime.InteropServices.DispId(59)]
        void ZoomOut();

        [System.Runtime.InteropServices.DispId(60)]
        void ZoomToFit();

        [System.Runtime.InteropServices.DispId(61)]
        void ZoomToWidth();

        /// <summary>
        /// ControlType crosses the boundary as its enum's underlying integer under the type
        /// library's GRToolControlType alias, so the enum's numeric values have to stay in step
        /// with the component's.
        /// </summary>
        [System.Runtime.InteropServices.DispId(62)]
        void AddToolbarControl([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasName("zenroTro.GRToolControlType")] GRToolControlType ControlType);

        [System.Runtime.InteropServices.DispId(63)]
        void ResetToolbarContent();

        [System.Runtime.InteropServices.DispId(64)]
        void UpdateToolbar();

        /// <summary>
        /// FileName is sent as a BSTR, a length-prefixed UTF-16 copy of the text made for the call;
        /// the component never sees the managed string object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(65)]
        void LoadFromDocumentFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

        [System.Runtime.InteropServices.DispId(66)]
        void ResortRefresh();
    }

    #endregion

    #region IGRPrinter interface

    /// <summary>
    /// Each property declares get before set, which gives the getter the lower vtable slot; both
    /// accessors share the property's DispId, and IDispatch tells them apart by invocation kind
    /// (property get or property put).
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4288)]
    [System.Runtime.InteropServices.GuidAttribute("17B23325-7316-4098-9FE3-B5A1C24DB296")]
    public interface IGRPrinter
    {

        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.InteropServices.ComAliasName("zenroTro.GRPrintRangeType")]
        GRPrintRangeType PrintRangeType
        {
            [System.Runtime.InteropServices.DispId(1)]
            [return: System.Runtime.InteropServices.ComAliasName("zenroTro.GRPrintRangeType")]
            get;
            // ComAliasName keeps the type library's enum name on the value passed in, so the value
            // is exchanged as the underlying integer and the enum's member values must stay as
            // declared.
            [System.Runtime.InteropServices.DispId(1)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasName("zenroTro.GRPrintRangeType")]
            set;
        }

        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.InteropServices.ComAliasName("zenroTro.GRPrintPageType")]
        GRPrintPageType PrintPageType
        {
            [System.Runtime.InteropServices.DispId(2)]
            [return: System.Runtime.InteropServices.ComAliasName("zenroTro.GRPrintPageType")]
            get;
            // The enum travels as its integer value, so changing a GRPrintPageType member's value
            // would change what the component receives.
            [System.Runtime.InteropServices.DispId(2)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasName("zenroTro.GRPrintPageType")]
            set;
        }

        /// <summary>
        /// The getter builds a new managed string from the BSTR the component hands back, and the
        /// marshaler frees that BSTR afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        string SelectionPrintPages
        {
            [System.Runtime.InteropServices.DispId(3)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispId(3)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// PageCount, Copies and PaperSize are 16-bit shorts holding -32768 to 32767; assigning an
        /// int such as 40000 needs an explicit cast in C#, which in an unchecked context wraps to
        /// -25536 before it is sent.
        /// </summary>
        [System.Runtime.InteropServices.DispId(6)]
        short PageCount
        {
            [System.Runtime.InteropServices.DispId(6)]
            get;
            [System.Runtime.InteropServices.DispId(6)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispId(9)]
        short Copies
        {
            [System.Runtime.InteropServices.DispId(9)]
            get;
            [System.Runtime.InteropServices.DispId(9)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispId(10)]
        bool Collate
        {
            [System.Runtime.InteropServices.DispId(10)]
            get;
            [System.Runtime.InteropServices.DispId(10)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// The four margins and the paper width and length are doubles, passed as 8-byte IEEE
        /// values without conversion; the interface carries no unit for them.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        double LeftMargin
        {
            [System.Runtime.InteropServices.DispId(11)]
            get;
            [System.Runtime.InteropServices.DispId(11)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispId(12)]
        double RightMargin
        {
            [System.Runtime.InteropServices.DispId(12)]
            get;
            [System.Runtime.InteropServices.DispId(12)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispId(13)]
        double TopMargin
        {
            [System.Runtime.InteropServices.DispId(13)]
            get;
            [System.Runtime.InteropServices.DispId(13)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispId(14)]
        double BottomMargin
        {
            [System.Runtime.InteropServices.DispId(14)]
            get;
            [System.Runtime.InteropServices.DispId(14)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispId(15)]
        double PaperWidth
        {
            [System.Runtime.InteropServices.DispId(15)]
            get;
            [System.Runtime.InteropServices.DispId(15)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispId(16)]
        double PaperLength
        {
            [System.Runtime.InteropServices.DispId(16)]
            get;
            [System.Runtime.InteropServices.DispId(16)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// As with the other ComAliasName properties, only the integer value of GRPaperOrientation
        /// is passed, and a C# enum can hold any int, so a value cast from an out-of-range integer
        /// reaches the component without being checked by the wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispId(17)]
        [System.Runtime.InteropServices.ComAliasName("zenroTro.GRPaperOrientation")]
        GRPaperOrientation PaperOrientation
        {
            [System.Runtime.InteropServices.DispId(17)]
            [return: System.Runtime.InteropServices.ComAliasName("zenroTro.GRPaperOrientation")]
            get;
            [System.Runtime.InteropServices.DispId(17)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasName("zenroTro.GRPaperOrientation")]
            set;
        }

        [System.Runtime.InteropServices.DispId(18)]
        short PaperSize
        {
            [System.Runtime.InteropServices.DispId(18)]
            get;
            [System.Runtime.InteropServices.DispId(18)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// PaperName and PrinterName are BSTR strings in both directions, copied on each get and
        /// each set.
        /// </summary>
        [System.Runtime.InteropServices.DispId(19)]
        string PaperName
        {
            [System.Runtime.InteropServices.DispId(19)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispId(19)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        [System.Runtime.InteropServices.DispId(20)]
        string PrinterName
        {
            [System.Runtime.InteropServices.DispId(20)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispId(20)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        [System.Runtime.InteropServices.DispId(22)]
        [System.Runtime.InteropServices.ComAliasName("zenroTro.GRPaperSourceKind")]
        GRPaperSourceKind PaperSource
        {
            // The integer read back is cast to GRPaperSourceKind, so changing that enum's values
            // would change how it is read.
            [System.Runtime.InteropServices.DispId(22)]
            [return: System.Runtime.InteropServices.ComAliasName("zenroTro.GRPaperSourceKind")]
            get;
            [System.Runtime.InteropServices.DispId(22)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasName("zenroTro.GRPaperSourceKind")]
            set;
        }

        /// <summary>
        /// The three dialog methods return bool from the [out, retval] parameter; a failing HRESULT
        /// raises an exception (usually COMException) instead of returning false.
        /// </summary>
        [System.Runtime.InteropServices.DispId(51)]
        bool PrintDialog();

        [System.Runtime.InteropServices.DispId(52)]
        bool PrinterSetupDialog();

        [System.Runtime.InteropServices.DispId(53)]
        bool PageSetupDialog();

        /// <summary>
        /// _PrinterDC and _PrinterHandle declare only a getter, so assigning them does not compile;
        /// their values come back as 32-bit unsigned integers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(60)]
        uint _PrinterDC
        {
            // FHidden marks the member as hidden in the type library; it is still
            // callable but is not listed to browsers.
            [System.Runtime.InteropServices.DispId(60)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            get;
        }

        [System.Runtime.InteropServices.DispId(61)]
        uint _PrinterHandle
        {
            [System.Runtime.InteropServices.DispId(61)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            get;
        }

        /// <summary>
        /// _CurPageNo declares only a setter, so its value cannot be read through this interface,
        /// and reading it in C# does not compile.
        /// </summary>
        [System.Runtime.InteropServices.DispId(64)]
        short _CurPageNo
        {
            [System.Runtime.InteropServices.DispId(64)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Nothing in these declarations makes _OpenPrinter and _ClosePrinter run in pairs or in a
        /// set order; the runtime forwards each call to its own vtable slot.
        /// </summary>
        [System.Runtime.InteropServices.DispId(71)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void _OpenPrinter();

        [System.Runtime.InteropServices.DispId(72)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void _ClosePrinter();
    }

    #endregion

    #region IGRRecordset interface

    /// <summary>
    /// Interop interfaces do not inherit vtable slots from a base interface, so IGRRecordset
    /// redeclares IGRObject's two methods with new, first and in the same order, to fill the slots
    /// right after IDispatch's; removing or reordering them would shift every later slot.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4288)]
    [System.Runtime.InteropServices.GuidAttribute("93CD76F7-5439-437F-8FA5-A650F2CA773C")]
    public interface IGRRecordset : zenroTro.IGRObject
    {

        /// <summary>
        /// The new keyword only hides the inherited member in C#; a call through an IGRObject
        /// reference and one through IGRRecordset both carry DispId 1000.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1000)]
        new void _ObjSave();

        [System.Runtime.InteropServices.DispId(1001)]
        new void _ObjLoad();

        /// <summary>
        /// Fields returns an interface pointer that the runtime wraps as IGRFields; the underlying
        /// object stays referenced until that wrapper is collected or released with
        /// Marshal.ReleaseComObject.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        IGRFields Fields
        {
            [System.Runtime.InteropServices.DispId(1)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// ConnectionString and QuerySQL are plain BSTR strings, and the wrapper passes their text
        /// through unchanged in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        string ConnectionString
        {
            [System.Runtime.InteropServices.DispId(2)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispId(2)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        [System.Runtime.InteropServices.DispId(3)]
        string QuerySQL
        {
            [System.Runtime.InteropServices.DispId(3)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispId(3)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// SkipQuery, like every bool member here, marshals as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        bool SkipQuery
        {
            [System.Runtime.InteropServices.DispId(4)]
            get;
            [System.Runtime.InteropServices.DispId(4)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// RecordCount and RecordNo are read-only 32-bit ints; the only way shown to pass a record
        /// number in is MoveTo's separate RecordNo parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5)]
        int RecordCount
        {
            [System.Runtime.InteropServices.DispId(5)]
            get;
        }

        [System.Runtime.InteropServices.DispId(6)]
        int RecordNo
        {
            [System.Runtime.InteropServices.DispId(6)]
            get;
        }

        /// <summary>
        /// SortFields, SortAsc and SortCaseSensitive are separate settable properties, and Resort
        /// takes the same three kinds of value as parameters; these declarations alone do not link
        /// the two.
        /// </summary>
        [System.Runtime.InteropServices.DispId(7)]
        string SortFields
        {
            [System.Runtime.InteropServices.DispId(7)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispId(7)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        [System.Runtime.InteropServices.DispId(8)]
        bool SortAsc
        {
            [System.Runtime.InteropServices.DispId(8)]
            get;
            [System.Runtime.InteropServices.DispId(8)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispId(9)]
        bool SortCaseSensitive
        {
            [System.Runtime.InteropServices.DispId(9)]
            get;
            [System.Runtime.InteropServices.DispId(9)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispId(10)]
        bool Editable
        {
            [System.Runtime.InteropServices.DispId(10)]
            get;
            [System.Runtime.InteropServices.DispId(10)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Append, Edit, Cancel and Post take no arguments and report failure only as an exception
        /// from a failing HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispId(20)]
        void Append();

        [System.Runtime.InteropServices.DispId(21)]
        void Edit();

        [System.Runtime.InteropServices.DispId(22)]
        void Cancel();

        [System.Runtime.InteropServices.DispId(23)]
        void Post();

        [System.Runtime.InteropServices.DispId(24)]
        void First();

        [System.Runtime.InteropServices.DispId(25)]
        void Next();

        [System.Runtime.InteropServices.DispId(26)]
        void Prior();

        [System.Runtime.InteropServices.DispId(27)]
        void Last();

        /// <summary>
        /// Delta is a signed 32-bit value, so a negative number such as -1 is passed through
        /// unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispId(28)]
        void MoveBy([System.Runtime.InteropServices.In()] int Delta);

        /// <summary>
        /// Bof and Eof are declared as methods, not properties, so C# calls them with parentheses
        /// and late binding invokes them as DISPATCH_METHOD.
        /// </summary>
        [System.Runtime.InteropServices.DispId(29)]
        bool Bof();

        [System.Runtime.InteropServices.DispId(30)]
        bool Eof();

        [System.Runtime.InteropServices.DispId(31)]
        void MoveTo([System.Runtime.InteropServices.In()] int RecordNo);

        [System.Runtime.InteropServices.DispId(32)]
        void _KeepValue();

        [System.Runtime.InteropServices.DispId(33)]
        void Empty();

        /// <summary>
        /// Name goes as a BSTR and FieldType as the integer value of GRFieldType; the new field
        /// comes back as an interface pointer wrapped as IGRField.
        /// </summary>
        [System.Runtime.InteropServices.DispId(34)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IGRField AddField([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasName("zenroTro.GRFieldType")] GRFieldType FieldType);

        [System.Runtime.InteropServices.DispId(35)]
        void RemoveAllFields();

        /// <summary>
        /// Fields is a single BSTR string while Ascending and CaseSensitive are VARIANT_BOOLs; the
        /// bool result comes from the retval parameter, and a failing HRESULT throws instead of
        /// returning false.
        /// </summary>
        [System.Runtime.InteropServices.DispId(36)]
        bool Resort([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Fields, [System.Runtime.InteropServices.In()] bool Ascending, [System.Runtime.InteropServices.In()] bool CaseSensitive);
    }

    #endregion

    #endregion
}

#pragma warning restore 1591
