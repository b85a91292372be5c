// How a form uses the viewer's events: it handles AxGRDisplayViewer.ControlClick. On Windows the
// engine calls the multicaster through the connection point that CreateSink advises; here the
// program makes that call itself, with a report control whose Name is answered in memory.
using System;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using AxzenroTro;

class ReportControl : RealProxy
{
    public ReportControl() : base(typeof(zenroTro.IGRControl)) { }
    public override IMessage Invoke(IMessage msg)
    {
        var call = (IMethodCallMessage)msg;
        object result = call.MethodName == "get_Name" ? "Text1" : null;
        return new ReturnMessage(result, null, 0, call.LogicalCallContext, call);
    }
}

static class Program
{
    static void Main()
    {
        var viewer = new AxGRDisplayViewer { Name = "viewer1" };
        viewer.ControlClick += (sender, e) =>
            Console.WriteLine("ControlClick from {0}: control {1}", ((AxGRDisplayViewer)sender).Name, e.pSender.Name);

        // The engine's part: a click on the report's Text1 box.
        var engine = new AxGRDisplayViewerEventMulticaster(viewer);
        engine.ControlClick((zenroTro.IGRControl)new ReportControl().GetTransparentProxy());
    }
}
