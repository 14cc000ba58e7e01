// Stand-in for the IM client's COM object, which is not on this machine: a connection point
// container for the client's __ImComClient events (ConnectionPointContainer.cs), which raises
// either event to every advised sink.
namespace ImClientHost {
    using System.Runtime.InteropServices;
    using ImClientProxy;

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ImClient : Stubs.ConnectionPointContainer {
        public ImClient() : base(typeof(__ImComClient).GUID) { }

        public void RaiseDocumentError() {
            foreach (__ImComClient sink in SinksOf<__ImComClient>())
                sink.DocumentErrorEvent();
        }

        public void RaiseStatistics() {
            foreach (__ImComClient sink in SinksOf<__ImComClient>())
                sink.StatisticsEvent();
        }
    }
}
