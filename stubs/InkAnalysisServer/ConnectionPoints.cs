// Stand-in for the ink analysis server's connection points: there is no COM server here. The
// container gives one connection point per source interface, found by the interface's Guid; a
// connection point keeps the sinks advised on it by cookie and raises callbacks on them.
namespace InkAnalysisServer
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    public class ConnectionPointContainer : IConnectionPointContainer
    {
        const int CONNECT_E_NOCONNECTION = unchecked((int)0x80040200);
        readonly Dictionary<Guid, ConnectionPoint> points = new Dictionary<Guid, ConnectionPoint>();

        public ConnectionPointContainer(params Type[] sourceInterfaces)
        {
            foreach (Type t in sourceInterfaces)
                points[t.GUID] = new ConnectionPoint(this, t);
        }

        public ConnectionPoint this[Type sourceInterface] => points[sourceInterface.GUID];

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            if (!points.TryGetValue(riid, out ConnectionPoint cp))
                throw new COMException("No connection point for " + riid, CONNECT_E_NOCONNECTION);
            ppCP = cp;
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) => throw new NotImplementedException();

        public class ConnectionPoint : IConnectionPoint
        {
            const int CONNECT_E_CANNOTCONNECT = unchecked((int)0x80040202);
            readonly ConnectionPointContainer container;
            readonly Type sourceInterface;
            int lastCookie;

            /// <summary>The advised sinks by cookie.</summary>
            public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();

            internal ConnectionPoint(ConnectionPointContainer container, Type sourceInterface)
            {
                this.container = container;
                this.sourceInterface = sourceInterface;
            }

            public void Advise(object pUnkSink, out int pdwCookie)
            {
                if (!sourceInterface.IsInstanceOfType(pUnkSink))
                    throw new COMException("The sink does not implement " + sourceInterface.Name, CONNECT_E_CANNOTCONNECT);
                pdwCookie = ++lastCookie;
                Sinks.Add(pdwCookie, pUnkSink);
            }

            public void Unadvise(int dwCookie)
            {
                if (!Sinks.Remove(dwCookie))
                    throw new COMException("No sink is advised under cookie " + dwCookie, CONNECT_E_NOCONNECTION);
            }

            /// <summary>Makes a callback on every advised sink, as the server does.</summary>
            public void Raise<TSource>(Action<TSource> callback)
            {
                foreach (TSource sink in Sinks.Values.ToList())
                    callback(sink);
            }

            public void GetConnectionInterface(out Guid pIID) => pIID = sourceInterface.GUID;

            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) => ppCPC = container;

            public void EnumConnections(out IEnumConnections ppEnum) => throw new NotImplementedException();
        }
    }
}
