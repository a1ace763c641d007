/*
 * Hosts two ActiveX controls in Windows Forms and turns the grid's COM event calls into .NET
 * events. The grid control calls methods on AxvsFlexArrayEventMulticaster. Each method packs the
 * arguments into an event object, calls the matching internal RaiseOn method on its AxvsFlexArray,
 * and copies any by-reference fields back to the control after the handlers return. AxvsFlexString
 * exposes the string control's properties by forwarding them to its ocx interface, and throws
 * InvalidActiveXStateException while ocx is null. In both wrappers, AttachInterfaces must set ocx
 * before CreateSink can advise the connection point with it. DetachSink later disconnects through
 * the saved cookie.
 */
namespace AxvsFlexLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    #region ActiveX Event Args
    
    /// <summary>
    /// Arguments of the grid's Compare event. The fields are public and mutable so a handler can
    /// set cmp, and the multicaster copies row1, row2 and cmp back to the control.
    /// </summary>
    public class _DvsFlexArrayEvents_CompareEvent
    {
        public short row1;
        public short row2;
        /// <summary>
        /// cmp starts with whatever value the control passed in, which is 0 in the example program.
        /// It keeps that value if no handler writes it, so with no Compare handler attached the
        /// control gets its own value back.
        /// </summary>
        public short cmp;

        /// <summary>
        /// Copies the three values as given, with no range check, so any short reaches the handlers
        /// unchanged, including negative values.
        /// </summary>
        public _DvsFlexArrayEvents_CompareEvent (short row1 , short row2 , short cmp ) 
        {
            this.row1 = row1;
            this.row2 = row2;
            this.cmp = cmp;
        }
    }
    /// <summary>
    /// Key arguments as the control sends them, using 16-bit values. A handler may overwrite
    /// keyCode to change the key.
    /// </summary>
    public class _DvsFlexArrayEvents_KeyDownEvent
    {
        /// <summary>
        /// Only keyCode travels back to the control. shift is filled in for handlers to read, and
        /// the multicaster ignores any value a handler writes to it.
        /// </summary>
        public short keyCode;
        public short shift;

        public _DvsFlexArrayEvents_KeyDownEvent (short keyCode , short shift ) 
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    /// <summary>
    /// A handler may overwrite keyAscii, and the new value is returned to the control.
    /// </summary>
    public class _DvsFlexArrayEvents_KeyPressEvent
    {
        public short keyAscii;

        public _DvsFlexArrayEvents_KeyPressEvent (short keyAscii ) 
        {
            this.keyAscii = keyAscii;
        }
    }
    /// <summary>
    /// Same layout and write-back rule as the KeyDown arguments: KeyUp copies keyCode back to the
    /// control and drops shift.
    /// </summary>
    public class _DvsFlexArrayEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public _DvsFlexArrayEvents_KeyUpEvent (short keyCode , short shift ) 
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    /// <summary>
    /// Mouse event data. x and y are ints, but button and shift are shorts, matching the control's
    /// signature.
    /// </summary>
    public class _DvsFlexArrayEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DvsFlexArrayEvents_MouseDownEvent (short button , short shift , int x , int y ) 
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    /// <summary>
    /// Shares the MouseDown layout. The control never sees changes to these fields, but handlers on
    /// the same event share one object, so a later handler sees values an earlier one wrote.
    /// </summary>
    public class _DvsFlexArrayEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DvsFlexArrayEvents_MouseMoveEvent (short button , short shift , int x , int y ) 
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    /// <summary>
    /// Same layout as MouseDown and MouseMove. The multicaster builds a fresh instance for each
    /// call and reads nothing back from it.
    /// </summary>
    public class _DvsFlexArrayEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DvsFlexArrayEvents_MouseUpEvent (short button , short shift , int x , int y ) 
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    /// <summary>
    /// Built only from by-value row and col. Each event gets a new object, and nothing a handler
    /// writes into it reaches the control.
    /// </summary>
    public class _DvsFlexArrayEvents_UserResizedEvent
    {
        public short row;
        public short col;

        public _DvsFlexArrayEvents_UserResizedEvent (short row , short col ) 
        {
            this.row = row;
            this.col = col;
        }
    }
    /// <summary>
    /// Unlike the BeforeEdit and Validate arguments, this has no cancel field, and the multicaster
    /// copies nothing back from it.
    /// </summary>
    public class _DvsFlexArrayEvents_AfterEditEvent
    {
        public short row;
        public short col;

        public _DvsFlexArrayEvents_AfterEditEvent (short row , short col ) 
        {
            this.row = row;
            this.col = col;
        }
    }
    /// <summary>
    /// cancel starts with the value the control sent. Setting it true is returned to the control.
    /// </summary>
    public class _DvsFlexArrayEvents_BeforeEditEvent
    {
        public short row;
        public short col;
        public bool cancel;

        public _DvsFlexArrayEvents_BeforeEditEvent (short row , short col , bool cancel ) 
        {
            this.row = row;
            this.col = col;
            this.cancel = cancel;
        }
    }
    /// <summary>
    /// Combines the cell position with the typed character. Of the three fields, only keyAscii is
    /// written back by the multicaster.
    /// </summary>
    public class _DvsFlexArrayEvents_KeyPressEditEvent
    {
        public short row;
        public short col;
        public short keyAscii;

        public _DvsFlexArrayEvents_KeyPressEditEvent (short row , short col , short keyAscii ) 
        {
            this.row = row;
            this.col = col;
            this.keyAscii = keyAscii;
        }
    }
    /// <summary>
    /// cancel starts with the value the control sent and is returned to it after the handlers run.
    /// </summary>
    public class _DvsFlexArrayEvents_ValidateEvent
    {
        public short row;
        public short col;
        public bool cancel;

        public _DvsFlexArrayEvents_ValidateEvent (short row , short col , bool cancel ) 
        {
            this.row = row;
            this.col = col;
            this.cancel = cancel;
        }
    }
    /// <summary>
    /// The only field is cancel, which handlers can set to ask the control to skip the refresh.
    /// </summary>
    public class _DvsFlexArrayEvents_BeforeDataRefreshEvent
    {
        public bool cancel;

        public _DvsFlexArrayEvents_BeforeDataRefreshEvent (bool cancel ) 
        {
            this.cancel = cancel;
        }
    }
    #endregion
    
    #region Delegates
    
    /// <summary>
    /// One delegate per event-argument type. The sender is always the AxvsFlexArray, never the
    /// multicaster.
    /// </summary>
    public delegate void _DvsFlexArrayEvents_AfterEditEventHandler(object sender, _DvsFlexArrayEvents_AfterEditEvent e);
    /// <summary>
    /// Like the other delegates here, this one returns void, so a handler can answer the control
    /// only through the fields of e.
    /// </summary>
    public delegate void _DvsFlexArrayEvents_BeforeDataRefreshEventHandler(object sender, _DvsFlexArrayEvents_BeforeDataRefreshEvent e);
    public delegate void _DvsFlexArrayEvents_BeforeEditEventHandler(object sender, _DvsFlexArrayEvents_BeforeEditEvent e);
    /// <summary>
    /// Handlers attached to the same event run in subscription order on one shared e. For Compare,
    /// the last handler to assign cmp decides the result.
    /// </summary>
    public delegate void _DvsFlexArrayEvents_CompareEventHandler(object sender, _DvsFlexArrayEvents_CompareEvent e);
    public delegate void _DvsFlexArrayEvents_KeyDownEventHandler(object sender, _DvsFlexArrayEvents_KeyDownEvent e);
    public delegate void _DvsFlexArrayEvents_KeyPressEditEventHandler(object sender, _DvsFlexArrayEvents_KeyPressEditEvent e);
    public delegate void _DvsFlexArrayEvents_KeyPressEventHandler(object sender, _DvsFlexArrayEvents_KeyPressEvent e);
    public delegate void _DvsFlexArrayEvents_KeyUpEventHandler(object sender, _DvsFlexArrayEvents_KeyUpEvent e);
    public delegate void _DvsFlexArrayEvents_MouseDownEventHandler(object sender, _DvsFlexArrayEvents_MouseDownEvent e);
    public delegate void _DvsFlexArrayEvents_MouseMoveEventHandler(object sender, _DvsFlexArrayEvents_MouseMoveEvent e);
    public delegate void _DvsFlexArrayEvents_MouseUpEventHandler(object sender, _DvsFlexArrayEvents_MouseUpEvent e);
    public delegate void _DvsFlexArrayEvents_UserResizedEventHandler(object sender, _DvsFlexArrayEvents_UserResizedEvent e);
    public delegate void _DvsFlexArrayEvents_ValidateEventHandler(object sender, _DvsFlexArrayEvents_ValidateEvent e);
    #endregion
    
    /// <summary>
    /// Carries the same class id as the string passed to the base constructor, which AxHost uses to
    /// create the control.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{cb5103a4-c04e-11cf-91f7-c2863c385e30}")]
    [DesignTimeVisible(true)]
    public  class AxvsFlexArray : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Null until AttachInterfaces succeeds; CreateSink joins the multicaster to it.
        /// </summary>
        private vsFlexLib._DvsFlexArray ocx;
        
        /// <summary>
        /// Created in CreateSink and held here for the wrapper's lifetime, so the sink object stays
        /// referenced from .NET while the control can call into it.
        /// </summary>
        private AxvsFlexArrayEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Null until CreateSink succeeds. DetachSink calls Disconnect on it.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Unlike AxvsFlexString, this registers no about box delegate. The class wraps only the
        /// control's events and declares no properties of the control.
        /// </summary>
        public AxvsFlexArray() : 
                base("cb5103a4-c04e-11cf-91f7-c2863c385e30")
        {
        }
        
        /// <summary>
        /// The grid's events. Handlers get this control as sender; the argument objects of the
        /// by-reference events carry what the handlers write back to the control.
        /// </summary>
        public event System.EventHandler SelChange;
        /// <summary>
        /// The argument-less COM events are surfaced as plain EventHandler events, and their
        /// EventArgs carry no data.
        /// </summary>
        public event System.EventHandler RowColChange;
        public event System.EventHandler EnterCell;
        public event System.EventHandler LeaveCell;
        public event System.EventHandler Scroll;
        public event _DvsFlexArrayEvents_CompareEventHandler Compare;
        /// <summary>
        /// ClickEvent, KeyDownEvent, KeyPressEvent, KeyUpEvent and the three mouse events carry the
        /// Event suffix because Control already declares Click, KeyDown, KeyPress, KeyUp,
        /// MouseDown, MouseMove and MouseUp. The plain names would hide those inherited events.
        /// </summary>
        public event System.EventHandler ClickEvent;
        public event System.EventHandler DblClick;
        public event _DvsFlexArrayEvents_KeyDownEventHandler KeyDownEvent;
        public event _DvsFlexArrayEvents_KeyPressEventHandler KeyPressEvent;
        public event _DvsFlexArrayEvents_KeyUpEventHandler KeyUpEvent;
        public event _DvsFlexArrayEvents_MouseDownEventHandler MouseDownEvent;
        public event _DvsFlexArrayEvents_MouseMoveEventHandler MouseMoveEvent;
        public event _DvsFlexArrayEvents_MouseUpEventHandler MouseUpEvent;
        public event _DvsFlexArrayEvents_UserResizedEventHandler UserResized;
        public event System.EventHandler Collapsed;
        public event _DvsFlexArrayEvents_AfterEditEventHandler AfterEdit;
        public event _DvsFlexArrayEvents_BeforeEditEventHandler BeforeEdit;
        public event _DvsFlexArrayEvents_KeyPressEditEventHandler KeyPressEdit;
        public event _DvsFlexArrayEvents_ValidateEventHandler Validate;
        public event _DvsFlexArrayEvents_BeforeDataRefreshEventHandler BeforeDataRefresh;
        public event System.EventHandler AfterDataRefresh;

        /// <summary>
        /// Internal, so only code in this assembly, such as the multicaster, can raise the event.
        /// The null-conditional call reads the delegate once and does nothing when no handler is
        /// attached.
        /// </summary>
        internal void RaiseOnSelChange(object sender, System.EventArgs e)
        {
            this.SelChange?.Invoke(sender, e);
        }

        internal void RaiseOnRowColChange(object sender, System.EventArgs e)
        {
            this.RowColChange?.Invoke(sender, e);
        }

        internal void RaiseOnEnterCell(object sender, System.EventArgs e)
        {
            this.EnterCell?.Invoke(sender, e);
        }

        internal void RaiseOnLeaveCell(object sender, System.EventArgs e)
        {
            this.LeaveCell?.Invoke(sender, e);
        }

        internal void RaiseOnScroll(object sender, System.EventArgs e)
        {
            this.Scroll?.Invoke(sender, e);
        }

        /// <summary>
        /// The same e instance the multicaster passed in is still in its hands after Invoke
        /// returns, which is how it reads what the handlers wrote.
        /// </summary>
        internal void RaiseOnCompare(object sender, _DvsFlexArrayEvents_CompareEvent e)
        {
            this.Compare?.Invoke(sender, e);
        }

        internal void RaiseOnClickEvent(object sender, System.EventArgs e)
        {
            this.ClickEvent?.Invoke(sender, e);
        }

        internal void RaiseOnDblClick(object sender, System.EventArgs e)
        {
            this.DblClick?.Invoke(sender, e);
        }

        internal void RaiseOnKeyDownEvent(object sender, _DvsFlexArrayEvents_KeyDownEvent e)
        {
            this.KeyDownEvent?.Invoke(sender, e);
        }

        internal void RaiseOnKeyPressEvent(object sender, _DvsFlexArrayEvents_KeyPressEvent e)
        {
            this.KeyPressEvent?.Invoke(sender, e);
        }

        internal void RaiseOnKeyUpEvent(object sender, _DvsFlexArrayEvents_KeyUpEvent e)
        {
            this.KeyUpEvent?.Invoke(sender, e);
        }

        internal void RaiseOnMouseDownEvent(object sender, _DvsFlexArrayEvents_MouseDownEvent e)
        {
            this.MouseDownEvent?.Invoke(sender, e);
        }

        internal void RaiseOnMouseMoveEvent(object sender, _DvsFlexArrayEvents_MouseMoveEvent e)
        {
            this.MouseMoveEvent?.Invoke(sender, e);
        }

        internal void RaiseOnMouseUpEvent(object sender, _DvsFlexArrayEvents_MouseUpEvent e)
        {
            this.MouseUpEvent?.Invoke(sender, e);
        }

        internal void RaiseOnUserResized(object sender, _DvsFlexArrayEvents_UserResizedEvent e)
        {
            this.UserResized?.Invoke(sender, e);
        }

        internal void RaiseOnCollapsed(object sender, System.EventArgs e)
        {
            this.Collapsed?.Invoke(sender, e);
        }

        internal void RaiseOnAfterEdit(object sender, _DvsFlexArrayEvents_AfterEditEvent e)
        {
            this.AfterEdit?.Invoke(sender, e);
        }

        internal void RaiseOnBeforeEdit(object sender, _DvsFlexArrayEvents_BeforeEditEvent e)
        {
            // If a handler throws, the remaining handlers do not run. The exception also leaves
            // the multicaster's BeforeEdit before it copies cancel back.
            this.BeforeEdit?.Invoke(sender, e);
        }

        internal void RaiseOnKeyPressEdit(object sender, _DvsFlexArrayEvents_KeyPressEditEvent e)
        {
            this.KeyPressEdit?.Invoke(sender, e);
        }

        internal void RaiseOnValidate(object sender, _DvsFlexArrayEvents_ValidateEvent e)
        {
            this.Validate?.Invoke(sender, e);
        }

        internal void RaiseOnBeforeDataRefresh(object sender, _DvsFlexArrayEvents_BeforeDataRefreshEvent e)
        {
            this.BeforeDataRefresh?.Invoke(sender, e);
        }

        internal void RaiseOnAfterDataRefresh(object sender, System.EventArgs e)
        {
            this.AfterDataRefresh?.Invoke(sender, e);
        }

        /// <summary>
        /// Builds the multicaster around this wrapper, so every event arrives with this control as
        /// sender, and advises it on the _DvsFlexArrayEvents connection point of ocx. Any exception
        /// is swallowed. In that case the grid raises no .NET events and cookie stays null.
        /// </summary>
        protected override void CreateSink() 
        {
            try
            {
                this.eventMulticaster = new AxvsFlexArrayEventMulticaster(this);
                // The cookie is stored so DetachSink can unadvise this same connection.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(vsFlexLib._DvsFlexArrayEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// If CreateSink failed, cookie is null and the call below throws NullReferenceException.
        /// The catch absorbs that along with any failure from Disconnect itself.
        /// </summary>
        protected override void DetachSink() 
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// GetOcx returns the underlying ActiveX object. If the cast to _DvsFlexArray fails, the
        /// swallowed exception leaves ocx null, and CreateSink then passes a null ocx to
        /// ConnectionPointCookie.
        /// </summary>
        protected override void AttachInterfaces() 
        {
            try
            {
                this.ocx = ((vsFlexLib._DvsFlexArray)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
    }
    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM callers
    /// reach this object only through the _DvsFlexArrayEvents interface it implements.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)] 
    public  class AxvsFlexArrayEventMulticaster : vsFlexLib._DvsFlexArrayEvents
    {
        
        /// <summary>
        /// Set once by the constructor and never reassigned. Each callback raises its event on it
        /// and passes it as sender.
        /// </summary>
        private AxvsFlexArray parent;
        
        /// <summary>
        /// The parent is stored without a null check. Every callback dereferences it, so it must be
        /// non-null.
        /// </summary>
        public AxvsFlexArrayEventMulticaster(AxvsFlexArray parent)
        {
            this.parent = parent;
        }
        
        
        /// <summary>
        /// Argument-less COM events are forwarded with an empty EventArgs.
        /// </summary>
        public virtual void SelChange()
        {
            // Each call allocates a new EventArgs, which carries nothing, so handlers cannot
            // return anything through it.
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnSelChange(parent, e);
        }
        
        public virtual void RowColChange()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnRowColChange(parent, e);
        }
        
        public virtual void EnterCell()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnEnterCell(parent, e);
        }
        
        public virtual void LeaveCell()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnLeaveCell(parent, e);
        }
        
        public virtual void Scroll()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnScroll(parent, e);
        }
        
        public virtual void Compare(ref short row1, ref short row2, ref short cmp)
        {
            // Copies the control's by-ref arguments into a mutable event object. A handler can
            // then write cmp, the comparison result for row1 against row2, and the new values flow
            // back to the control.
            _DvsFlexArrayEvents_CompareEvent e = new _DvsFlexArrayEvents_CompareEvent(row1, row2, cmp);
            // In the example program, the handler sets e.cmp = Math.Sign(e.row2 - e.row1). With
            // row1 1 and row2 2 that is Math.Sign(1) = 1, replacing the incoming cmp of 0, so the
            // caller's cmp reads 1 afterwards.
            parent.RaiseOnCompare(parent, e);
            // The values are written back after the handler returns. Removing these lines would
            // make any change a handler makes to e invisible to the control.
            row1 = e.row1;
            row2 = e.row2;
            cmp = e.cmp;
        }
        
        /// <summary>
        /// The COM method is named Click but raises ClickEvent, so a handler attached to the
        /// inherited Control.Click does not receive grid clicks through this path.
        /// </summary>
        public virtual void Click()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }
        
        /// <summary>
        /// Raises DblClick, which AxvsFlexArray declares itself. The inherited DoubleClick event is
        /// not raised here.
        /// </summary>
        public virtual void DblClick()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDblClick(parent, e);
        }
        
        public virtual void KeyDown(ref short keyCode, short shift)
        {
            // Only keyCode is passed by reference, so only keyCode is copied back. A handler can
            // change or zero the key the grid sees. Changes to shift are discarded.
            _DvsFlexArrayEvents_KeyDownEvent e = new _DvsFlexArrayEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            // Example: the control sends keyCode 40 and a handler sets e.keyCode = 0. The control
            // then gets 0 back through the ref parameter.
            keyCode = e.keyCode;
        }
        
        public virtual void KeyPress(ref short keyAscii)
        {
            // The keyAscii a handler leaves in e replaces the character the control receives.
            _DvsFlexArrayEvents_KeyPressEvent e = new _DvsFlexArrayEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }
        
        /// <summary>
        /// Mirrors KeyDown. KeyUpEvent handlers get keyCode and shift, and only keyCode is copied
        /// back, since shift arrives by value.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DvsFlexArrayEvents_KeyUpEvent e = new _DvsFlexArrayEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// The mouse arguments are passed by value, so changes a handler makes to e are not
        /// returned to the control.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DvsFlexArrayEvents_MouseDownEvent e = new _DvsFlexArrayEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        /// <summary>
        /// Fires through MouseMoveEvent with a new argument object for each call, and nothing is
        /// copied back.
        /// </summary>
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DvsFlexArrayEvents_MouseMoveEvent e = new _DvsFlexArrayEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DvsFlexArrayEvents_MouseUpEvent e = new _DvsFlexArrayEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        /// <summary>
        /// row and col identify the resized row or column. They are passed by value, so nothing is
        /// returned.
        /// </summary>
        public virtual void UserResized(short row, short col)
        {
            _DvsFlexArrayEvents_UserResizedEvent e = new _DvsFlexArrayEvents_UserResizedEvent(row, col);
            parent.RaiseOnUserResized(parent, e);
        }
        
        /// <summary>
        /// Raises the wrapper's Collapsed event with empty arguments. The COM call carries no data
        /// to pass on.
        /// </summary>
        public virtual void Collapsed()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnCollapsed(parent, e);
        }
        
        /// <summary>
        /// All arguments are by value, so this method returns nothing to the control, whatever the
        /// AfterEdit handlers do.
        /// </summary>
        public virtual void AfterEdit(short row, short col)
        {
            _DvsFlexArrayEvents_AfterEditEvent e = new _DvsFlexArrayEvents_AfterEditEvent(row, col);
            parent.RaiseOnAfterEdit(parent, e);
        }
        
        public virtual void BeforeEdit(short row, short col, ref bool cancel)
        {
            // The incoming cancel value is passed to handlers, and whatever they leave in e.cancel
            // is returned to the control. Setting it true asks the control to skip editing this
            // cell.
            _DvsFlexArrayEvents_BeforeEditEvent e = new _DvsFlexArrayEvents_BeforeEditEvent(row, col, cancel);
            parent.RaiseOnBeforeEdit(parent, e);
            // A handler that assigns e.cancel rather than or-ing it overrides both the control's
            // value and any earlier handler. In the example, e.cancel = e.col == 0 gives true for
            // col 0 and false for col 1, even if the control had passed true.
            cancel = e.cancel;
        }
        
        public virtual void KeyPressEdit(short row, short col, ref short keyAscii)
        {
            // The edited cell's row and col are read-only for the control. Only keyAscii is
            // returned, so a handler can change the typed character.
            _DvsFlexArrayEvents_KeyPressEditEvent e = new _DvsFlexArrayEvents_KeyPressEditEvent(row, col, keyAscii);
            parent.RaiseOnKeyPressEdit(parent, e);
            // Example: row 2, col 1 and keyAscii 97 come in, and a handler sets e.keyAscii = 0.
            // The control receives 0, and the handler's view of row and col is discarded.
            keyAscii = e.keyAscii;
        }
        
        public virtual void Validate(short row, short col, ref bool cancel)
        {
            // A handler that sets e.cancel returns it to the control, which uses it to reject the
            // edit in cell row, col.
            _DvsFlexArrayEvents_ValidateEvent e = new _DvsFlexArrayEvents_ValidateEvent(row, col, cancel);
            parent.RaiseOnValidate(parent, e);
            // With no Validate handler attached, e.cancel keeps the incoming value and the control
            // gets it back unchanged.
            cancel = e.cancel;
        }
        
        public virtual void BeforeDataRefresh(ref bool cancel)
        {
            // Handlers can set e.cancel to ask the control not to refresh its data. The flag is
            // copied back after they run.
            _DvsFlexArrayEvents_BeforeDataRefreshEvent e = new _DvsFlexArrayEvents_BeforeDataRefreshEvent(cancel);
            parent.RaiseOnBeforeDataRefresh(parent, e);
            // cancel is the only field of this event, so this copy is the whole effect a handler
            // can have on the control.
            cancel = e.cancel;
        }
        
        public virtual void AfterDataRefresh()
        {
            System.EventArgs e = new System.EventArgs();
            // Pairs with BeforeDataRefresh but carries no cancel flag. Handlers get empty
            // EventArgs.
            parent.RaiseOnAfterDataRefresh(parent, e);
        }
    }
    /// <summary>
    /// Sink for the string control's events. It declares no event methods, and AxvsFlexString
    /// declares no events, so nothing is forwarded through it to .NET handlers.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)] 
    public  class AxvsFlexStringEventMulticaster : vsFlexLib._DvsFlexStringEvents
    {
        
        private AxvsFlexString parent;
        
        /// <summary>
        /// Called by AxvsFlexString.CreateSink with the wrapper itself.
        /// </summary>
        public AxvsFlexStringEventMulticaster(AxvsFlexString parent)
        {
            this.parent = parent;
        }
    }
    
    /// <summary>
    /// DefaultProperty names _Text as the property the Windows Forms designer selects first for
    /// this control.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{cb5103a7-c04e-11cf-91f7-c2863c385e30}")]
    [DesignTimeVisible(true), DefaultProperty("_Text")] 
    public  class AxvsFlexString : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Null until AttachInterfaces succeeds. The null checks in every member depend on this.
        /// </summary>
        private vsFlexLib._DvsFlexString ocx;
        
        /// <summary>
        /// Kept referenced here alongside cookie while the connection is advised.
        /// </summary>
        private AxvsFlexStringEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Set by CreateSink and used by DetachSink to unadvise the connection point.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        public AxvsFlexString() : 
                base("cb5103a7-c04e-11cf-91f7-c2863c385e30")
        {
            // Registers AboutBox with AxHost so the designer's About command works. Invoking it
            // before the control exists throws.
            SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(AboutBox));
        }
        
        /// <summary>
        /// Hidden from designer serialization, so the value is not written into form code. It is
        /// read from the live control at run time.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(3)]
        public virtual string CtlText
        {
            get
            {
                // The same null check guards each member of this class. Accessing a member before
                // the control is created throws InvalidActiveXStateException, naming the member
                // and whether it was a get, a set or a method call, rather than a
                // NullReferenceException.
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The property is named CtlText because Control already has a Text property. It
                // reads the COM control's Text through ocx, not Control.Text.
                return this.ocx.Text;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Text = value;
            }
        }
        
        /// <summary>
        /// The DispId attributes give each property a dispatch id. Across this class, the ids 0
        /// through 17 each appear once, with Version at 2 and CaseSensitive at 1, out of numeric
        /// order in the file.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(2)]
        public virtual short Version
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Nothing is cached in the wrapper. Each get calls the control, so two reads can
                // differ if the control changed the value between them.
                return this.ocx.Version;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Version = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(4)]
        public virtual string Pattern
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Pattern", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The example program reads Pattern before any control exists and catches the
                // exception thrown above, which names Pattern and PropertyGet.
                return this.ocx.Pattern;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Pattern", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value is handed to the control as is. The wrapper does no null or format
                // check on the string.
                this.ocx.Pattern = value;
            }
        }
        
        [DispId(5)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual string Replace
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Replace", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Replace;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Replace", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Replace = value;
            }
        }
        
        [DispId(6)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual short MatchCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Typed short and returned without a cast, so only values from -32768 to 32767 can
                // pass through this wrapper.
                return this.ocx.MatchCount;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MatchCount = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(7)]
        public virtual short MatchIndex
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MatchIndex;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // No range check against MatchCount is made here, so any short is sent to the
                // control.
                this.ocx.MatchIndex = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(8)]
        public virtual short MatchStart
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MatchStart;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MatchStart = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(9)]
        public virtual short MatchLength
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MatchLength;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MatchLength = value;
            }
        }
        
        [DispId(10)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual string MatchString
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchString", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MatchString;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchString", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MatchString = value;
            }
        }
        
        /// <summary>
        /// The tag properties follow the same pattern as the match properties: short counts,
        /// indexes, positions and a string, each forwarded with no caching or checks.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(11)]
        public virtual short TagCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TagCount;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TagCount = value;
            }
        }
        
        [DispId(12)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual short TagIndex
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TagIndex;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TagIndex = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(13)]
        public virtual short TagStart
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TagStart;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TagStart = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(14)]
        public virtual short TagLength
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TagLength;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TagLength = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(15)]
        public virtual string TagString
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagString", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TagString;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagString", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TagString = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)] 
        [DispId(16)]
        public virtual vsFlexLib.StringErrorSettings Error
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Error", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The StringErrorSettings value passes through unchanged in both directions, and
                // the wrapper does not interpret it.
                return this.ocx.Error;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Error", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Error = value;
            }
        }
        
        [DispId(17)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual string Soundex
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Soundex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Soundex;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Soundex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // As in every setter here, the assignment happens only after the ocx check, so a
                // write before the control exists throws with PropertySet and changes nothing.
                this.ocx.Soundex = value;
            }
        }
        
        [DispId(1)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual bool CaseSensitive
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CaseSensitive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CaseSensitive;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CaseSensitive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CaseSensitive = value;
            }
        }
        
        /// <summary>
        /// DispId 0 marks this as the control's default property.
        /// </summary>
        [DispId(0)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual string _Text
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("_Text", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Forwards to ocx._Text, a different interface member from the ocx.Text that
                // CtlText uses.
                return this.ocx._Text;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("_Text", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx._Text = value;
            }
        }
        
        /// <summary>
        /// The wrapper's only method. When ocx is null it throws with MethodInvoke instead of
        /// PropertyGet or PropertySet.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Forwards to the control's AboutBox. The delegate registered in the constructor lets
            // AxHost reach this same method.
            this.ocx.AboutBox();
        }
        
        protected override void CreateSink() 
        {
            // Any failure to advise the connection point is swallowed. The control still works but
            // raises no events, and cookie stays null.
            try
            {
                // The multicaster is created first so the cookie constructor has a sink object.
                // The field keeps that sink referenced.
                this.eventMulticaster = new AxvsFlexStringEventMulticaster(this);
                // Hooks the multicaster to the control's _DvsFlexStringEvents connection point.
                // The returned cookie must be kept so DetachSink can disconnect it. Dropping it
                // would leave the COM control holding a reference to this wrapper.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(vsFlexLib._DvsFlexStringEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        protected override void DetachSink() 
        {
            try
            {
                // Runs when AxHost detaches events. The cookie is null if CreateSink failed, and
                // that exception is swallowed along with any COM failure, so teardown never
                // throws.
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        protected override void AttachInterfaces() 
        {
            try
            {
                // AxHost calls this once the control exists. Until this cast succeeds, ocx stays
                // null and every property and method below throws InvalidActiveXStateException. If
                // the cast fails, the exception is swallowed and ocx stays null.
                this.ocx = ((vsFlexLib._DvsFlexString)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
    }
}
