// Stand-in for the COM interop namespace FDACCESSLib (Interop.FDACCESSLib.dll, the FdAccess OCX's type library).
// The real interface ids (IIDs) are not in the repo, so these interfaces carry none and bind to no OCX;
// they declare only the members that 022's AxFdAccess calls. On Windows use the tlbimp-generated assembly.
using System.Runtime.InteropServices;

namespace FDACCESSLib
{
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DFdAccess
    {
        [DispId(1)] string DataBaseFileName { get; set; }
        [DispId(2)] string ReportName { get; set; }
        [DispId(3)] string UserName { get; set; }
        [DispId(4)] string Passwort { get; set; }
        [DispId(5)] string SystemFileName { get; set; }
        [DispId(6)] int ShowReport { get; set; }
        [DispId(7)] string Params { get; set; }
        [DispId(8)] int OCXPath { get; set; }
        [DispId(9)] int Zoom { get; set; }
        [DispId(10)] bool AllowContextMenu { get; set; }
        [DispId(11)] bool ShowNavigationButtons { get; set; }
        void Refresh();
        int GetPageCount();
        void SetPageCount(int nNewValue);
        int GetCurrentPage();
        void SetCurrentPage(int nNewValue);
        int GetReadyState();
        void SetReadyState(int nNewValue);
        int GetError();
        void SetError(int nNewValue);
        void FirstPage();
        void PreviousPage();
        void NextPage();
        void LastPage();
        string GetReportList();
        void PrintSnapshot(int fShowDialog);
        void PrintSnapshotDirect(string bstrDriverName, string bstrPrinterName, string bstrPortName);
        string GetSnapshotFileName();
        void ReloadSnapshotFile();
        void SetDSN(string strDSN);
        void Export();
        void AboutBox();
    }

    /// <summary>The control's event interface; the wrapper's multicaster implements no event of it.</summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DFdAccessEvents
    {
    }
}
