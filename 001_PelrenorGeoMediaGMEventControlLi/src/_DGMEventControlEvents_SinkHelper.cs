/*
 * Relays the callbacks of the _DGMEventControlEvents interface to managed delegates. Each
 * interface method checks its matching delegate field and, if one is set, calls it with the same
 * arguments in the same order; if none is set, the callback does nothing. The delegate fields are
 * public, so code in the same assembly creates the helper and then assigns or combines handlers
 * directly on the fields. No method reads or changes any field other than its own delegate.
 */
namespace Pelrenor.GeoMedia.GMEventControlLib
{
/// <summary>
/// ClassInterfaceType.None keeps COM interop from generating a class interface, so COM clients
/// reach this object only through the interfaces it implements, here _DGMEventControlEvents.
/// </summary>
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
public sealed class _DGMEventControlEvents_SinkHelper : _DGMEventControlEvents

    {
        /// <summary>
        /// One delegate per interface method. A null field means that event is dropped. A combined
        /// (multicast) delegate calls every handler in the order they were added.
        /// </summary>
        public _DGMEventControlEvents_DeactivateEventHandler m_DeactivateDelegate;
        public _DGMEventControlEvents_ActivateEventHandler m_ActivateDelegate;
        public _DGMEventControlEvents_WheelRotateEventHandler m_WheelRotateDelegate;
        public _DGMEventControlEvents_CloseEventHandler m_CloseDelegate;
        public _DGMEventControlEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _DGMEventControlEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _DGMEventControlEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _DGMEventControlEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _DGMEventControlEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DGMEventControlEvents_ClickEventHandler m_ClickDelegate;
        public _DGMEventControlEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _DGMEventControlEvents_DblClickEventHandler m_DblClickDelegate;
        public _DGMEventControlEvents_DestroyEventHandler m_DestroyDelegate;
        public _DGMEventControlEvents_MoveEventHandler m_MoveDelegate;
        public _DGMEventControlEvents_OnSizeEventHandler m_OnSizeDelegate;
        public _DGMEventControlEvents_GainedFocusEventHandler m_GainedFocusDelegate;
        public _DGMEventControlEvents_LostFocusEventHandler m_LostFocusDelegate;
        /// <summary>
        /// Integer kept with the delegates. The constructor sets it to zero and no method in this
        /// class reads or writes it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Each handler is called on the thread that raised the callback. An exception thrown by a
        /// handler propagates out of this method to whoever raised the event.
        /// </summary>
        public void Deactivate(object source, bool state)
        {
            if (m_DeactivateDelegate != null)
            {
                m_DeactivateDelegate(source, state);
                return;
            }
        }

        /// <summary>
        /// Both flags are passed through unchanged, in the order received.
        /// </summary>
        public void Activate(object source, bool firstState, bool secondState)
        {
            if (m_ActivateDelegate != null)
            {
                m_ActivateDelegate(source, firstState, secondState);
                return;
            }
        }

        /// <summary>
        /// The wheel and mouse callbacks share one nine-argument shape: source, button, shift,
        /// three window coordinates and three map coordinates. Each is forwarded without conversion
        /// or validation.
        /// </summary>
        public void WheelRotate(object source, int button, int shift, double windowX, double windowY, double windowZ, double mapX, double mapY, double mapZ)
        {
            if (m_WheelRotateDelegate != null)
            {
                m_WheelRotateDelegate(source, button, shift, windowX, windowY, windowZ, mapX, mapY, mapZ);
                return;
            }
        }

        /// <summary>
        /// Close and Destroy pass only an integer handle, with no source object, unlike the input
        /// callbacks.
        /// </summary>
        public void Close(int handle)
        {
            if (m_CloseDelegate != null)
            {
                m_CloseDelegate(handle);
                return;
            }
        }

