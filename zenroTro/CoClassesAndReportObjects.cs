namespace zenroTro
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interfaces: each takes the Guid of its default interface, and CoClass lets a host
    /// write new GRDisplayViewer() to create the class.
    /// </summary>
    [ComImport, Guid("FBA070AB-385F-4988-B7A1-CE6B72799B48"), CoClass(typeof(GRDisplayViewerClass))]
    public interface GRDisplayViewer : IGRDisplayViewer, _IGRDisplayViewerEvents_Event
    {
    }

    [ComImport, Guid("0574ABEB-B0DA-465D-9EB7-286C00F3628F"), CoClass(typeof(GRPrintViewerClass))]
    public interface GRPrintViewer : IGRPrintViewer, _IGRPrintViewerEvents_Event
    {
    }

    /// <summary>
    /// The report's coclass is not in these files, so this carries no CoClass and a report is
    /// reached only through the viewer's Report property.
    /// </summary>
    [ComImport, Guid("4FA44042-1421-46DE-9ACA-A44753FF06C6")]
    public interface GridppReport : IGridppReport
    {
    }

    /// <summary>
    /// The viewers' events interfaces, named by the coclass interfaces. No event provider is in these
    /// files, so a host takes the events through a connection point sink (as AxGRDisplayViewer does
    /// with its multicaster); no event is declared here.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IGRDisplayViewerEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IGRPrintViewerEvents_Event
    {
    }

    /// <summary>
    /// Report objects that the other interfaces hand out or take, declared with no members because
    /// no file here calls one. The files give none of their interface ids, so they are dispatch
    /// interfaces without a Guid: no id is made up for them.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRColumn { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRColumns { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRColumnCell { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRColumnContent { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRColumnTitleCell { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRColumnTitleCells { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRFieldBox { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRExportOption { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRE2XLSOption { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRE2TXTOption { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRE2RTFOption { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRParameter { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRGroups { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRGroupSection { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRGroupHeader { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRReportHeader { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRReportFooter { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRPageHeader { }
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGRPageFooter { }
}
