namespace AxPelrenor.GeoMedia.GMEventControlLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;


    /// <summary>
    /// The attributes make the wrapper usable in the Forms designer. LostFocusEvent is the event
    /// the designer offers first.
    /// </summary>
    [ToolboxItemAttribute(true)]
    [DefaultEventAttribute("LostFocusEvent")]
    [AxHost.ClsidAttribute("{2635e9fc-96c9-11cf-8638-08003601b01f}")]
    [DesignTimeVisibleAttribute(true)]
    public class AxEventControl : AxHost
    {
        
        /// <summary>
        /// This is null until AttachInterfaces succeeds. Every wrapped member checks it first, so
        /// it is the single rule for whether calls can reach the control.
        /// </summary>
        private Pelrenor.GeoMedia.GMEventControlLib._DGMEventControl ocx;
        
        /// <summary>
        /// This is the sink object registered with the control. It holds a reference back to this
        /// wrapper.
        /// </summary>
        private AxEventControlEventMulticaster eventMulticaster;
        
        /// <summary>
        /// This records the connection made in CreateSink and is used only to disconnect it in
        /// DetachSink.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Each handler field holds the combined delegate of all subscribers to one event. It is
        /// null when there are none, and the Raise methods test for that.
        /// </summary>
        private _DGMEventControlEvents_DeactivateEventHandler deactivateHandler;

        private _DGMEventControlEvents_ActivateEventHandler activateHandler;

        private _DGMEventControlEvents_WheelRotateEventHandler wheelRotateHandler;

        private _DGMEventControlEvents_CloseEventHandler closeHandler;

        private _DGMEventControlEvents_KeyDownEventHandler keyDownHandler;

        private _DGMEventControlEvents_KeyPressEventHandler keyPressHandler;

        private _DGMEventControlEvents_KeyUpEventHandler keyUpHandler;

        private _DGMEventControlEvents_MouseDownEventHandler mouseDownHandler;

        private _DGMEventControlEvents_MouseMoveEventHandler mouseMoveHandler;

        private _DGMEventControlEvents_ClickEventHandler clickHandler;

        private _DGMEventControlEvents_MouseUpEventHandler mouseUpHandler;

        private _DGMEventControlEvents_DblClickEventHandler dblClickHandler;

        private _DGMEventControlEvents_DestroyEventHandler destroyHandler;

        private _DGMEventControlEvents_MoveEventHandler moveHandler;

        private _DGMEventControlEvents_OnSizeEventHandler onSizeHandler;

        private _DGMEventControlEvents_GainedFocusEventHandler gainedFocusHandler;

        private _DGMEventControlEvents_LostFocusEventHandler lostFocusHandler;
        
        /// <summary>
        /// This class ID has to match the one in the class attribute. AxHost creates the ActiveX
        /// control from it, so a mismatch would host a different object or none.
        /// </summary>
        public AxEventControl() : 
                base("2635e9fc-96c9-11cf-8638-08003601b01f")
        {
            // The designer uses this delegate to show the control's About box, which goes through
            // AboutBox below. AboutBox throws if the control is not attached yet.
            SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(this.AboutBox));
        }

        [DispIdAttribute(1)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int HesitationTime
        {
            get
            {
                // ocx is null before the control has been created and attached, or when attaching
                // failed. Reading the value then throws instead of returning a default.
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HesitationTime", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HesitationTime;
            }
            set
            {
                // The setter has the same precondition as the getter. The value is passed to the
                // control with no range check here.
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HesitationTime", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The control decides what values it accepts. Any failure it reports comes back
                // from this line.
                this.ocx.HesitationTime = value;
            }
        }

        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnDeactivate delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_DeactivateEventHandler Deactivate
        {
            // Synchronized locks this instance for the whole accessor. Two threads adding or
            // removing at once therefore cannot read the same old delegate and lose one change.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine builds a new delegate and leaves the old one unchanged. A raise
                // that has already read the old value runs the old subscriber list. Combining with
                // a null value leaves the list as it was.
                _DGMEventControlEvents_DeactivateEventHandler tmp = deactivateHandler;
                deactivateHandler = ((_DGMEventControlEvents_DeactivateEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove takes off the last matching occurrence only. A handler added
                // twice stays subscribed once. Removing a handler that was never added changes
                // nothing. Removing the only handler sets the field back to null.
                _DGMEventControlEvents_DeactivateEventHandler tmp = deactivateHandler;
                deactivateHandler = ((_DGMEventControlEvents_DeactivateEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnActivate delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_ActivateEventHandler Activate
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_ActivateEventHandler tmp = activateHandler;
                activateHandler = ((_DGMEventControlEvents_ActivateEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_ActivateEventHandler tmp = activateHandler;
                activateHandler = ((_DGMEventControlEvents_ActivateEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnWheelRotate delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_WheelRotateEventHandler WheelRotate
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_WheelRotateEventHandler tmp = wheelRotateHandler;
                wheelRotateHandler = ((_DGMEventControlEvents_WheelRotateEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_WheelRotateEventHandler tmp = wheelRotateHandler;
                wheelRotateHandler = ((_DGMEventControlEvents_WheelRotateEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnClose delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_CloseEventHandler Close
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_CloseEventHandler tmp = closeHandler;
                closeHandler = ((_DGMEventControlEvents_CloseEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_CloseEventHandler tmp = closeHandler;
                closeHandler = ((_DGMEventControlEvents_CloseEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnKeyDown delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_KeyDownEventHandler KeyDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_KeyDownEventHandler tmp = keyDownHandler;
                keyDownHandler = ((_DGMEventControlEvents_KeyDownEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_KeyDownEventHandler tmp = keyDownHandler;
                keyDownHandler = ((_DGMEventControlEvents_KeyDownEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnKeyPress delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_KeyPressEventHandler KeyPressEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_KeyPressEventHandler tmp = keyPressHandler;
                keyPressHandler = ((_DGMEventControlEvents_KeyPressEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_KeyPressEventHandler tmp = keyPressHandler;
                keyPressHandler = ((_DGMEventControlEvents_KeyPressEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnKeyUp delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_KeyUpEventHandler KeyUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_KeyUpEventHandler tmp = keyUpHandler;
                keyUpHandler = ((_DGMEventControlEvents_KeyUpEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_KeyUpEventHandler tmp = keyUpHandler;
                keyUpHandler = ((_DGMEventControlEvents_KeyUpEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnMouseDown delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_MouseDownEventHandler MouseDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_MouseDownEventHandler tmp = mouseDownHandler;
                mouseDownHandler = ((_DGMEventControlEvents_MouseDownEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_MouseDownEventHandler tmp = mouseDownHandler;
                mouseDownHandler = ((_DGMEventControlEvents_MouseDownEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnMouseMove delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_MouseMoveEventHandler MouseMoveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_MouseMoveEventHandler tmp = mouseMoveHandler;
                mouseMoveHandler = ((_DGMEventControlEvents_MouseMoveEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_MouseMoveEventHandler tmp = mouseMoveHandler;
                mouseMoveHandler = ((_DGMEventControlEvents_MouseMoveEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnClick delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_ClickEventHandler ClickEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_ClickEventHandler tmp = clickHandler;
                clickHandler = ((_DGMEventControlEvents_ClickEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_ClickEventHandler tmp = clickHandler;
                clickHandler = ((_DGMEventControlEvents_ClickEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnMouseUp delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_MouseUpEventHandler MouseUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_MouseUpEventHandler tmp = mouseUpHandler;
                mouseUpHandler = ((_DGMEventControlEvents_MouseUpEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_MouseUpEventHandler tmp = mouseUpHandler;
                mouseUpHandler = ((_DGMEventControlEvents_MouseUpEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnDblClick delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_DblClickEventHandler DblClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_DblClickEventHandler tmp = dblClickHandler;
                dblClickHandler = ((_DGMEventControlEvents_DblClickEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_DblClickEventHandler tmp = dblClickHandler;
                dblClickHandler = ((_DGMEventControlEvents_DblClickEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnDestroy delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_DestroyEventHandler Destroy
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_DestroyEventHandler tmp = destroyHandler;
                destroyHandler = ((_DGMEventControlEvents_DestroyEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_DestroyEventHandler tmp = destroyHandler;
                destroyHandler = ((_DGMEventControlEvents_DestroyEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnMove delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_MoveEventHandler MoveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_MoveEventHandler tmp = moveHandler;
                moveHandler = ((_DGMEventControlEvents_MoveEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_MoveEventHandler tmp = moveHandler;
                moveHandler = ((_DGMEventControlEvents_MoveEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnSize delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_OnSizeEventHandler OnSize
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_OnSizeEventHandler tmp = onSizeHandler;
                onSizeHandler = ((_DGMEventControlEvents_OnSizeEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_OnSizeEventHandler tmp = onSizeHandler;
                onSizeHandler = ((_DGMEventControlEvents_OnSizeEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnGainedFocus delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_GainedFocusEventHandler GainedFocus
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_GainedFocusEventHandler tmp = gainedFocusHandler;
                gainedFocusHandler = ((_DGMEventControlEvents_GainedFocusEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_GainedFocusEventHandler tmp = gainedFocusHandler;
                gainedFocusHandler = ((_DGMEventControlEvents_GainedFocusEventHandler)(Delegate.Remove(tmp, value)));
            }
        }
        
        /// <summary>
        /// This event is fired from the frameworks class
        /// _DGMEventControlEvents when the 
        /// OnLostFocus delegate is invoked. 
        /// </summary>
        public event _DGMEventControlEvents_LostFocusEventHandler LostFocusEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _DGMEventControlEvents_LostFocusEventHandler tmp = lostFocusHandler;
                lostFocusHandler = ((_DGMEventControlEvents_LostFocusEventHandler)(Delegate.Combine(tmp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _DGMEventControlEvents_LostFocusEventHandler tmp = lostFocusHandler;
                lostFocusHandler = ((_DGMEventControlEvents_LostFocusEventHandler)(Delegate.Remove(tmp, value)));
            }
        }

        public virtual void AboutBox()
        {
            // The About box needs an attached control, the same as every other wrapped member.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// Tells the control that the given view is being deactivated.
        /// </summary>
        public virtual int _Deactivate(object pView, bool minimized)
        {
            // Like every wrapped method, this throws InvalidActiveXStateException when no control
            // is attached. Otherwise it returns the control's int result unchanged.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_Deactivate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // pView is passed as a plain object. The control decides what it accepts.
            return this.ocx._Deactivate(pView, minimized);
        }
        
        /// <summary>
        /// Tells the control that it can be activated
        /// for user events (mouse-clicks. etc) in the given view. 
        /// </summary>
        public virtual int _Activate(object pView, bool fromClick, bool minimized)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_Activate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The int returned by the control is handed back as is. This wrapper does not
            // interpret it.
            return this.ocx._Activate(pView, fromClick, minimized);
        }
        
        /// <summary>
        /// Tells the control that the wheel has been rotated.
        /// </summary>
        public virtual int _WheelRotate(object pView, int key, int rotationDelta, double deviceX, double deviceY, double deviceZ, double worldX, double worldY, double worldZ)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_WheelRotate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The coordinate arguments are named device here but window in the matching event.
            // They are passed through in the same order.
            return this.ocx._WheelRotate(pView, key, rotationDelta, deviceX, deviceY, deviceZ, worldX, worldY, worldZ);
        }

        /// <summary>
        /// Tells the control that the window with the given handle
        /// has been destroyed.
        /// </summary>
        public virtual int _Destroy(int handleToWindow)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_Destroy", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The handle is an int, as the control's interface declares it.
            return this.ocx._Destroy(handleToWindow);
        }
        
        /// <summary>
        /// Tells the control that the window with the given handle
        /// is being closed.
        /// </summary>
        public virtual int _Close(int handleToWindow)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_Close", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The handle is an int, as the control's interface declares it.
            return this.ocx._Close(handleToWindow);
        }
        
        /// <summary>
        /// Tells the control that the window with the given handle
        /// has been moved on the display.
        /// </summary>       
        public virtual int _Move(int handleToWindow, int windowX, int windowY, int windowZ)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_Move", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The position is integers here, matching the Move event.
            return this.ocx._Move(handleToWindow, windowX, windowY, windowZ);
        }
        
        /// <summary>
        /// Tells the control that the window with the given handle
        /// has been resized.
        /// </summary>
        public virtual int _OnSize(int handleToWindow, int changeInX, int changeInY)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_OnSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // These are size changes, matching the OnSize event's fields.
            return this.ocx._OnSize(handleToWindow, changeInX, changeInY);
        }
        
        /// <summary>
        /// Tells the control that the user has
        /// switched to the given view.
        /// </summary>
        public virtual int _GainedFocus(object newViewPointer)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_GainedFocus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The view is passed as a plain object.
            return this.ocx._GainedFocus(newViewPointer);
        }
        
        /// <summary>
        /// Tells the control that the user has
        /// switched away from the given view.
        /// </summary>
        public virtual int _LostFocus(object previousViewPointer)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_LostFocus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The view is passed as a plain object.
            return this.ocx._LostFocus(previousViewPointer);
        }
        
        /// <summary>
        /// Passes a keyboard action in the given view on to the control. 
        /// </summary>
        public virtual int _Keyboard(object pView, int action, int keyCode, int shiftState)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_Keyboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // action, keyCode and shiftState go to the control unchanged.
            return this.ocx._Keyboard(pView, action, keyCode, shiftState);
        }

        /// <summary>
        /// Passes a mouse action in the given view on to the control.
        /// </summary>
        public virtual int _Mouse(object pView, bool inGraphicView, int actionButtonKey, double deviceX, double deviceY, double deviceZ, double worldX, double worldY, double worldZ)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("_Mouse", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // inGraphicView and the coordinates go to the control unchanged. World coordinates are
            // not derived from device coordinates here.
            return this.ocx._Mouse(pView, inGraphicView, actionButtonKey, deviceX, deviceY, deviceZ, worldX, worldY, worldZ);
        }
        
        /// <summary>
        /// Attaches a Mapview (window on the display) to the control.
        /// </summary>
        public virtual int AddMapView(Pelrenor.GeoMedia.MapviewLib.GMMapView newMapviewDispatch, object eventServer)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddMapView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A typed map view is required here, while the view arguments of the other methods are
            // plain objects.
            return this.ocx.AddMapView(newMapviewDispatch, eventServer);
        }
        
        /// <summary>
        /// Detaches the Mapview (Window on the display) from the control.
        /// </summary>
        public virtual int RemoveMapView(Pelrenor.GeoMedia.MapviewLib.GMMapView mapviewDispatch)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveMapView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // This takes the same typed map view as AddMapView.
            return this.ocx.RemoveMapView(mapviewDispatch);
        }
        
        /// <summary>
        /// Creates an event sink to handle the events which are
        /// raised from the Ocx.
        /// </summary>
        protected override void CreateSink()
        {
            // AxHost calls CreateSink after AttachInterfaces. By then ocx is either the control's
            // interface or null, and the cookie is built from that value.
            try
            {
                // The sink keeps a reference back to this wrapper so each event it receives can be
                // raised on the .NET side of the same instance.
                this.eventMulticaster = new AxEventControlEventMulticaster(this);
                // The multicaster has to be built first because the cookie hands that object to
                // the control as its event sink. From then on the control's event calls arrive on
                // the multicaster and are relayed to the Raise methods below. If either line
                // throws, the exception is absorbed. The control then works for calls into it, but
                // no events reach subscribers.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(Pelrenor.GeoMedia.GMEventControlLib._DGMEventControlEvents));
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// Disconnects the event sink which was attached to the Ocx.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // Disconnect ends the connection that CreateSink opened, so the control stops
                // calling the multicaster. If CreateSink did not get as far as assigning the
                // cookie, this call throws. The catch below absorbs that, so detaching never
                // throws out to AxHost.
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// Obtains the interface of the hosted Ocx.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // AxHost calls this once the control exists. If the cast throws, the exception is
                // absorbed and ocx stays null. Every member that checks ocx then throws
                // InvalidActiveXStateException, instead of failing here during creation.
                this.ocx = ((Pelrenor.GeoMedia.GMEventControlLib._DGMEventControl)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnDeactivate events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnDeactivate(object sender, _DGMEventControlEvents_DeactivateEvent e)
        {
            // The field is null when nobody has subscribed, so the check keeps an event with no
            // subscribers from throwing. The read and the call are not under the accessors' lock.
            if ((deactivateHandler != null))
            {
                // Subscribers run in the order they were added, on whatever thread the control
                // used to call the sink. An exception in one handler stops the rest and goes back
                // to the control's call.
                deactivateHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnActivate events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnActivate(object sender, _DGMEventControlEvents_ActivateEvent e)
        {
            if ((activateHandler != null))
            {
                activateHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnWheelRotate events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnWheelRotate(object sender, _DGMEventControlEvents_WheelRotateEvent e)
        {
            if ((wheelRotateHandler != null))
            {
                wheelRotateHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnClose events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnClose(object sender, _DGMEventControlEvents_CloseEvent e)
        {
            if ((closeHandler != null))
            {
                closeHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnKeyDown events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DGMEventControlEvents_KeyDownEvent e)
        {
            if ((keyDownHandler != null))
            {
                keyDownHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnKeyPress events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, _DGMEventControlEvents_KeyPressEvent e)
        {
            if ((keyPressHandler != null))
            {
                keyPressHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnKeyUp events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _DGMEventControlEvents_KeyUpEvent e)
        {
            if ((keyUpHandler != null))
            {
                keyUpHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnMouseDown events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _DGMEventControlEvents_MouseDownEvent e)
        {
            if ((mouseDownHandler != null))
            {
                mouseDownHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnMouseMove events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, _DGMEventControlEvents_MouseMoveEvent e)
        {
            if ((mouseMoveHandler != null))
            {
                mouseMoveHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnClick events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnClickEvent(object sender, _DGMEventControlEvents_ClickEvent e)
        {
            if ((clickHandler != null))
            {
                clickHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnMouseUp events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _DGMEventControlEvents_MouseUpEvent e)
        {
            if ((mouseUpHandler != null))
            {
                mouseUpHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnDblClick events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnDblClick(object sender, _DGMEventControlEvents_DblClickEvent e)
        {
            if ((dblClickHandler != null))
            {
                dblClickHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnDestroy events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnDestroy(object sender, _DGMEventControlEvents_DestroyEvent e)
        {
            if ((destroyHandler != null))
            {
                destroyHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnMove events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnMoveEvent(object sender, _DGMEventControlEvents_MoveEvent e)
        {
            if ((moveHandler != null))
            {
                moveHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnOnSize events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnOnSize(object sender, _DGMEventControlEvents_OnSizeEvent e)
        {
            if ((onSizeHandler != null))
            {
                onSizeHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnGainedFocus events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnGainedFocus(object sender, _DGMEventControlEvents_GainedFocusEvent e)
        {
            if ((gainedFocusHandler != null))
            {
                gainedFocusHandler(sender, e);
            }
        }
        
        /// <summary>
        /// This function is called by the AxEventControlEventMulticaster
        /// class to raise OnLostFocus events to the
        /// delegates attached to AxEventControl
        /// </summary>
        internal void RaiseOnLostFocusEvent(object sender, _DGMEventControlEvents_LostFocusEvent e)
        {
            if ((lostFocusHandler != null))
            {
                lostFocusHandler(sender, e);
            }
        }
    }

    // Support classes for Event management
    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnDeactivate
    /// </summary>
    public delegate void _DGMEventControlEvents_DeactivateEventHandler(object sender, _DGMEventControlEvents_DeactivateEvent e);

    /// <summary>
    /// This is the object that is returned when the OnDeactivate event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_DeactivateEvent
    {
        
        /// <summary>
        /// pView is returned from the class after the event is invoked
        /// </summary>
        public object pView;
        
        /// <summary>
        /// minimized is returned from the class after the event is invoked
        /// </summary>
        public bool minimized;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_DeactivateEvent(object pView, bool minimized)
        {
            // The event object only stores what it is given. Fields are public and writable after
            // construction.
            this.pView = pView;
            this.minimized = minimized;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnActivate
    /// </summary>
    public delegate void _DGMEventControlEvents_ActivateEventHandler(object sender, _DGMEventControlEvents_ActivateEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnActivate event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_ActivateEvent
    {
        
        /// <summary>
        /// pView is returned from the class after the event is invoked
        /// </summary>
        public object pView;
        
        /// <summary>
        /// fromClick is returned from the class after the event is invoked
        /// </summary>
        public bool fromClick;
        
        /// <summary>
        /// minimized is returned from the class after the event is invoked
        /// </summary>
        public bool minimized;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_ActivateEvent(object pView, bool fromClick, bool minimized)
        {
            // The flags are stored as received.
            this.pView = pView;
            this.fromClick = fromClick;
            this.minimized = minimized;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnWheelRotate
    /// </summary>
    public delegate void _DGMEventControlEvents_WheelRotateEventHandler(object sender, _DGMEventControlEvents_WheelRotateEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnWheelRotate event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_WheelRotateEvent
    {
        
        /// <summary>
        /// MapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object mapviewDispatch;
        
        /// <summary>
        /// key is returned from the class after the event is invoked
        /// </summary>
        public int key;
        
        /// <summary>
        /// rotationDelta is returned from the class after the event is invoked
        /// </summary>
        public int rotationDelta;
        
        /// <summary>
        /// windowX is returned from the class after the event is invoked
        /// </summary>
        public double windowX;
        
        /// <summary>
        /// windowY is returned from the class after the event is invoked
        /// </summary>
        public double windowY;
        
        /// <summary>
        /// windowZ is returned from the class after the event is invoked
        /// </summary>
        public double windowZ;
        
        /// <summary>
        /// worldX is returned from the class after the event is invoked
        /// </summary>
        public double worldX;
        
        /// <summary>
        /// worldY is returned from the class after the event is invoked
        /// </summary>
        public double worldY;
        
        /// <summary>
        /// worldZ is returned from the class after the event is invoked
        /// </summary>
        public double worldZ;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_WheelRotateEvent(object mapviewDispatch, int key, int rotationDelta, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // The view is stored under mapviewDispatch even though the AxEventControl method names
            // the matching argument pView.
            this.mapviewDispatch = mapviewDispatch;
            this.key = key;
            this.rotationDelta = rotationDelta;
            this.windowX = windowX;
            this.windowY = windowY;
            this.windowZ = windowZ;
            this.worldX = worldX;
            this.worldY = worldY;
            this.worldZ = worldZ;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnClose
    /// </summary>
    public delegate void _DGMEventControlEvents_CloseEventHandler(object sender, _DGMEventControlEvents_CloseEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnClose event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_CloseEvent
    {
        
        /// <summary>
        /// handleToWindow is returned from the class after the event is invoked
        /// </summary>
        public int handleToWindow;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_CloseEvent(int handleToWindow)
        {
            // The handle is stored as an int.
            this.handleToWindow = handleToWindow;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnKeyDown
    /// </summary>
    public delegate void _DGMEventControlEvents_KeyDownEventHandler(object sender, _DGMEventControlEvents_KeyDownEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnKeyDown event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_KeyDownEvent
    {
        
        /// <summary>
        /// MapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object mapviewDispatch;
        
        /// <summary>
        /// keyCode is returned from the class after the event is invoked
        /// </summary>
        public int keyCode;
        
        /// <summary>
        /// shiftState is returned from the class after the event is invoked
        /// </summary>
        public int shiftState;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_KeyDownEvent(object mapviewDispatch, int keyCode, int shiftState)
        {
            // keyCode and shiftState are stored unchanged.
            this.mapviewDispatch = mapviewDispatch;
            this.keyCode = keyCode;
            this.shiftState = shiftState;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnKeyPress
    /// </summary>
    public delegate void _DGMEventControlEvents_KeyPressEventHandler(object sender, _DGMEventControlEvents_KeyPressEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnKeyPress event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_KeyPressEvent
    {
        
        /// <summary>
        /// MapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object mapviewDispatch;
        
        /// <summary>
        /// keyCode is returned from the class after the event is invoked
        /// </summary>
        public int keyCode;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_KeyPressEvent(object mapviewDispatch, int keyCode)
        {
            // Only the view and key code are stored.
            this.mapviewDispatch = mapviewDispatch;
            this.keyCode = keyCode;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnKeyUp
    /// </summary>
    public delegate void _DGMEventControlEvents_KeyUpEventHandler(object sender, _DGMEventControlEvents_KeyUpEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnKeyUp event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_KeyUpEvent
    {
        
        /// <summary>
        /// MapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object mapviewDispatch;
        
        /// <summary>
        /// keyCode is returned from the class after the event is invoked
        /// </summary>
        public int keyCode;
        
        /// <summary>
        /// shiftState is returned from the class after the event is invoked
        /// </summary>
        public int shiftState;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_KeyUpEvent(object mapviewDispatch, int keyCode, int shiftState)
        {
            // keyCode and shiftState are stored unchanged.
            this.mapviewDispatch = mapviewDispatch;
            this.keyCode = keyCode;
            this.shiftState = shiftState;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnMouseDown
    /// </summary>
    public delegate void _DGMEventControlEvents_MouseDownEventHandler(object sender, _DGMEventControlEvents_MouseDownEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnMouseDown event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_MouseDownEvent
    {
        
        /// <summary>
        /// MapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object mapviewDispatch;
        
        /// <summary>
        /// button is returned from the class after the event is invoked
        /// </summary>
        public int button;
        
        /// <summary>
        /// key is returned from the class after the event is invoked
        /// </summary>
        public int key;
        
        /// <summary>
        /// windowX is returned from the class after the event is invoked
        /// </summary>
        public double windowX;
        
        /// <summary>
        /// windowY is returned from the class after the event is invoked
        /// </summary>
        public double windowY;
        
        /// <summary>
        /// windowZ is returned from the class after the event is invoked
        /// </summary>
        public double windowZ;
        
        /// <summary>
        /// worldX is returned from the class after the event is invoked
        /// </summary>
        public double worldX;
        
        /// <summary>
        /// worldY is returned from the class after the event is invoked
        /// </summary>
        public double worldY;
        
        /// <summary>
        /// worldZ is returned from the class after the event is invoked
        /// </summary>
        public double worldZ;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_MouseDownEvent(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // The window and world coordinates are stored side by side without conversion.
            this.mapviewDispatch = mapviewDispatch;
            this.button = button;
            this.key = key;
            this.windowX = windowX;
            this.windowY = windowY;
            this.windowZ = windowZ;
            this.worldX = worldX;
            this.worldY = worldY;
            this.worldZ = worldZ;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnMouseMove
    /// </summary>
    public delegate void _DGMEventControlEvents_MouseMoveEventHandler(object sender, _DGMEventControlEvents_MouseMoveEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnMouseMove event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_MouseMoveEvent
    {
        
        /// <summary>
        /// MapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object mapviewDispatch;
        
        /// <summary>
        /// button is returned from the class after the event is invoked
        /// </summary>
        public int button;
        
        /// <summary>
        /// key is returned from the class after the event is invoked
        /// </summary>
        public int key;
        
        /// <summary>
        /// windowX is returned from the class after the event is invoked
        /// </summary>
        public double windowX;
        
        /// <summary>
        /// windowY is returned from the class after the event is invoked
        /// </summary>
        public double windowY;
        
        /// <summary>
        /// windowZ is returned from the class after the event is invoked
        /// </summary>
        public double windowZ;
        
        /// <summary>
        /// worldX is returned from the class after the event is invoked
        /// </summary>
        public double worldX;
        
        /// <summary>
        /// worldY is returned from the class after the event is invoked
        /// </summary>
        public double worldY;
        
        /// <summary>
        /// worldZ is returned from the class after the event is invoked
        /// </summary>
        public double worldZ;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_MouseMoveEvent(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // The window and world coordinates are stored side by side without conversion.
            this.mapviewDispatch = mapviewDispatch;
            this.button = button;
            this.key = key;
            this.windowX = windowX;
            this.windowY = windowY;
            this.windowZ = windowZ;
            this.worldX = worldX;
            this.worldY = worldY;
            this.worldZ = worldZ;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnClick
    /// </summary>
    public delegate void _DGMEventControlEvents_ClickEventHandler(object sender, _DGMEventControlEvents_ClickEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnClick event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_ClickEvent
    {
        
        /// <summary>
        /// MapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object mapviewDispatch;
        
        /// <summary>
        /// button is returned from the class after the event is invoked
        /// </summary>
        public int button;
        
        /// <summary>
        /// key is returned from the class after the event is invoked
        /// </summary>
        public int key;
        
        /// <summary>
        /// windowX is returned from the class after the event is invoked
        /// </summary>
        public double windowX;
        
        /// <summary>
        /// windowY is returned from the class after the event is invoked
        /// </summary>
        public double windowY;
        
        /// <summary>
        /// windowZ is returned from the class after the event is invoked
        /// </summary>
        public double windowZ;
        
        /// <summary>
        /// worldX is returned from the class after the event is invoked
        /// </summary>
        public double worldX;
        
        /// <summary>
        /// worldY is returned from the class after the event is invoked
        /// </summary>
        public double worldY;
        
        /// <summary>
        /// worldZ is returned from the class after the event is invoked
        /// </summary>
        public double worldZ;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_ClickEvent(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // The window and world coordinates are stored side by side without conversion.
            this.mapviewDispatch = mapviewDispatch;
            this.button = button;
            this.key = key;
            this.windowX = windowX;
            this.windowY = windowY;
            this.windowZ = windowZ;
            this.worldX = worldX;
            this.worldY = worldY;
            this.worldZ = worldZ;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnMouseUp
    /// </summary>
    public delegate void _DGMEventControlEvents_MouseUpEventHandler(object sender, _DGMEventControlEvents_MouseUpEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnMouseUp event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_MouseUpEvent
    {
        
        /// <summary>
        /// MapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object mapviewDispatch;
        
        /// <summary>
        /// button is returned from the class after the event is invoked
        /// </summary>
        public int button;
        
        /// <summary>
        /// key is returned from the class after the event is invoked
        /// </summary>
        public int key;
        
        /// <summary>
        /// windowX is returned from the class after the event is invoked
        /// </summary>
        public double windowX;
        
        /// <summary>
        /// windowY is returned from the class after the event is invoked
        /// </summary>
        public double windowY;
        
        /// <summary>
        /// windowZ is returned from the class after the event is invoked
        /// </summary>
        public double windowZ;
        
        /// <summary>
        /// worldX is returned from the class after the event is invoked
        /// </summary>
        public double worldX;
        
        /// <summary>
        /// worldY is returned from the class after the event is invoked
        /// </summary>
        public double worldY;
        
        /// <summary>
        /// worldZ is returned from the class after the event is invoked
        /// </summary>
        public double worldZ;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_MouseUpEvent(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // The window and world coordinates are stored side by side without conversion.
            this.mapviewDispatch = mapviewDispatch;
            this.button = button;
            this.key = key;
            this.windowX = windowX;
            this.windowY = windowY;
            this.windowZ = windowZ;
            this.worldX = worldX;
            this.worldY = worldY;
            this.worldZ = worldZ;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnDblClick
    /// </summary>
    public delegate void _DGMEventControlEvents_DblClickEventHandler(object sender, _DGMEventControlEvents_DblClickEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnDblClick event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_DblClickEvent
    {
        
        /// <summary>
        /// MapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object mapviewDispatch;
        
        /// <summary>
        /// button is returned from the class after the event is invoked
        /// </summary>
        public int button;
        
        /// <summary>
        /// key is returned from the class after the event is invoked
        /// </summary>
        public int key;
        
        /// <summary>
        /// windowX is returned from the class after the event is invoked
        /// </summary>
        public double windowX;
        
        /// <summary>
        /// windowY is returned from the class after the event is invoked
        /// </summary>
        public double windowY;
        
        /// <summary>
        /// windowZ is returned from the class after the event is invoked
        /// </summary>
        public double windowZ;
        
        /// <summary>
        /// worldX is returned from the class after the event is invoked
        /// </summary>
        public double worldX;
        
        /// <summary>
        /// worldY is returned from the class after the event is invoked
        /// </summary>
        public double worldY;
        
        /// <summary>
        /// worldZ is returned from the class after the event is invoked
        /// </summary>
        public double worldZ;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_DblClickEvent(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // The window and world coordinates are stored side by side without conversion.
            this.mapviewDispatch = mapviewDispatch;
            this.button = button;
            this.key = key;
            this.windowX = windowX;
            this.windowY = windowY;
            this.windowZ = windowZ;
            this.worldX = worldX;
            this.worldY = worldY;
            this.worldZ = worldZ;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnDestroy
    /// </summary>
    public delegate void _DGMEventControlEvents_DestroyEventHandler(object sender, _DGMEventControlEvents_DestroyEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnDestroy event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_DestroyEvent
    {
        
        /// <summary>
        /// handleToWindow is returned from the class after the event is invoked
        /// </summary>
        public int handleToWindow;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_DestroyEvent(int handleToWindow)
        {
            // The handle is stored as an int.
            this.handleToWindow = handleToWindow;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnMove
    /// </summary>
    public delegate void _DGMEventControlEvents_MoveEventHandler(object sender, _DGMEventControlEvents_MoveEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnMove event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_MoveEvent
    {
        
        /// <summary>
        /// handleToWindow is returned from the class after the event is invoked
        /// </summary>
        public int handleToWindow;
        
        /// <summary>
        /// windowX is returned from the class after the event is invoked
        /// </summary>
        public int windowX;
        
        /// <summary>
        /// windowY is returned from the class after the event is invoked
        /// </summary>
        public int windowY;
        
        /// <summary>
        /// windowZ is returned from the class after the event is invoked
        /// </summary>
        public int windowZ;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_MoveEvent(int handleToWindow, int windowX, int windowY, int windowZ)
        {
            // The position is stored as integers, unlike the double coordinates of the mouse
            // events.
            this.handleToWindow = handleToWindow;
            this.windowX = windowX;
            this.windowY = windowY;
            this.windowZ = windowZ;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnOnSize
    /// </summary>
    public delegate void _DGMEventControlEvents_OnSizeEventHandler(object sender, _DGMEventControlEvents_OnSizeEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnOnSize event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_OnSizeEvent
    {
        
        /// <summary>
        /// handleToWindow is returned from the class after the event is invoked
        /// </summary>
        public int handleToWindow;
        
        /// <summary>
        /// changeInX is returned from the class after the event is invoked
        /// </summary>
        public int changeInX;
        
        /// <summary>
        /// changeInY is returned from the class after the event is invoked
        /// </summary>
        public int changeInY;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_OnSizeEvent(int handleToWindow, int changeInX, int changeInY)
        {
            // These are stored as amounts of change, not as the new size.
            this.handleToWindow = handleToWindow;
            this.changeInX = changeInX;
            this.changeInY = changeInY;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnGainedFocus
    /// </summary>
    public delegate void _DGMEventControlEvents_GainedFocusEventHandler(object sender, _DGMEventControlEvents_GainedFocusEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnGainedFocus event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_GainedFocusEvent
    {
        
        /// <summary>
        /// newMapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object newMapviewDispatch;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_GainedFocusEvent(object newMapviewDispatch)
        {
            // The view that gained focus is stored as a plain object.
            this.newMapviewDispatch = newMapviewDispatch;
        }
    }

    /// <summary>
    /// Delegate used to field events generated by the
    /// method OnLostFocus
    /// </summary>
    public delegate void _DGMEventControlEvents_LostFocusEventHandler(object sender, _DGMEventControlEvents_LostFocusEvent e);
    
    /// <summary>
    /// This is the object that is returned when the OnLostFocus event
    /// is invoked
    /// </summary>
    public class _DGMEventControlEvents_LostFocusEvent
    {
        
        /// <summary>
        /// previousMapviewDispatch is returned from the class after the event is invoked
        /// </summary>
        public object previousMapviewDispatch;

        /// <summary>
        /// Constructor used to create an instance of the event class
        /// </summary>
        public _DGMEventControlEvents_LostFocusEvent(object previousMapviewDispatch)
        {
            // The view that lost focus is stored as a plain object.
            this.previousMapviewDispatch = previousMapviewDispatch;
        }
    }

    /// <summary>
    /// This class contains the event delegates for this event sink
    /// </summary>
    public class AxEventControlEventMulticaster : Pelrenor.GeoMedia.GMEventControlLib._DGMEventControlEvents
    {
        
        /// <summary>
        /// This is the wrapper whose Raise methods receive every event. It is set once in the
        /// constructor and never changed.
        /// </summary>
        private AxEventControl parent;
        
        /// <summary>
        /// This is the constructor for the delegate class which is used to handle events
        /// generated by the _DGMEventControlEvents class methods.
        /// </summary>
        public AxEventControlEventMulticaster(AxEventControl parent)
        {
            // Every event method dereferences parent, so a null passed here would make each
            // incoming event throw.
            this.parent = parent;
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnDeactivate. It receives the pView and a value which 
        /// indicates if the window is minimized. 
        /// </summary>
        public virtual void Deactivate(object pView, bool minimized)
        {
            // A new event object is created for each call, so a subscriber changing its public
            // fields does not affect later events.
            _DGMEventControlEvents_DeactivateEvent e = new _DGMEventControlEvents_DeactivateEvent(pView, minimized);
            // The wrapper is passed as the sender, not this multicaster, so subscribers see the
            // control they subscribed on.
            this.parent.RaiseOnDeactivate(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnActivate. It receives the pView, and indicates 
        /// if the activation came from a mouse click and if the window is minimized. 
        /// </summary>
        public virtual void Activate(object pView, bool fromClick, bool minimized)
        {
            // fromClick and minimized are copied into the event object unchanged.
            _DGMEventControlEvents_ActivateEvent e = new _DGMEventControlEvents_ActivateEvent(pView, fromClick, minimized);
            this.parent.RaiseOnActivate(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnWheelRotate. It receives the MapviewDispatch, the key
        /// pressed during the wheelrotate, the rotationDelta, and world 
        /// and window coordinates for the point on the mapview where the mouse is located
        /// at the time the event is generated.
        /// </summary>
        public virtual void WheelRotate(object mapviewDispatch, int key, int rotationDelta, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // The arguments are passed in the constructor's own order, window coordinates before
            // world coordinates. Swapping them would compile but give subscribers mixed-up values,
            // since all six are doubles.
            _DGMEventControlEvents_WheelRotateEvent e = new _DGMEventControlEvents_WheelRotateEvent(mapviewDispatch, key, rotationDelta, windowX, windowY, windowZ, worldX, worldY, worldZ);
            this.parent.RaiseOnWheelRotate(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnClose. It receives the window's handle. 
        /// </summary>
        public virtual void Close(int handleToWindow)
        {
            // Only the window handle is carried. It is an int as received from the control.
            _DGMEventControlEvents_CloseEvent e = new _DGMEventControlEvents_CloseEvent(handleToWindow);
            this.parent.RaiseOnClose(parent, e);
        }

        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnKeyDown. It receives the key code that was pressed 
        /// and the modifier (SHIFT) key state. 
        /// </summary>
        public virtual void KeyDown(object mapviewDispatch, int keyCode, int shiftState)
        {
            // keyCode and shiftState are passed on unchanged. No mapping to Forms Keys values is
            // done.
            _DGMEventControlEvents_KeyDownEvent e = new _DGMEventControlEvents_KeyDownEvent(mapviewDispatch, keyCode, shiftState);
            this.parent.RaiseOnKeyDownEvent(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnKeyPress. It receives the key code that was pressed. 
        /// </summary>
        public virtual void KeyPress(object mapviewDispatch, int keyCode)
        {
            // Only the key code is carried. No modifier state comes with this event.
            _DGMEventControlEvents_KeyPressEvent e = new _DGMEventControlEvents_KeyPressEvent(mapviewDispatch, keyCode);
            this.parent.RaiseOnKeyPressEvent(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnKeyUp. It receives the key code that was released 
        /// and the modifier (SHIFT) key state. 
        /// </summary>
        public virtual void KeyUp(object mapviewDispatch, int keyCode, int shiftState)
        {
            // keyCode and shiftState are passed on unchanged.
            _DGMEventControlEvents_KeyUpEvent e = new _DGMEventControlEvents_KeyUpEvent(mapviewDispatch, keyCode, shiftState);
            this.parent.RaiseOnKeyUpEvent(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnMouseDown. It receives the action button, modifier (SHIFT) key 
        /// state, and world and window coordinates for the point on the mapview where the 
        /// event occurred. 
        /// </summary>
        public virtual void MouseDown(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // Same order as the constructor. button, key and the six coordinates are handed on
            // unchanged, with no conversion between window and world space.
            _DGMEventControlEvents_MouseDownEvent e = new _DGMEventControlEvents_MouseDownEvent(mapviewDispatch, button, key, windowX, windowY, windowZ, worldX, worldY, worldZ);
            this.parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnMouseMove. It receives the buttons pressed, 
        /// the modifier (SHIFT) key state, and world 
        /// and window coordinates for the point on the mapview where the 
        /// event occurred. 
        /// </summary>
        public virtual void MouseMove(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // Fires for every move the control reports, so work done in subscribers runs at the
            // control's event rate.
            _DGMEventControlEvents_MouseMoveEvent e = new _DGMEventControlEvents_MouseMoveEvent(mapviewDispatch, button, key, windowX, windowY, windowZ, worldX, worldY, worldZ);
            this.parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnClick. It receives the action button, modifier (SHIFT) key 
        /// state, and world and window coordinates for the point on the mapview where the 
        /// event occurred. 
        /// </summary>
        public virtual void Click(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // Arguments go to the event object in constructor order, unchanged.
            _DGMEventControlEvents_ClickEvent e = new _DGMEventControlEvents_ClickEvent(mapviewDispatch, button, key, windowX, windowY, windowZ, worldX, worldY, worldZ);
            this.parent.RaiseOnClickEvent(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnMouseUp. It receives the action button, modifier (SHIFT) key 
        /// state, and world and window coordinates for the point on the mapview where the 
        /// event occurred. 
        /// </summary>
        public virtual void MouseUp(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // Arguments go to the event object in constructor order, unchanged.
            _DGMEventControlEvents_MouseUpEvent e = new _DGMEventControlEvents_MouseUpEvent(mapviewDispatch, button, key, windowX, windowY, windowZ, worldX, worldY, worldZ);
            this.parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnDblClick. It receives the action button, modifier (SHIFT) key 
        /// state, and world and window coordinates for the point on the mapview where the 
        /// event occurred. 
        /// </summary>
        public virtual void DblClick(object mapviewDispatch, int button, int key, double windowX, double windowY, double windowZ, double worldX, double worldY, double worldZ)
        {
            // Arguments go to the event object in constructor order, unchanged.
            _DGMEventControlEvents_DblClickEvent e = new _DGMEventControlEvents_DblClickEvent(mapviewDispatch, button, key, windowX, windowY, windowZ, worldX, worldY, worldZ);
            this.parent.RaiseOnDblClick(parent, e);
        }

        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnDestroy. It receives the window's handle.
        /// </summary>
        public virtual void Destroy(int handleToWindow)
        {
            // Only the window handle is carried.
            _DGMEventControlEvents_DestroyEvent e = new _DGMEventControlEvents_DestroyEvent(handleToWindow);
            this.parent.RaiseOnDestroy(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnMove. It receives the window's handle and its
        /// position along the X, Y, and Z axis. 
        /// </summary>
        public virtual void Move(int handleToWindow, int windowX, int windowY, int windowZ)
        {
            // Unlike the mouse events, the move position here is integers. It is passed on as
            // received.
            _DGMEventControlEvents_MoveEvent e = new _DGMEventControlEvents_MoveEvent(handleToWindow, windowX, windowY, windowZ);
            this.parent.RaiseOnMoveEvent(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnOnSize. It receives the window's handle and the amounts
        /// of the change in size along the X and Y axis. 
        /// </summary>
        public virtual void OnSize(int handleToWindow, int changeInX, int changeInY)
        {
            // changeInX and changeInY are passed on as received. They are amounts of change, not
            // the new size.
            _DGMEventControlEvents_OnSizeEvent e = new _DGMEventControlEvents_OnSizeEvent(handleToWindow, changeInX, changeInY);
            this.parent.RaiseOnOnSize(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnGainedFocus. It receives the gaining mapview. 
        /// </summary>
        public virtual void GainedFocus(object newMapviewDispatch)
        {
            // The view is handed on as a plain object, as received from the control.
            _DGMEventControlEvents_GainedFocusEvent e = new _DGMEventControlEvents_GainedFocusEvent(newMapviewDispatch);
            this.parent.RaiseOnGainedFocus(parent, e);
        }
        
        /// <summary>
        /// This event is fired from the _DGMEventControlEvents
        /// method OnLostFocus. It receives the losing mapview. 
        /// </summary>
        public virtual void LostFocus(object previousMapviewDispatch)
        {
            // The view is handed on as a plain object, as received from the control.
            _DGMEventControlEvents_LostFocusEvent e = new _DGMEventControlEvents_LostFocusEvent(previousMapviewDispatch);
            this.parent.RaiseOnLostFocusEvent(parent, e);
        }
    }
}
