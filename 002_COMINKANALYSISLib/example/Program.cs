// Subscribes to the analyzer's events the way the runtime does for a COM client: the provider
// named by each event interface's ComEventInterface advises sinks on the server's connection
// points (here the stand-in's), and the callbacks the server makes reach the handlers.
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using COMINKANALYSISLib;
using InkAnalysisServer;

static class Program
{
    static T CreateProvider<T>(object container)
    {
        Type provider = typeof(T).GetCustomAttribute<ComEventInterfaceAttribute>().EventProvider;
        return (T)Activator.CreateInstance(provider, container);
    }

    static unsafe void Main()
    {
        var server = new ConnectionPointContainer(typeof(_IAnalysisProxyEvents), typeof(_IAnalysisEvents));
        var proxyEvents = CreateProvider<_IAnalysisProxyEvents_Event>(server);
        var analysisEvents = CreateProvider<_IAnalysisEvents_Event>(server);

        _IAnalysisProxyEvents_NewStrokesLoadedEventHandler loaded = (InkAnalyzer analyzer, uint count, ref int ids, IContextNode node) =>
        {
            fixed (int* first = &ids)
                for (int i = 0; i < count; i++)
                    Console.WriteLine("NewStrokesLoaded: stroke " + first[i]);
        };
        _IAnalysisEvents_ActivityEventHandler activity = () => Console.WriteLine("Activity");
        proxyEvents.NewStrokesLoaded += loaded;
        analysisEvents.Activity += activity;
        Console.WriteLine("advised: " + server[typeof(_IAnalysisProxyEvents)].Sinks.Count + " proxy sink, " + server[typeof(_IAnalysisEvents)].Sinks.Count + " analysis sink");

        int[] strokes = { 7, 8, 9 };
        server[typeof(_IAnalysisProxyEvents)].Raise<_IAnalysisProxyEvents>(sink => sink.NewStrokesLoaded(null, (uint)strokes.Length, ref strokes[0], null));
        server[typeof(_IAnalysisEvents)].Raise<_IAnalysisEvents>(sink => sink.Activity());

        foreach (Action remove in new Action[] { () => proxyEvents.NewStrokesLoaded -= loaded, () => analysisEvents.Activity -= activity })
        {
            try
            {
                remove();
            }
            catch (ArgumentException)
            {
                // The last removal releases the connection point, which only a COM object allows.
                Console.WriteLine("last sink unadvised; releasing the connection point is COM's");
            }
        }
        Console.WriteLine("advised: " + server[typeof(_IAnalysisProxyEvents)].Sinks.Count + " proxy sink, " + server[typeof(_IAnalysisEvents)].Sinks.Count + " analysis sink");
    }
}
