/*
 * Wraps a COM ActiveX control so it can sit on a Windows Forms form. AxFdAccess derives from
 * AxHost, which creates the control from its class id. Once the control exists, AxHost calls
 * AttachInterfaces, which stores the control's dispatch interface in ocx, and CreateSink, which
 * connects an AxFdAccessEventMulticaster to the control's event connection point. Every public
 * property and method checks ocx and then forwards the call unchanged to the COM interface, so
 * none of them works until the control has been created and attached. DetachSink ends the event
 * connection when AxHost tears the sink down.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
namespace AxFDACCESSLib {
    using FDACCESSLib;

    /// <summary>
    /// The Clsid attribute and the string passed to the base constructor carry the same class id,
    /// which AxHost uses to create the COM object. DesignTimeVisible lets the designer offer the
    /// control.
    /// </summary>
    [DesignTimeVisible(true), AxHost.Clsid("{a9079866-f68b-11d2-83b5-00400525147e}")]
    public class AxFdAccess : AxHost {
        /// <summary>
        /// Typed dispatch interface of the hosted control, set only in AttachInterfaces. It stays
        /// null until then, and the null check in each member turns calls made too early into
        /// InvalidActiveXStateException.
        /// </summary>
        private _DFdAccess ocx;
        /// <summary>
        /// Sink object handed to the connection point in CreateSink; it holds a reference back to
        /// this wrapper.
        /// </summary>
        private AxFdAccessEventMulticaster eventMulticaster;
        /// <summary>
        /// Handle to the event connection made in CreateSink, kept so DetachSink can disconnect the
        /// same connection later.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// The base constructor only records the class id, and AxHost creates the ActiveX object
        /// later, so ocx is still null when this constructor returns.
        /// </summary>
        public AxFdAccess()
            : base("a9079866-f68b-11d2-83b5-00400525147e") {
            // Registers AboutBox as the handler for the About command AxHost offers; that handler
            // forwards to the COM AboutBox.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }
        /// <summary>
        /// DispId ties the property to the dispatch member with that id in the COM interface.
        /// Hidden keeps the designer from writing the value into generated form code, so it has to
        /// be set at run time after the control exists.
        /// </summary>
        [DispId(1), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string DataBaseFileName {
            get {
                // Getter and setter both need the live control, and the exception names the
                // property and says whether a get or a set was attempted.
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DataBaseFileName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DataBaseFileName;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DataBaseFileName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value goes straight to the COM property, with no checking or conversion in
                // this wrapper.
                ocx.DataBaseFileName = value;
            }
        }
        [DispId(2), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string ReportName {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ReportName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ReportName;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ReportName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ReportName = value;
            }
        }
        /// <summary>
        /// Each property below follows the same pattern: a null check of ocx, then a direct get or
        /// set on the COM member of the same name.
        /// </summary>
        [DispId(3), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string UserName {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("UserName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.UserName;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("UserName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.UserName = value;
            }
        }
        /// <summary>
        /// The string passes unchanged to the COM property of the same name and, being Hidden, is
        /// not written into designer code.
        /// </summary>
        [DispId(4), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Passwort {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Passwort", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Passwort;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Passwort", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Passwort = value;
            }
        }
        [DispId(5), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string SystemFileName {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SystemFileName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.SystemFileName;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SystemFileName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.SystemFileName = value;
            }
        }
        /// <summary>
        /// ShowReport is typed int, not bool, so whatever integer is assigned reaches the control
        /// unchanged.
        /// </summary>
        [DispId(6), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ShowReport {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowReport", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ShowReport;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowReport", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShowReport = value;
            }
        }
        [DispId(7), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Params {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Params", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Params;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Params", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Params = value;
            }
        }
        /// <summary>
        /// The dispatch ids are not in declaration order: Zoom is 9, and OCXPath, declared last, is
        /// 8. The ids, not the order, pick the COM member.
        /// </summary>
        [DispId(9), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int Zoom {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Zoom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Zoom;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Zoom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Zoom = value;
            }
        }
        [DispId(10), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AllowContextMenu {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AllowContextMenu", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AllowContextMenu;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AllowContextMenu", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AllowContextMenu = value;
            }
        }
        [DispId(11), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowNavigationButtons {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowNavigationButtons", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ShowNavigationButtons;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowNavigationButtons", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShowNavigationButtons = value;
            }
        }
        /// <summary>
        /// OCXPath is typed int despite its name, so values cross to the control as integers.
        /// </summary>
        [DispId(8), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int OCXPath {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("OCXPath", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OCXPath;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("OCXPath", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OCXPath = value;
            }
        }
        /// <summary>
        /// Declared without override, so it hides Control.Refresh. A call made through a Control or
        /// AxHost reference runs the Windows Forms repaint, not this COM forward.
        /// </summary>
        public virtual void Refresh() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Refresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Refresh();

        }
        /// <summary>
        /// The Get/Set pairs below are COM methods rather than properties. Each getter returns the
        /// integer the control reports, and each setter passes its argument through with no range
        /// check here.
        /// </summary>
        public virtual int GetPageCount() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetPageCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = ocx.GetPageCount();
            return retVal;
        }
        public virtual void SetPageCount(int nNewValue) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SetPageCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetPageCount(nNewValue);

        }
        public virtual int GetCurrentPage() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetCurrentPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = ocx.GetCurrentPage();
            return retVal;
        }
        /// <summary>
        /// The page number is forwarded as given; this wrapper does not compare it with
        /// GetPageCount.
        /// </summary>
        public virtual void SetCurrentPage(int nNewValue) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SetCurrentPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetCurrentPage(nNewValue);

        }
        public virtual int GetReadyState() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetReadyState", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = ocx.GetReadyState();
            return retVal;
        }
        public virtual void SetReadyState(int nNewValue) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SetReadyState", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetReadyState(nNewValue);
        }
        public virtual int GetError() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetError", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = ocx.GetError();
            return retVal;
        }
        public virtual void SetError(int nNewValue) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SetError", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetError(nNewValue);
        }
        /// <summary>
        /// The four navigation calls take no arguments and return nothing, so a caller that needs
        /// the resulting page reads it back with GetCurrentPage.
        /// </summary>
        public virtual void FirstPage() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("FirstPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.FirstPage();
        }
        public virtual void PreviousPage() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("PreviousPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.PreviousPage();
        }
        public virtual void NextPage() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("NextPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.NextPage();

        }
        public virtual void LastPage() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LastPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LastPage();
        }
        /// <summary>
        /// Returns the string exactly as the control provides it; no splitting or parsing happens
        /// here.
        /// </summary>
        public virtual string GetReportList() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetReportList", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = ocx.GetReportList();
            return retVal;
        }
        /// <summary>
        /// fShowDialog is an int passed straight through, not converted from a bool.
        /// </summary>
        public virtual void PrintSnapshot(int fShowDialog) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("PrintSnapshot", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.PrintSnapshot(fShowDialog);
        }
        /// <summary>
        /// The three strings are forwarded in the given order to the COM method of the same name.
        /// </summary>
        public virtual void PrintSnapshotDirect(string bstrDriverName, string bstrPrinterName, string bstrPortName) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("PrintSnapshotDirect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.PrintSnapshotDirect(bstrDriverName, bstrPrinterName, bstrPortName);
        }
        public virtual string GetSnapshotFileName() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetSnapshotFileName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = ocx.GetSnapshotFileName();
            return retVal;
        }
        public virtual void ReloadSnapshotFile() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("ReloadSnapshotFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ReloadSnapshotFile();
        }
        /// <summary>
        /// Forwards the string as given; this wrapper has no matching getter for it.
        /// </summary>
        public virtual void SetDSN(string strDSN) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SetDSN", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetDSN(strDSN);
        }
        public virtual void Export() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Export", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Export();
        }
        /// <summary>
        /// This is also the target of the delegate registered in the constructor, so using the
        /// About command before the control exists throws InvalidActiveXStateException.
        /// </summary>
        public virtual void AboutBox() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();

        }
        /// <summary>
        /// AxHost calls this to hook up events. The multicaster is created first because the
        /// connection point needs a sink object to call into.
        /// </summary>
        protected override void CreateSink() {
            // Any failure is swallowed. The control still works, but no events reach the
            // multicaster and cookie may stay null.
            try {
                eventMulticaster = new AxFdAccessEventMulticaster(this);
                // Connects eventMulticaster to the control's connection point for
                // _DFdAccessEvents. It passes ocx, so it relies on AttachInterfaces having set it
                // first.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(_DFdAccessEvents));
            }
            catch (Exception) {
            }

        }
        /// <summary>
        /// Called when AxHost removes the event hookup; Disconnect ends the connection made in
        /// CreateSink.
        /// </summary>
        protected override void DetachSink() {
            // If CreateSink failed and cookie is null, the resulting NullReferenceException is
            // caught here, so teardown carries on.
            try {
                cookie.Disconnect();
            }
            catch (Exception) {
            }
        }

        /// <summary>
        /// AxHost calls this after creating the object. GetOcx returns that object, and the cast
        /// gives the typed interface that every member uses.
        /// </summary>
        protected override void AttachInterfaces() {
            // If the cast fails, the exception is swallowed and ocx stays null, so every property
            // and method afterwards throws InvalidActiveXStateException rather than a cast error.
            try {
                ocx = ((_DFdAccess)(GetOcx()));

            }
            catch (Exception) {
            }
        }
    }
      /// <summary>
      /// ClassInterfaceType.None means COM sees only the implemented _DFdAccessEvents interface,
      /// with no generated class interface.
      /// </summary>
      [ClassInterface(ClassInterfaceType.None)]
    public class AxFdAccessEventMulticaster : _DFdAccessEvents {
        /// <summary>
        /// Reference back to the wrapper that created this sink, set once in the constructor.
        /// </summary>
        private AxFdAccess parent;

        public AxFdAccessEventMulticaster(AxFdAccess parent) {
            this.parent = parent;
        }
    }
}