        /// <summary>
        /// KeyDown and KeyUp forward the key code and shift value as received, with no mapping to
        /// managed key enumerations.
        /// </summary>
        public void KeyDown(object source, int keyCode, int shift)
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate(source, keyCode, shift);
                return;
            }
        }

        /// <summary>
        /// The character value arrives as an int and is forwarded as is, not converted to a char.
        /// </summary>
        public void KeyPress(object source, int keyAscii)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate(source, keyAscii);
                return;
            }
        }

        public void KeyUp(object source, int keyCode, int shift)
        {
            if (m_KeyUpDelegate != null)
            {
                m_KeyUpDelegate(source, keyCode, shift);
                return;
            }
        }

        /// <summary>
        /// The handler sees the same coordinates the caller supplied. For example, windowX 120.5
        /// and mapX 4500.0 reach the delegate unchanged.
        /// </summary>
        public void MouseDown(object source, int button, int shift, double windowX, double windowY, double windowZ, double mapX, double mapY, double mapZ)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(source, button, shift, windowX, windowY, windowZ, mapX, mapY, mapZ);
                return;
            }
        }

        public void MouseMove(object source, int button, int shift, double windowX, double windowY, double windowZ, double mapX, double mapY, double mapZ)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(source, button, shift, windowX, windowY, windowZ, mapX, mapY, mapZ);
                return;
            }
        }

        public void Click(object source, int button, int shift, double windowX, double windowY, double windowZ, double mapX, double mapY, double mapZ)
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate(source, button, shift, windowX, windowY, windowZ, mapX, mapY, mapZ);
                return;
            }
        }

        public void MouseUp(object source, int button, int shift, double windowX, double windowY, double windowZ, double mapX, double mapY, double mapZ)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(source, button, shift, windowX, windowY, windowZ, mapX, mapY, mapZ);
                return;
            }
        }

        public void DblClick(object source, int button, int shift, double windowX, double windowY, double windowZ, double mapX, double mapY, double mapZ)
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate(source, button, shift, windowX, windowY, windowZ, mapX, mapY, mapZ);
                return;
            }
        }

        /// <summary>
        /// This only relays the callback and does not clear any delegate field, so handlers stay
        /// attached after it runs.
        /// </summary>
        public void Destroy(int handle)
        {
            if (m_DestroyDelegate != null)
            {
                m_DestroyDelegate(handle);
                return;
            }
        }

        /// <summary>
        /// The four edge values are forwarded as separate ints, not combined into a rectangle.
        /// </summary>
        public void Move(int left, int top, int right, int bottom)
        {
            if (m_MoveDelegate != null)
            {
                m_MoveDelegate(left, top, right, bottom);
                return;
            }
        }

        /// <summary>
        /// sizeType, width and height are forwarded without checking; zero or negative sizes reach
        /// the handler as received.
        /// </summary>
        public void OnSize(int sizeType, int width, int height)
        {
            if (m_OnSizeDelegate != null)
            {
                m_OnSizeDelegate(sizeType, width, height);
                return;
            }
        }

        /// <summary>
        /// Focus callbacks carry only the source object.
        /// </summary>
        public void GainedFocus(object source)
        {
            if (m_GainedFocusDelegate != null)
            {
                m_GainedFocusDelegate(source);
                return;
            }
        }

        public void LostFocus(object source)
        {
            if (m_LostFocusDelegate != null)
            {
                m_LostFocusDelegate(source);
                return;
            }
        }

        /// <summary>
        /// Being internal, only code in this assembly can create the helper.
        /// </summary>
        internal _DGMEventControlEvents_SinkHelper()
        {
            // All delegates start null, so every callback is a no-op until a handler is assigned
            // to its field.
            m_dwCookie = 0;
            m_DeactivateDelegate = null;
            m_ActivateDelegate = null;
            m_WheelRotateDelegate = null;
            m_CloseDelegate = null;
            m_KeyDownDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyUpDelegate = null;
            m_MouseDownDelegate = null;
            m_MouseMoveDelegate = null;
            m_ClickDelegate = null;
            m_MouseUpDelegate = null;
            m_DblClickDelegate = null;
            m_DestroyDelegate = null;
            m_MoveDelegate = null;
            m_OnSizeDelegate = null;
            m_GainedFocusDelegate = null;
            m_LostFocusDelegate = null;
        }
    }
}
