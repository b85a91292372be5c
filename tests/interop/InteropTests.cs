/*
 * Tests the path from engine calls to .NET handlers: the multicaster turning each
 * _IGRDisplayViewerEvents call into a viewer event, the sink helpers of both libraries calling
 * their delegates, and the designer's event provider advising and unadvising sinks on an in-memory
 * connection point. Report objects are transparent proxies over Fake, whose calls throw, so only
 * their identity is compared. Sample gives each parameter a distinct value, so argument arrays can
 * be compared by position.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using System.Runtime.InteropServices.ComTypes;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using AxzenroTro;
using Xunit;

public class InteropTests
{
    // A stand-in for a report object the engine would hand over: only its identity is checked.
    class Fake : RealProxy
    {
        public Fake(Type t) : base(t) { }
        public override IMessage Invoke(IMessage msg) { throw new NotSupportedException(); }
    }

    /// <summary>
    /// The proxy can be cast to interface t, but any member call on it throws NotSupportedException
    /// from Invoke.
    /// </summary>
    static object FakeOf(Type t) { return new Fake(t).GetTransparentProxy(); }

    // Distinct values per parameter type, so a swapped or dropped argument shows.
    static object Sample(Type t, int i)
    {
        if (t.IsInterface) return FakeOf(t);
        // Enum parameters get 1 << i, so parameters 0, 1 and 2 get 1, 2 and 4.
        if (t.IsEnum) return Enum.ToObject(t, 1 << i);
        // KeyPress has one parameter, so it gets -23, a negative key value.
        if (t == typeof(sbyte)) return (sbyte)(-23 - i);
        // Other types get 100 + i; in ChartClickSeries, seriesIndex at position 1 gets 101 and
        // groupIndex gets 102.
        return Convert.ChangeType(100 + i, t);
    }

    [Fact]
    public void ControlClickReachesTheViewerHandlerThroughTheMulticaster()
    {
        var viewer = new AxGRDisplayViewer();
        var engine = new AxGRDisplayViewerEventMulticaster(viewer);
        var control = (zenroTro.IGRControl)FakeOf(typeof(zenroTro.IGRControl));
        var got = new List<Tuple<object, _IGRDisplayViewerEvents_ControlClickEvent>>();
        _IGRDisplayViewerEvents_ControlClickEventHandler h = (s, e) => got.Add(Tuple.Create(s, e));

        engine.ControlClick(control);          // no handler yet: dropped
        viewer.ControlClick += h;
        // Only this call has h attached, so got must end with exactly one entry; the call after -=
        // confirms that the handler was detached.
        engine.ControlClick(control);
        viewer.ControlClick -= h;
        engine.ControlClick(control);

        Assert.Single(got);
        // The sender must be the viewer, not the multicaster.
        Assert.Same(viewer, got[0].Item1);
        Assert.Same(control, got[0].Item2.pSender);
    }

    // engine event -> viewer .NET event
    public static IEnumerable<object[]> Events()
    {
        // Maps the engine methods whose viewer event has an Event suffix; for example KeyDown goes
        // to KeyDownEvent, while ControlClick keeps its name.
        var rename = new Dictionary<string, string> { { "Click", "ClickEvent" }, { "KeyDown", "KeyDownEvent" },
            { "KeyPress", "KeyPressEvent" }, { "KeyUp", "KeyUpEvent" }, { "MouseDown", "MouseDownEvent" },
            { "MouseUp", "MouseUpEvent" }, { "MouseMove", "MouseMoveEvent" } };
        foreach (var m in typeof(zenroTro._IGRDisplayViewerEvents).GetMethods())
            yield return new object[] { m.Name, rename.ContainsKey(m.Name) ? rename[m.Name] : m.Name };
    }

    [Theory, MemberData(nameof(Events))]
    public void EachEngineEventRaisesItsViewerEventWithItsArguments(string engineEvent, string viewerEvent)
    {
        var viewer = new AxGRDisplayViewer();
        var engine = new AxGRDisplayViewerEventMulticaster(viewer);
        var calls = new List<object[]>();
        EventInfo ev = typeof(AxGRDisplayViewer).GetEvent(viewerEvent);
        Action<object, object> record = (s, e) => calls.Add(new[] { s, e });
        // An (object, object) method binds to any EventHandlerType whose parameters are reference
        // types, so one recorder serves every event.
        ev.AddEventHandler(viewer, Delegate.CreateDelegate(ev.EventHandlerType, record.Target, record.Method));

        MethodInfo raise = typeof(AxGRDisplayViewerEventMulticaster).GetMethod(engineEvent);
        object[] args = raise.GetParameters().Select((p, i) => Sample(p.ParameterType, i)).ToArray();
        raise.Invoke(engine, args);

        Assert.Single(calls);
        Assert.Same(viewer, calls[0][0]);
        object e0 = calls[0][1];
        // Events without data must pass a plain EventArgs, not a subclass.
        if (args.Length == 0)
            Assert.Equal(typeof(EventArgs), e0.GetType());
        else
        {
            Assert.Equal("_IGRDisplayViewerEvents_" + engineEvent + "Event", e0.GetType().Name);
            // The holder's public fields, in the order reflection returns them, must equal the
            // arguments position by position.
            Assert.Equal(args, e0.GetType().GetFields().Select(f => f.GetValue(e0)).ToArray());
        }
    }

    // Calls every method of a sink helper, first with no delegates, then with recording ones.
    static void CheckSinkHelper(Type helperType, Type events)
    {
        // Passing true also allows a non-public constructor.
        object helper = Activator.CreateInstance(helperType, true);
        var calls = new List<string>();
        foreach (MethodInfo m in events.GetMethods())
        {
            object[] args = m.GetParameters().Select((p, i) => Sample(p.ParameterType, i)).ToArray();
            m.Invoke(helper, args);             // nothing set: nothing happens
            // Relies on the helper naming its fields m_<method>Delegate.
            FieldInfo field = helperType.GetField("m_" + m.Name + "Delegate");
            var ps = field.FieldType.GetMethod("Invoke").GetParameters().Select(p => Expression.Parameter(p.ParameterType)).ToArray();
            Action<object[]> record = a => { Assert.Equal(args, a); calls.Add(m.Name); };
            var body = Expression.Invoke(Expression.Constant(record), Expression.NewArrayInit(typeof(object), ps.Select(p => Expression.Convert(p, typeof(object)))));
            // Compiles a delegate of the field's exact type that boxes its arguments into an
            // object[] and hands them to record, which checks that they arrive unchanged.
            field.SetValue(helper, Expression.Lambda(field.FieldType, body, ps).Compile());
            m.Invoke(helper, args);
        }
        // Each method must have reached its delegate exactly once, in method order.
        Assert.Equal(events.GetMethods().Select(m => m.Name), calls);
    }

    [Fact]
    public void ViewerSinkHelperCallsEachDelegateAndIgnoresUnsetOnes()
    {
        CheckSinkHelper(typeof(zenroTro._IGRDisplayViewerEvents_SinkHelper), typeof(zenroTro._IGRDisplayViewerEvents));
    }

    [Fact]
    public void DesignerSinkHelperCallsEachDelegateAndIgnoresUnsetOnes()
    {
        CheckSinkHelper(typeof(grdesLib._IGRDesignerEvents_SinkHelper), typeof(grdesLib._IGRDesignerEvents));
    }

    // The designer's connection point, kept in memory.
    class Points : IConnectionPointContainer, IConnectionPoint
    {
        public Guid Asked;
        public Dictionary<int, object> Sinks = new Dictionary<int, object>();
        int next = 1;
        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP) { Asked = riid; ppCP = this; }
        public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = next++; Sinks.Add(pdwCookie, pUnkSink); }
        /// <summary>
        /// The assertion makes an unknown or repeated cookie fail the test.
        /// </summary>
        public void Unadvise(int dwCookie) { Assert.True(Sinks.Remove(dwCookie)); }
        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
        public void EnumConnections(out IEnumConnections ppEnum) { throw new NotSupportedException(); }
    }

    [Fact]
    public void DesignerEventProviderAdvisesPerHandlerAndDisposeUnhooksTheRest()
    {
        var points = new Points();
        var provider = new grdesLib._IGRDesignerEvents_EventProvider(points);
        grdesLib._IGRDesignerEvents_Event events = provider;
        int menus = 0, inspectors = 0;
        grdesLib._IGRDesignerEvents_InspectorContextMenuEventHandler inspector = () => inspectors++;
        events.LayoutPanelContextMenu += () => menus++;
        events.InspectorContextMenu += inspector;
        events.ExplorerContextMenu += () => { };

        // The provider must ask for the connection point of the source interface's GUID.
        Assert.Equal(typeof(grdesLib._IGRDesignerEvents).GUID, points.Asked);
        // Every sink gets both calls, but a sink whose delegate is unset ignores a call, so each
        // counter showing 1 means each handler was advised once.
        foreach (grdesLib._IGRDesignerEvents sink in points.Sinks.Values) { sink.LayoutPanelContextMenu(); sink.InspectorContextMenu(); }
        Assert.Equal(1, menus);
        Assert.Equal(1, inspectors);

        events.InspectorContextMenu -= inspector;
        // Removing one handler unadvises only its sink, leaving two of the three.
        Assert.Equal(2, points.Sinks.Count);
        provider.Dispose();
        // Dispose unadvises every sink still connected.
        Assert.Empty(points.Sinks);
    }
}
