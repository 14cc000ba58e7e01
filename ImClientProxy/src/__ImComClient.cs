using System.Runtime.InteropServices;

namespace ImClientProxy
{
    /// <summary>
    /// The IM client's source interface, the one whose connection point the event provider
    /// finds by this IID.
    /// </summary>
    [ComImport, Guid("26C6F70D-328D-4CB3-B0B4-3C3D1417FC58")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface __ImComClient
    {
        [DispId(1), PreserveSig]
        void DocumentErrorEvent();

        [DispId(2), PreserveSig]
        void StatisticsEvent();
    }

    public delegate void __ImComClient_DocumentErrorEventEventHandler();

    public delegate void __ImComClient_StatisticsEventEventHandler();
}
