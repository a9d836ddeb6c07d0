// Stand-in for the COM interop namespace FDPLANERLib (Interop.FDPLANERLib.dll, the FdPlaner OCX's type library).
// The real interface ids (IIDs) and method dispatch ids are not in the repo, so these interfaces carry none and
// bind to no OCX; they declare only the members that 023's AxFdPlaner calls. On Windows use the tlbimp-generated assembly.
using System;
using System.Runtime.InteropServices;

namespace FDPLANERLib
{
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DFdPlaner
    {
        [DispId(-512)] stdole.StdFont Font { get; set; }
        void SetFormat(string strFormat);
        void InsertInfoColumn(int nType, int nPos, string strCaption, int nFormat, float nWidth);
        int InsertInfoItem(int nType, string strText, int nId);
        void SetInfoItemText(int nType, int nPos, int nCol, string nText);
        void InsertBereich(int nType, string strName, int nId);
        void AddTermin(int nId, DateTime dVon, DateTime dBis, int nBereich);
        void Refresh();
        DateTime GetCurrentDate();
        int GetItemPos();
        int GetItemId();
        int GetPage();
        void SetPage(int nPage);
        int GetBereich();
    }

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DFdPlanerEvents
    {
        void FuelleTermine(int nType, DateTime vonDatum, DateTime bisDatum);
        void FormatTermin(int nType, int nId);
        void FormatToolTip(int nType, int nId);
        void DblClickTermin(int nType, int nId);
        void InitInfo(int nType);
        void FormatTerminInfo(int nType, int nId);
        void InitBereich(int nType);
        void MoveTermin(int nType, int nId, DateTime dVon, DateTime dBis, int nBereich, ref int bOk);
        void ClickTermin(int nType, int nId);
        void NewTermin(int nType, DateTime dVon, DateTime dBis, int nBereich);
        void RClickTermin(int nType, int nId);
    }
}
