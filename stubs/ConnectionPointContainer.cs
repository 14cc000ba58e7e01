// Stand-in for the connection point that a COM server's events go out on (the servers are not on
// this machine): it advises and unadvises sinks, keeps them for the server to call, and hands out
// the connection point as a real COM wrapper, as COM would, so that an event provider can release it.
namespace Stubs {
    using System;
    using System.Collections.Generic;
    using System.Runtime.InteropServices;

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ConnectionPointContainer : UCOMIConnectionPointContainer, UCOMIConnectionPoint {
        public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
        public int FindConnectionPointCalls;
        private readonly Guid source;
        private int nextCookie;

        public ConnectionPointContainer(Guid source) { this.source = source; }

        // A copy, so that a sink may unadvise while it is called.
        protected IEnumerable<T> SinksOf<T>() { return new List<object>(Sinks.Values).ConvertAll(sink => (T)sink); }

        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP) {
            if (riid != source)
                throw new COMException("No such connection point", unchecked((int)0x80040200));
            FindConnectionPointCalls++;
            ppCP = (UCOMIConnectionPoint)Marshal.GetTypedObjectForIUnknown(Marshal.GetIUnknownForObject(this), Type.GetType("System.__ComObject"));
        }
        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
        public void GetConnectionInterface(out Guid pIID) { pIID = source; }
        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) { ppCPC = this; }
        public void Advise(object pUnkSink, out int pdwCookie) { Sinks.Add(pdwCookie = ++nextCookie, pUnkSink); }
        public void Unadvise(int dwCookie) { Sinks.Remove(dwCookie); }
        public void EnumConnections(out UCOMIEnumConnections ppEnum) { throw new NotImplementedException(); }
    }
}
