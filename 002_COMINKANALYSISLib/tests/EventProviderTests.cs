using System;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using COMINKANALYSISLib;
using InkAnalysisServer;
using Xunit;

// Subscribes as the runtime does for a COM client: through the provider that each event
// interface's ComEventInterface names, on the stand-in server's connection points.
public class EventProviderTests
{
    readonly ConnectionPointContainer server = new ConnectionPointContainer(typeof(_IAnalysisProxyEvents), typeof(_IAnalysisEvents));

    T Provider<T>() => (T)Activator.CreateInstance(typeof(T).GetCustomAttribute<ComEventInterfaceAttribute>().EventProvider, server);

    ConnectionPointContainer.ConnectionPoint Proxy => server[typeof(_IAnalysisProxyEvents)];
    ConnectionPointContainer.ConnectionPoint Analysis => server[typeof(_IAnalysisEvents)];

    [Fact]
    public unsafe void AddedHandlerAdvisesOneSinkThatReceivesTheCallbacks()
    {
        var events = Provider<_IAnalysisProxyEvents_Event>();
        int[] received = null;
        events.StrokesReparented += (InkAnalyzer a, uint count, ref int ids, IContextNode from, IContextNode to) =>
        {
            received = new int[count];
            fixed (int* first = &ids)
                for (int i = 0; i < count; i++) received[i] = first[i];
        };

        var cookie = Assert.Single(Proxy.Sinks.Keys);
        Assert.Equal(cookie, ((_IAnalysisProxyEvents_SinkHelper)Proxy.Sinks[cookie]).m_dwCookie);
        int[] strokes = { 4, 5, 6 };
        Proxy.Raise<_IAnalysisProxyEvents>(s => s.StrokesReparented(null, 3, ref strokes[0], null, null));
        Assert.Equal(strokes, received);
    }

    [Fact]
    public void RemovingUnadvisesExactlyItsCookieAndTheLastReleaseIsCOMs()
    {
        var events = Provider<_IAnalysisProxyEvents_Event>();
        _IAnalysisProxyEvents_ContextNodeCreatedEventHandler first = (a, n) => { }, second = (a, n) => { };
        events.ContextNodeCreated += first;
        events.ContextNodeCreated += second;
        int firstCookie = Proxy.Sinks.Keys.Min();

        events.ContextNodeCreated -= (a, n) => { };
        Assert.Equal(2, Proxy.Sinks.Count);
        events.ContextNodeCreated -= first;
        Assert.Equal(Proxy.Sinks.Keys.Max(), Assert.Single(Proxy.Sinks.Keys));
        Assert.NotEqual(firstCookie, Proxy.Sinks.Keys.Single());
        Assert.Throws<ArgumentException>(() => events.ContextNodeCreated -= second);
        Assert.Empty(Proxy.Sinks);
    }

    [Fact]
    public unsafe void AnalysisEventsGoThroughTheirOwnProvider()
    {
        var events = Provider<_IAnalysisEvents_Event>();
        int sum = 0;
        _IAnalysisEvents_UpdateStrokesCacheEventHandler handler = (uint count, ref int ids) =>
        {
            fixed (int* first = &ids)
                for (int i = 0; i < count; i++) sum += first[i];
        };
        events.UpdateStrokesCache += handler;
        Assert.Empty(Proxy.Sinks);
        int[] strokes = { 1, 2, 40 };
        Analysis.Raise<_IAnalysisEvents>(s => s.UpdateStrokesCache(3, ref strokes[0]));
        Assert.Equal(43, sum);
        Assert.Throws<ArgumentException>(() => events.UpdateStrokesCache -= handler);
        Assert.Empty(Analysis.Sinks);
    }

    [Fact]
    public void DisposeUnadvisesEverySink()
    {
        var proxy = Provider<_IAnalysisProxyEvents_Event>();
        var analysis = Provider<_IAnalysisEvents_Event>();
        proxy.InkAnalyzerStateChanging += a => { };
        proxy.ContextNodeDeleting += (a, n) => { };
        analysis.Activity += () => { };
        analysis.ReadyToReconcile += () => { };

        ((IDisposable)proxy).Dispose();
        ((IDisposable)analysis).Dispose();
        Assert.Empty(Proxy.Sinks);
        Assert.Empty(Analysis.Sinks);
    }
}

// COM calls the analyzer and the region by vtable slot: each coclass declares its interface's
// methods in the interface's order.
public class VtableOrderTests
{
    static string[] Methods(Type t) => t.GetMethods(BindingFlags.Public | BindingFlags.Instance | BindingFlags.DeclaredOnly).Where(m => !m.IsSpecialName).Select(m => m.ToString()).ToArray();

    [Theory]
    [InlineData(typeof(InkAnalyzerClass), typeof(IInkAnalyzer))]
    [InlineData(typeof(AnalysisRegionClass), typeof(IAnalysisRegion))]
    public void ClassesDeclareTheirInterfacesMethodsInOrder(Type coclass, Type vtable)
    {
        Assert.True(vtable.IsAssignableFrom(coclass));
        Assert.Equal(Methods(vtable), Methods(coclass));
    }
}

public class AnalysisModesTests
{
    [Fact]
    public void DefaultTurnsOnTheThreeNamedModes() =>
        Assert.Equal(AnalysisModes.AnalysisModes_AutomaticReconciliation | AnalysisModes.AnalysisModes_StrokeCacheAutoCleanup | AnalysisModes.AnalysisModes_Personalization, AnalysisModes.AnalysisModes_Default);
}
