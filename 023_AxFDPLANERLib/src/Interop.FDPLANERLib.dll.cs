/*
 * Hosts a COM ActiveX control as a Windows Forms control through AxHost. Calls go one way: once
 * AxHost runs AttachInterfaces, AxFdPlaner holds a typed reference to the control's dispatch
 * interface and passes each method call straight to it. Events go the other way: CreateSink
 * registers an AxFdPlanerEventMulticaster as the COM event sink, and each sink method packs its
 * arguments into an event object and calls the matching internal Raise method, which fires the
 * public .NET event. Only MoveTermin copies a value back, its bOk, so handlers can answer the
 * control.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace AxFDPLANERLib
{
    /// <summary>
    /// The CLSID here and the string passed to the base constructor name the same COM class.
    /// DefaultEvent makes FuelleTermine the event the designer wires when the control is
    /// double-clicked.
    /// </summary>
    [DesignTimeVisible(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{9c9fcde9-d534-11d2-93eb-0000c09a0da0}")]
    [DefaultEvent("FuelleTermine")]
    public class AxFdPlaner : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Stays null until AttachInterfaces casts the created control successfully. Every wrapper
        /// method checks it first, and the Font getter checks it before reading.
        /// </summary>
        private FDPLANERLib._DFdPlaner ocx;
        /// <summary>
        /// Created in CreateSink together with cookie. It is the object COM calls when the control
        /// raises events.
        /// </summary>
        private AxFdPlanerEventMulticaster eventMulticaster;

        /// <summary>
        /// AxHost uses this CLSID to create the COM object later. Until then ocx is null, so
        /// calling any wrapper method straight after construction throws.
        /// </summary>
        public AxFdPlaner()
            : base("9c9fcde9-d534-11d2-93eb-0000c09a0da0")
        {
        }

        #region Properties

        /// <summary>
        /// -512 is the standard COM dispatch ID for the stock Font property. Hidden serialization
        /// keeps the designer from writing this property into generated code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-512)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        [ComAliasName("stdole.StdFont")]
        public override System.Drawing.Font Font
        {
            get
            {
                // Reads from the COM control only when it is attached and AxHost reports its
                // properties valid. Otherwise the managed base value is returned, for example
                // before the control exists.
                if ((ocx != null) && PropsValid())
                {
                    return System.Windows.Forms.AxHost.GetFontFromIFont(ocx.Font);
                }

                return base.Font;
            }
            set
            {
                // The base value is set first, so the managed Font reflects the last assignment
                // even while ocx is null. The font is then converted to an IFont and cast to the
                // StdFont type the COM interface declares.
                base.Font = value;
                if (ocx != null)
                {
                    ocx.Font = (stdole.StdFont)System.Windows.Forms.AxHost.GetIFontFromFont(value);
                }
            }
        }

        #endregion

        #region Events

        /// <summary>
        /// These events fire only through the Raise methods below, which the sink calls. An event
        /// with no subscribers is ignored.
        /// </summary>
        public event _DFdPlanerEvents_FuelleTermineEventHandler FuelleTermine;
        public event _DFdPlanerEvents_FormatTerminEventHandler FormatTermin;
        public event _DFdPlanerEvents_FormatToolTipEventHandler FormatToolTip;
        public event _DFdPlanerEvents_DblClickTerminEventHandler DblClickTermin;
        public event _DFdPlanerEvents_InitInfoEventHandler InitInfo;
        public event _DFdPlanerEvents_FormatTerminInfoEventHandler FormatTerminInfo;
        public event _DFdPlanerEvents_InitBereichEventHandler InitBereich;
        public event _DFdPlanerEvents_MoveTerminEventHandler MoveTermin;
        public event _DFdPlanerEvents_ClickTerminEventHandler ClickTermin;
        public event _DFdPlanerEvents_NewTerminEventHandler NewTermin;
        public event _DFdPlanerEvents_RClickTerminEventHandler RClickTermin;

        #endregion

        #region Methods

        /// <summary>
        /// Every wrapper in this region has the same shape. If ocx is not attached, it throws
        /// InvalidActiveXStateException naming the method. Otherwise it passes its arguments
        /// unchanged to the COM interface and returns that interface's result. No argument is
        /// validated or converted here.
        /// </summary>
        public virtual void SetFormat(string strFormat)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFormat", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetFormat(strFormat);
        }

        public virtual void InsertInfoColumn(int nType, int nPos, string strCaption, int nFormat, float nWidth)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertInfoColumn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertInfoColumn(nType, nPos, strCaption, nFormat, nWidth);
        }

        public virtual int InsertInfoItem(int nType, string strText, int nId)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertInfoItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The returned int comes straight from the control. Its meaning is defined there, not
            // in this wrapper.
            int returnValue = ocx.InsertInfoItem(nType, strText, nId);
            return returnValue;
        }

        public virtual void SetInfoItemText(int nType, int nPos, int nCol, string nText)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetInfoItemText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetInfoItemText(nType, nPos, nCol, nText);
        }

        public virtual void InsertBereich(int nType, string strName, int nId)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertBereich", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertBereich(nType, strName, nId);
        }

        /// <summary>
        /// dVon and dBis go to the control as given. Nothing here checks that dVon precedes dBis or
        /// that nBereich names an inserted area.
        /// </summary>
        public virtual void AddTermin(int nId, System.DateTime dVon, System.DateTime dBis, int nBereich)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddTermin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddTermin(nId, dVon, dBis, nBereich);
        }

        /// <summary>
        /// Declared without override, so this hides Control.Refresh. A call through a Control-typed
        /// reference runs the base method and never reaches the COM control, while a call through
        /// AxFdPlaner throws if ocx is not attached.
        /// </summary>
        public virtual void Refresh()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Refresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Refresh();
        }

        public virtual System.DateTime GetCurrentDate()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCurrentDate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            System.DateTime returnValue = ocx.GetCurrentDate();
            return returnValue;
        }

        public virtual int GetItemPos()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetItemPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returnValue = ocx.GetItemPos();
            return returnValue;
        }

        public virtual int GetItemId()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetItemId", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returnValue = ocx.GetItemId();
            return returnValue;
        }

        public virtual int GetPage()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returnValue = ocx.GetPage();
            return returnValue;
        }

        /// <summary>
        /// nPage is passed on with no range check in this wrapper.
        /// </summary>
        public virtual void SetPage(int nPage)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetPage(nPage);
        }

        public virtual int GetBereich()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetBereich", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returnValue = ocx.GetBereich();
            return returnValue;
        }

        #endregion

        #region EventSink Handling

        /// <summary>
        /// Represents the connection made in CreateSink, and DetachSink disconnects through it. It
        /// is left unassigned if creating the connection throws.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Uses ocx as the event source, so it only works after AttachInterfaces has set it. Any
        /// exception is swallowed. The control then keeps working for method calls but raises no
        /// .NET events.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxFdPlanerEventMulticaster(this);
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(FDPLANERLib._DFdPlanerEvents));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// If CreateSink failed, cookie was never assigned and Disconnect fails. That exception is
        /// swallowed like any other, so detaching never throws.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// GetOcx returns the created COM object, and the cast queries it for _DFdPlaner. If that
        /// fails, the exception is swallowed and ocx stays null. Every wrapper method then throws
        /// InvalidActiveXStateException, and Font falls back to the base value.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                ocx = (FDPLANERLib._DFdPlaner)GetOcx();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Each Raise method checks for subscribers, then invokes them synchronously with the
        /// sender and event object from the multicaster. The COM callback therefore does not return
        /// until every handler has finished.
        /// </summary>
        internal void RaiseOnFuelleTermine(object sender, _DFdPlanerEvents_FuelleTermineEvent e)
        {
            if (FuelleTermine != null)
            {
                FuelleTermine(sender, e);
            }
        }

        internal void RaiseOnFormatTermin(object sender, _DFdPlanerEvents_FormatTerminEvent e)
        {
            if (FormatTermin != null)
            {
                FormatTermin(sender, e);
            }
        }

        internal void RaiseOnFormatToolTip(object sender, _DFdPlanerEvents_FormatToolTipEvent e)
        {
            if (FormatToolTip != null)
            {
                FormatToolTip(sender, e);
            }
        }

        internal void RaiseOnDblClickTermin(object sender, _DFdPlanerEvents_DblClickTerminEvent e)
        {
            if (DblClickTermin != null)
            {
                DblClickTermin(sender, e);
            }
        }

        internal void RaiseOnInitInfo(object sender, _DFdPlanerEvents_InitInfoEvent e)
        {
            if (InitInfo != null)
            {
                InitInfo(sender, e);
            }
        }

        internal void RaiseOnFormatTerminInfo(object sender, _DFdPlanerEvents_FormatTerminInfoEvent e)
        {
            if (FormatTerminInfo != null)
            {
                FormatTerminInfo(sender, e);
            }
        }

        internal void RaiseOnInitBereich(object sender, _DFdPlanerEvents_InitBereichEvent e)
        {
            if (InitBereich != null)
            {
                InitBereich(sender, e);
            }
        }

        /// <summary>
        /// Handlers may change e.bOk. The multicaster reads that field after this call returns and
        /// hands it back to the control.
        /// </summary>
        internal void RaiseOnMoveTermin(object sender, _DFdPlanerEvents_MoveTerminEvent e)
        {
            if (MoveTermin != null)
            {
                MoveTermin(sender, e);
            }
        }

        internal void RaiseOnClickTermin(object sender, _DFdPlanerEvents_ClickTerminEvent e)
        {
            if (ClickTermin != null)
            {
                ClickTermin(sender, e);
            }
        }

        internal void RaiseOnNewTermin(object sender, _DFdPlanerEvents_NewTerminEvent e)
        {
            if (NewTermin != null)
            {
                NewTermin(sender, e);
            }
        }

        internal void RaiseOnRClickTermin(object sender, _DFdPlanerEvents_RClickTerminEvent e)
        {
            if (RClickTermin != null)
            {
                RClickTermin(sender, e);
            }
        }

        #endregion
    }

    #region _DFdPlanerEvents_Event class
    /// <summary>
    /// Each event class is a plain holder with public fields filled by its constructor. They do not
    /// derive from EventArgs. Handlers can change any field, but only the bOk field of the
    /// MoveTermin event is copied back to the control. Changes to all other fields are lost.
    /// </summary>
    public class _DFdPlanerEvents_FuelleTermineEvent
    {
        public int nType;
        public System.DateTime vonDatum;
        public System.DateTime bisDatum;

        public _DFdPlanerEvents_FuelleTermineEvent(int nType, System.DateTime vonDatum, System.DateTime bisDatum)
        {
            this.nType = nType;
            this.vonDatum = vonDatum;
            this.bisDatum = bisDatum;
        }
    }
    #endregion
    /// <summary>
    /// Each delegate receives the AxFdPlaner as sender and the matching field holder.
    /// </summary>
    public delegate void _DFdPlanerEvents_FuelleTermineEventHandler(object sender, _DFdPlanerEvents_FuelleTermineEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_FormatTerminEvent
    {
        public int nType;
        public int nId;

        public _DFdPlanerEvents_FormatTerminEvent(int nType, int nId)
        {
            this.nType = nType;
            this.nId = nId;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_FormatTerminEventHandler(object sender, _DFdPlanerEvents_FormatTerminEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_FormatToolTipEvent
    {
        public int nType;
        public int nId;
        public _DFdPlanerEvents_FormatToolTipEvent(int nType, int nId)
        {
            this.nType = nType;
            this.nId = nId;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_FormatToolTipEventHandler(object sender, _DFdPlanerEvents_FormatToolTipEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_DblClickTerminEvent
    {
        public int nType;
        public int nId;

        public _DFdPlanerEvents_DblClickTerminEvent(int nType, int nId)
        {
            this.nType = nType;
            this.nId = nId;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_DblClickTerminEventHandler(object sender, _DFdPlanerEvents_DblClickTerminEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_InitInfoEvent
    {
        public int nType;
        public _DFdPlanerEvents_InitInfoEvent(int nType)
        {
            this.nType = nType;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_InitInfoEventHandler(object sender, _DFdPlanerEvents_InitInfoEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_FormatTerminInfoEvent
    {
        public int nType;
        public int nId;

        public _DFdPlanerEvents_FormatTerminInfoEvent(int nType, int nId)
        {
            this.nType = nType;
            this.nId = nId;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_FormatTerminInfoEventHandler(object sender, _DFdPlanerEvents_FormatTerminInfoEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_InitBereichEvent
    {
        public int nType;
        public _DFdPlanerEvents_InitBereichEvent(int nType)
        {
            this.nType = nType;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_InitBereichEventHandler(object sender, _DFdPlanerEvents_InitBereichEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_MoveTerminEvent
    {
        public int nType;
        public int nId;
        public System.DateTime dVon;
        public System.DateTime dBis;
        public int nBereich;
        /// <summary>
        /// Carries the control's ref argument in both directions. The int a handler leaves here is
        /// what the control receives, whatever value that is.
        /// </summary>
        public int bOk;

        public _DFdPlanerEvents_MoveTerminEvent(int nType, int nId, System.DateTime dVon, System.DateTime dBis, int nBereich, int bOk)
        {
            this.nType = nType;
            this.nId = nId;
            this.dVon = dVon;
            this.dBis = dBis;
            this.nBereich = nBereich;
            this.bOk = bOk;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_MoveTerminEventHandler(object sender, _DFdPlanerEvents_MoveTerminEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_ClickTerminEvent
    {
        public int nType;
        public int nId;

        public _DFdPlanerEvents_ClickTerminEvent(int nType, int nId)
        {
            this.nType = nType;
            this.nId = nId;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_ClickTerminEventHandler(object sender, _DFdPlanerEvents_ClickTerminEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_NewTerminEvent
    {
        public int nType;
        public System.DateTime dVon;
        public System.DateTime dBis;
        public int nBereich;

        public _DFdPlanerEvents_NewTerminEvent(int nType, System.DateTime dVon, System.DateTime dBis, int nBereich)
        {
            this.nType = nType;
            this.dVon = dVon;
            this.dBis = dBis;
            this.nBereich = nBereich;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_NewTerminEventHandler(object sender, _DFdPlanerEvents_NewTerminEvent e);

    #region _DFdPlanerEvents_Event class
    public class _DFdPlanerEvents_RClickTerminEvent
    {
        public int nType;
        public int nId;

        public _DFdPlanerEvents_RClickTerminEvent(int nType, int nId)
        {
            this.nType = nType;
            this.nId = nId;
        }
    }
    #endregion
    public delegate void _DFdPlanerEvents_RClickTerminEventHandler(object sender, _DFdPlanerEvents_RClickTerminEvent e);

    /// <summary>
    /// ClassInterfaceType.None stops a class interface from being generated, so COM reaches this
    /// object only through the _DFdPlanerEvents interface it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxFdPlanerEventMulticaster : FDPLANERLib._DFdPlanerEvents
    {
        /// <summary>
        /// The control whose events are raised. It is also passed as sender, so handlers see the
        /// AxFdPlaner rather than this sink.
        /// </summary>
        private AxFdPlaner parent;

        /// <summary>
        /// The parent must be non-null before any event arrives, because each sink method calls it
        /// without a check.
        /// </summary>
        public AxFdPlanerEventMulticaster(AxFdPlaner parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// Each sink method follows one pattern: copy the COM arguments into a new event object,
        /// then call the parent's matching Raise method. That call runs all subscribed handlers
        /// before returning to the control.
        /// </summary>
        public virtual void FuelleTermine(int nType, System.DateTime vonDatum, System.DateTime bisDatum)
        {
            _DFdPlanerEvents_FuelleTermineEvent e = new _DFdPlanerEvents_FuelleTermineEvent(nType, vonDatum, bisDatum);
            parent.RaiseOnFuelleTermine(parent, e);
        }

        public virtual void FormatTermin(int nType, int nId)
        {
            _DFdPlanerEvents_FormatTerminEvent e = new _DFdPlanerEvents_FormatTerminEvent(nType, nId);
            parent.RaiseOnFormatTermin(parent, e);
        }

        public virtual void FormatToolTip(int nType, int nId)
        {
            _DFdPlanerEvents_FormatToolTipEvent e = new _DFdPlanerEvents_FormatToolTipEvent(nType, nId);
            parent.RaiseOnFormatToolTip(parent, e);
        }

        public virtual void DblClickTermin(int nType, int nId)
        {
            _DFdPlanerEvents_DblClickTerminEvent e = new _DFdPlanerEvents_DblClickTerminEvent(nType, nId);
            parent.RaiseOnDblClickTermin(parent, e);
        }

        public virtual void InitInfo(int nType)
        {
            _DFdPlanerEvents_InitInfoEvent e = new _DFdPlanerEvents_InitInfoEvent(nType);
            parent.RaiseOnInitInfo(parent, e);
        }

        public virtual void FormatTerminInfo(int nType, int nId)
        {
            _DFdPlanerEvents_FormatTerminInfoEvent e = new _DFdPlanerEvents_FormatTerminInfoEvent(nType, nId);
            parent.RaiseOnFormatTerminInfo(parent, e);
        }

        public virtual void InitBereich(int nType)
        {
            _DFdPlanerEvents_InitBereichEvent e = new _DFdPlanerEvents_InitBereichEvent(nType);
            parent.RaiseOnInitBereich(parent, e);
        }

        /// <summary>
        /// The only sink method that returns data. The incoming bOk is copied into e, handlers run,
        /// and e.bOk is written back to the ref parameter. For example, if the control passes 1 and
        /// a handler sets e.bOk to 0, the control receives 0. With no subscribers, the value goes
        /// back unchanged.
        /// </summary>
        public virtual void MoveTermin(int nType, int nId, System.DateTime dVon, System.DateTime dBis, int nBereich, ref int bOk)
        {
            _DFdPlanerEvents_MoveTerminEvent e = new _DFdPlanerEvents_MoveTerminEvent(nType, nId, dVon, dBis, nBereich, bOk);
            parent.RaiseOnMoveTermin(parent, e);
            // Without this line, handler changes would stay in e and never reach the COM caller.
            bOk = e.bOk;
        }

        public virtual void ClickTermin(int nType, int nId)
        {
            _DFdPlanerEvents_ClickTerminEvent e = new _DFdPlanerEvents_ClickTerminEvent(nType, nId);
            parent.RaiseOnClickTermin(parent, e);
        }

        /// <summary>
        /// Delivers the proposed start, end and area to handlers. Nothing is written back, so
        /// changing those fields in a handler has no effect on the control.
        /// </summary>
        public virtual void NewTermin(int nType, System.DateTime dVon, System.DateTime dBis, int nBereich)
        {
            _DFdPlanerEvents_NewTerminEvent e = new _DFdPlanerEvents_NewTerminEvent(nType, dVon, dBis, nBereich);
            parent.RaiseOnNewTermin(parent, e);
        }

        /// <summary>
        /// Like the other click methods, this only forwards nType and nId. The result does not
        /// depend on which handler, if any, is attached.
        /// </summary>
        public virtual void RClickTermin(int nType, int nId)
        {
            _DFdPlanerEvents_RClickTerminEvent e = new _DFdPlanerEvents_RClickTerminEvent(nType, nId);
            parent.RaiseOnRClickTermin(parent, e);
        }
    }
}
