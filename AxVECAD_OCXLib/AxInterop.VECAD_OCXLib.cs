/*
 * Hosts an ActiveX drawing control inside a Windows Forms control by deriving from
 * VecadStub.VecadHost and passing the control's class ID to the base constructor. The control's
 * callbacks are exposed as .NET events. Each event is backed by a private delegate field that its
 * synchronized add and remove accessors rebuild with Delegate.Combine and Delegate.Remove. Method
 * calls go the other way: each public virtual method checks the shared ocx field and, when it is
 * set, forwards its arguments unchanged to the control's dispatch interface and returns the
 * control's result. Calls made while ocx is null throw InvalidActiveXStateException, so the
 * methods work only while the control is active.
 */
namespace AxVECAD_OCXLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;

    [DefaultEvent("RegenEvent"), AxHost.ClsidAttribute("{2DE52D6E-FBD2-43BD-82C7-11C099216131}"), DesignTimeVisible(true)]
    public partial class AxVecad : VecadStub.VecadHost
    {
        /// <summary>
        /// Holds the running control's dispatch interface. While it is null every forwarding method
        /// throws InvalidActiveXStateException rather than calling into an inactive control, so any
        /// new wrapper method should begin with the same null check.
        /// </summary>
        private VECAD_OCXLib._DVecad ocx;
        /// <summary>
        /// Receives the control's event callbacks and raises them as the .NET events declared
        /// below. It is kept in a field so it is not collected while the control still refers to
        /// it.
        /// </summary>
        private AxVecadEventMulticaster eventMulticaster;
        /// <summary>
        /// Connection point cookie for the event sink. Tearing it down ends delivery of the
        /// control's events to this wrapper.
        /// </summary>
        private VecadStub.VecadHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Each private field from here on holds the invocation list of the public event whose name
        /// is the field name without its final Event. In the code shown, only the add and remove
        /// accessors assign these fields. Delegates are immutable, so each subscription stores a
        /// new list in the field instead of changing the old one. A copy of the field taken earlier
        /// keeps the handlers it had at that moment.
        /// </summary>
        private _DVecadEvents_CCmdLBUpEventHandler CCmdLBUpEvent;
        private _DVecadEvents_CCmdRBDownEventHandler CCmdRBDownEvent;
        private _DVecadEvents_CCmdMouseMoveEventHandler CCmdMouseMoveEvent;
        private _DVecadEvents_CCmdRedrawEventHandler CCmdRedrawEvent;
        private _DVecadEvents_CCmdPutValueEventHandler CCmdPutValueEvent;
        private _DVecadEvents_CEntGetNameEventHandler CEntGetNameEvent;
        private _DVecadEvents_CEntGetPropsEventHandler CEntGetPropsEvent;
        private _DVecadEvents_CEntPutPropEventHandler CEntPutPropEvent;
        private _DVecadEvents_CEntGetExtsEventHandler CEntGetExtsEvent;
        private _DVecadEvents_CEntNumGripsEventHandler CEntNumGripsEvent;
        private _DVecadEvents_CEntGetGripEventHandler CEntGetGripEvent;
        private _DVecadEvents_CEntMoveGripEventHandler CEntMoveGripEvent;
        private _DVecadEvents_CEntMoveEventHandler CEntMoveEvent;
        private _DVecadEvents_CEntRotateEventHandler CEntRotateEvent;
        private _DVecadEvents_CEntScaleEventHandler CEntScaleEvent;
        private _DVecadEvents_CEntMirrorEventHandler CEntMirrorEvent;
        private _DVecadEvents_CEntDisplayEventHandler CEntDisplayEvent;
        /// <summary>
        /// The event here is already named RegenEvent, so its field takes a second Event suffix.
        /// Each accessor reads and writes its field by name, so renaming an event also means
        /// renaming the field inside both of its accessors.
        /// </summary>
        private _DVecadEvents_RegenEventHandler RegenEventEvent;
        private _DVecadEvents_LoadSaveEventHandler LoadSaveEvent;
        private _DVecadEvents_PaintEventHandler PaintEventEvent;
        private _DVecadEvents_DistanceEventHandler DistanceEvent;
        private _DVecadEvents_AreaEventHandler AreaEvent;
        private _DVecadEvents_DrawImageEventHandler DrawImageEvent;
        private _DVecadEvents_SaveDibEventHandler SaveDibEvent;
        /// <summary>
        /// This one event uses the plain EventHandler type while every other event uses its own
        /// _DVecadEvents handler type. Subscribers must therefore match the EventHandler signature.
        /// </summary>
        private EventHandler SelCodepageEvent;
        private _DVecadEvents_FontReplaceEventHandler FontReplaceEvent;
        private _DVecadEvents_PromptEventHandler PromptEvent;
        private _DVecadEvents_SelPageEventHandler SelPageEvent;
        /// <summary>
        /// The doubled suffix also applies to the MouseDown, MouseUp, KeyDown, Execute and Engrave
        /// fields that follow, because each of those events already ends in Event.
        /// </summary>
        private _DVecadEvents_MouseMoveEventHandler MouseMoveEventEvent;
        private _DVecadEvents_MouseDownEventHandler MouseDownEventEvent;
        private _DVecadEvents_MouseUpEventHandler MouseUpEventEvent;
        private _DVecadEvents_KeyDownEventHandler KeyDownEventEvent;
        private _DVecadEvents_EntChangeEventHandler EntChangeEvent;
        private _DVecadEvents_EntCreateEventHandler EntCreateEvent;
        private _DVecadEvents_ExecuteEventHandler ExecuteEventEvent;
        private _DVecadEvents_GripDragEventHandler GripDragEvent;
        private _DVecadEvents_GripMoveEventHandler GripMoveEvent;
        private _DVecadEvents_CmdStartEventHandler CmdStartEvent;
        private _DVecadEvents_CmdLBDownEventHandler CmdLBDownEvent;
        private _DVecadEvents_CmdFinishEventHandler CmdFinishEvent;
        private _DVecadEvents_EntSelectEventHandler EntSelectEvent;
        private _DVecadEvents_MouseDblClkEventHandler MouseDblClkEvent;
        private _DVecadEvents_ViewEventHandler ViewEvent;
        private _DVecadEvents_EngraveEventHandler EngraveEventEvent;
        private _DVecadEvents_EntEraseEventHandler EntEraseEvent;
        private _DVecadEvents_EntMoveEventHandler EntMoveEvent;
        /// <summary>
        /// These three CCmd fields sit apart from the other CCmd fields near the top. Field order
        /// has no effect, because each event reaches its field by name and never by position.
        /// </summary>
        private _DVecadEvents_CCmdStartEventHandler CCmdStartEvent;
        private _DVecadEvents_CCmdFinishEventHandler CCmdFinishEvent;
        private _DVecadEvents_CCmdLBDownEventHandler CCmdLBDownEvent;

        /// <summary>
        /// Passes the class ID to AxHost, which creates the ActiveX control. This string must match
        /// the ClsidAttribute on the class, or the designer and the runtime would refer to
        /// different controls.
        /// </summary>
        public AxVecad() : 
                base("2DE52D6E-FBD2-43BD-82C7-11C099216131")
        {
            // Lets AxHost show the control's About box through AboutBox below. That call throws
            // while the control is not active, in the same way as every other forwarded method.
            this.SetAboutBoxDelegate(new VecadStub.VecadHost.AboutBoxDelegate(this.AboutBox));
        }

        /// <summary>
        /// Every event follows the same pattern. The add and remove accessors are Synchronized, so
        /// they lock on this instance, and they combine into or remove from a private delegate
        /// field. A handler added twice is called twice, removing one that was never added does
        /// nothing, and the field is null when no handler is attached.
        /// </summary>
        public event _DVecadEvents_CCmdLBUpEventHandler CCmdLBUp
        {
            // Synchronized makes read-modify-write of the delegate field atomic per instance.
            // Without it, two threads subscribing at once could lose a handler.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine with a null field yields just the new delegate, so no null
                // check is needed here.
                this.CCmdLBUpEvent = (_DVecadEvents_CCmdLBUpEventHandler) System.Delegate.Combine(this.CCmdLBUpEvent, value);
            }
            // The remove accessor takes the same per-instance lock as add, and so do the accessors
            // of every other event in the class. Subscribing to one event therefore waits while
            // another thread changes a different one. Outside code that locks on the control
            // instance also blocks all of these accessors until it releases the lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove takes out the last occurrence of the given handler. When it
                // removes the only handler the field becomes null.
                this.CCmdLBUpEvent = (_DVecadEvents_CCmdLBUpEventHandler) System.Delegate.Remove(this.CCmdLBUpEvent, value);
            }
        }

        /// <summary>
        /// Worked example of the shared add and remove logic: adding h1, h2 and then h1 again
        /// yields the list h1, h2, h1, and invoking it runs the handlers in that order because
        /// Combine appends. One remove of h1 leaves h1, h2, and a second remove of h1 leaves h2
        /// alone.
        /// </summary>
        public event _DVecadEvents_CCmdRBDownEventHandler CCmdRBDown
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Passing null as value leaves the field unchanged, because Combine returns the
                // other operand when one side is null. Subscribing null is therefore a no-op
                // rather than an error.
                this.CCmdRBDownEvent = (_DVecadEvents_CCmdRBDownEventHandler) System.Delegate.Combine(this.CCmdRBDownEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove with a null value returns the field unchanged. Removing from a
                // null field yields null. Neither case throws.
                this.CCmdRBDownEvent = (_DVecadEvents_CCmdRBDownEventHandler) System.Delegate.Remove(this.CCmdRBDownEvent, value);
            }
        }

        public event _DVecadEvents_CCmdMouseMoveEventHandler CCmdMouseMove
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // The cast back to the handler type is needed because Combine and Remove are
                // declared to return System.Delegate. It cannot fail here, since the value
                // parameter is typed to match the field, so both operands share the handler type.
                this.CCmdMouseMoveEvent = (_DVecadEvents_CCmdMouseMoveEventHandler) System.Delegate.Combine(this.CCmdMouseMoveEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CCmdMouseMoveEvent = (_DVecadEvents_CCmdMouseMoveEventHandler) System.Delegate.Remove(this.CCmdMouseMoveEvent, value);
            }
        }

        public event _DVecadEvents_CCmdRedrawEventHandler CCmdRedraw
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CCmdRedrawEvent = (_DVecadEvents_CCmdRedrawEventHandler) System.Delegate.Combine(this.CCmdRedrawEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CCmdRedrawEvent = (_DVecadEvents_CCmdRedrawEventHandler) System.Delegate.Remove(this.CCmdRedrawEvent, value);
            }
        }

        public event _DVecadEvents_CCmdPutValueEventHandler CCmdPutValue
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CCmdPutValueEvent = (_DVecadEvents_CCmdPutValueEventHandler) System.Delegate.Combine(this.CCmdPutValueEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CCmdPutValueEvent = (_DVecadEvents_CCmdPutValueEventHandler) System.Delegate.Remove(this.CCmdPutValueEvent, value);
            }
        }

        /// <summary>
        /// Unlike the forwarding methods, these event accessors never touch ocx. Handlers can be
        /// attached or removed before the control is active or after ocx is cleared, and nothing in
        /// an accessor throws InvalidActiveXStateException.
        /// </summary>
        public event _DVecadEvents_CEntGetNameEventHandler CEntGetName
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntGetNameEvent = (_DVecadEvents_CEntGetNameEventHandler) System.Delegate.Combine(this.CEntGetNameEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntGetNameEvent = (_DVecadEvents_CEntGetNameEventHandler) System.Delegate.Remove(this.CEntGetNameEvent, value);
            }
        }

        public event _DVecadEvents_CEntGetPropsEventHandler CEntGetProps
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntGetPropsEvent = (_DVecadEvents_CEntGetPropsEventHandler) System.Delegate.Combine(this.CEntGetPropsEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntGetPropsEvent = (_DVecadEvents_CEntGetPropsEventHandler) System.Delegate.Remove(this.CEntGetPropsEvent, value);
            }
        }

        public event _DVecadEvents_CEntPutPropEventHandler CEntPutProp
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntPutPropEvent = (_DVecadEvents_CEntPutPropEventHandler) System.Delegate.Combine(this.CEntPutPropEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntPutPropEvent = (_DVecadEvents_CEntPutPropEventHandler) System.Delegate.Remove(this.CEntPutPropEvent, value);
            }
        }

        public event _DVecadEvents_CEntGetExtsEventHandler CEntGetExts
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntGetExtsEvent = (_DVecadEvents_CEntGetExtsEventHandler) System.Delegate.Combine(this.CEntGetExtsEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntGetExtsEvent = (_DVecadEvents_CEntGetExtsEventHandler) System.Delegate.Remove(this.CEntGetExtsEvent, value);
            }
        }

        /// <summary>
        /// Attaching a handler sends nothing to the control. The accessor only changes the delegate
        /// field held by this wrapper.
        /// </summary>
        public event _DVecadEvents_CEntNumGripsEventHandler CEntNumGrips
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntNumGripsEvent = (_DVecadEvents_CEntNumGripsEventHandler) System.Delegate.Combine(this.CEntNumGripsEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntNumGripsEvent = (_DVecadEvents_CEntNumGripsEventHandler) System.Delegate.Remove(this.CEntNumGripsEvent, value);
            }
        }

        public event _DVecadEvents_CEntGetGripEventHandler CEntGetGrip
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntGetGripEvent = (_DVecadEvents_CEntGetGripEventHandler) System.Delegate.Combine(this.CEntGetGripEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntGetGripEvent = (_DVecadEvents_CEntGetGripEventHandler) System.Delegate.Remove(this.CEntGetGripEvent, value);
            }
        }

        public event _DVecadEvents_CEntMoveGripEventHandler CEntMoveGrip
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntMoveGripEvent = (_DVecadEvents_CEntMoveGripEventHandler) System.Delegate.Combine(this.CEntMoveGripEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntMoveGripEvent = (_DVecadEvents_CEntMoveGripEventHandler) System.Delegate.Remove(this.CEntMoveGripEvent, value);
            }
        }

        /// <summary>
        /// CEntMove and the EntMove event near the end of the class are separate events with
        /// separate fields and handler types. A handler attached to one is not called for the
        /// other.
        /// </summary>
        public event _DVecadEvents_CEntMoveEventHandler CEntMove
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntMoveEvent = (_DVecadEvents_CEntMoveEventHandler) System.Delegate.Combine(this.CEntMoveEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntMoveEvent = (_DVecadEvents_CEntMoveEventHandler) System.Delegate.Remove(this.CEntMoveEvent, value);
            }
        }

        public event _DVecadEvents_CEntRotateEventHandler CEntRotate
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntRotateEvent = (_DVecadEvents_CEntRotateEventHandler) System.Delegate.Combine(this.CEntRotateEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntRotateEvent = (_DVecadEvents_CEntRotateEventHandler) System.Delegate.Remove(this.CEntRotateEvent, value);
            }
        }

        public event _DVecadEvents_CEntScaleEventHandler CEntScale
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntScaleEvent = (_DVecadEvents_CEntScaleEventHandler) System.Delegate.Combine(this.CEntScaleEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntScaleEvent = (_DVecadEvents_CEntScaleEventHandler) System.Delegate.Remove(this.CEntScaleEvent, value);
            }
        }

        public event _DVecadEvents_CEntMirrorEventHandler CEntMirror
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntMirrorEvent = (_DVecadEvents_CEntMirrorEventHandler) System.Delegate.Combine(this.CEntMirrorEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntMirrorEvent = (_DVecadEvents_CEntMirrorEventHandler) System.Delegate.Remove(this.CEntMirrorEvent, value);
            }
        }

        public event _DVecadEvents_CEntDisplayEventHandler CEntDisplay
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CEntDisplayEvent = (_DVecadEvents_CEntDisplayEventHandler) System.Delegate.Combine(this.CEntDisplayEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CEntDisplayEvent = (_DVecadEvents_CEntDisplayEventHandler) System.Delegate.Remove(this.CEntDisplayEvent, value);
            }
        }

        /// <summary>
        /// RegenEvent is the default event named in DefaultEvent, so a designer double-click wires
        /// up this handler.
        /// </summary>
        public event _DVecadEvents_RegenEventHandler RegenEvent
        {
            // Removing every handler returns the field to null, the same state it had before any
            // subscription. Any code that reads the field must allow for null at any time.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.RegenEventEvent = (_DVecadEvents_RegenEventHandler) System.Delegate.Combine(this.RegenEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.RegenEventEvent = (_DVecadEvents_RegenEventHandler) System.Delegate.Remove(this.RegenEventEvent, value);
            }
        }

        /// <summary>
        /// The lock only guards the assignment of the field. It does not decide which thread later
        /// runs the handlers that are stored in it.
        /// </summary>
        public event _DVecadEvents_LoadSaveEventHandler LoadSave
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.LoadSaveEvent = (_DVecadEvents_LoadSaveEventHandler) System.Delegate.Combine(this.LoadSaveEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.LoadSaveEvent = (_DVecadEvents_LoadSaveEventHandler) System.Delegate.Remove(this.LoadSaveEvent, value);
            }
        }

        /// <summary>
        /// The name ends in Event so it does not clash with the Control.Paint member inherited
        /// through AxHost. The backing field therefore ends in EventEvent.
        /// </summary>
        public event _DVecadEvents_PaintEventHandler PaintEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.PaintEventEvent = (_DVecadEvents_PaintEventHandler) System.Delegate.Combine(this.PaintEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.PaintEventEvent = (_DVecadEvents_PaintEventHandler) System.Delegate.Remove(this.PaintEventEvent, value);
            }
        }

        public event _DVecadEvents_DistanceEventHandler Distance
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.DistanceEvent = (_DVecadEvents_DistanceEventHandler) System.Delegate.Combine(this.DistanceEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.DistanceEvent = (_DVecadEvents_DistanceEventHandler) System.Delegate.Remove(this.DistanceEvent, value);
            }
        }

        public event _DVecadEvents_AreaEventHandler Area
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.AreaEvent = (_DVecadEvents_AreaEventHandler) System.Delegate.Combine(this.AreaEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.AreaEvent = (_DVecadEvents_AreaEventHandler) System.Delegate.Remove(this.AreaEvent, value);
            }
        }

        public event _DVecadEvents_DrawImageEventHandler DrawImage
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.DrawImageEvent = (_DVecadEvents_DrawImageEventHandler) System.Delegate.Combine(this.DrawImageEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.DrawImageEvent = (_DVecadEvents_DrawImageEventHandler) System.Delegate.Remove(this.DrawImageEvent, value);
            }
        }

        public event _DVecadEvents_SaveDibEventHandler SaveDib
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.SaveDibEvent = (_DVecadEvents_SaveDibEventHandler) System.Delegate.Combine(this.SaveDibEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.SaveDibEvent = (_DVecadEvents_SaveDibEventHandler) System.Delegate.Remove(this.SaveDibEvent, value);
            }
        }

        public event EventHandler SelCodepage
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // The cast is to EventHandler to match the field, so only a handler with the
                // (object, EventArgs) shape can be attached here. A handler of one of the
                // _DVecadEvents types will not compile against this event.
                this.SelCodepageEvent = (EventHandler) System.Delegate.Combine(this.SelCodepageEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.SelCodepageEvent = (EventHandler) System.Delegate.Remove(this.SelCodepageEvent, value);
            }
        }

        public event _DVecadEvents_FontReplaceEventHandler FontReplace
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.FontReplaceEvent = (_DVecadEvents_FontReplaceEventHandler) System.Delegate.Combine(this.FontReplaceEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.FontReplaceEvent = (_DVecadEvents_FontReplaceEventHandler) System.Delegate.Remove(this.FontReplaceEvent, value);
            }
        }

        public event _DVecadEvents_PromptEventHandler Prompt
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.PromptEvent = (_DVecadEvents_PromptEventHandler) System.Delegate.Combine(this.PromptEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.PromptEvent = (_DVecadEvents_PromptEventHandler) System.Delegate.Remove(this.PromptEvent, value);
            }
        }

        public event _DVecadEvents_SelPageEventHandler SelPage
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.SelPageEvent = (_DVecadEvents_SelPageEventHandler) System.Delegate.Combine(this.SelPageEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.SelPageEvent = (_DVecadEvents_SelPageEventHandler) System.Delegate.Remove(this.SelPageEvent, value);
            }
        }

        /// <summary>
        /// The mouse and key events carry an Event suffix so they do not clash with the MouseMove,
        /// MouseDown, MouseUp and KeyDown members inherited from Control.
        /// </summary>
        public event _DVecadEvents_MouseMoveEventHandler MouseMoveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.MouseMoveEventEvent = (_DVecadEvents_MouseMoveEventHandler) System.Delegate.Combine(this.MouseMoveEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseMoveEventEvent = (_DVecadEvents_MouseMoveEventHandler) System.Delegate.Remove(this.MouseMoveEventEvent, value);
            }
        }

        public event _DVecadEvents_MouseDownEventHandler MouseDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.MouseDownEventEvent = (_DVecadEvents_MouseDownEventHandler) System.Delegate.Combine(this.MouseDownEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseDownEventEvent = (_DVecadEvents_MouseDownEventHandler) System.Delegate.Remove(this.MouseDownEventEvent, value);
            }
        }

        public event _DVecadEvents_MouseUpEventHandler MouseUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.MouseUpEventEvent = (_DVecadEvents_MouseUpEventHandler) System.Delegate.Combine(this.MouseUpEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseUpEventEvent = (_DVecadEvents_MouseUpEventHandler) System.Delegate.Remove(this.MouseUpEventEvent, value);
            }
        }

        public event _DVecadEvents_KeyDownEventHandler KeyDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.KeyDownEventEvent = (_DVecadEvents_KeyDownEventHandler) System.Delegate.Combine(this.KeyDownEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.KeyDownEventEvent = (_DVecadEvents_KeyDownEventHandler) System.Delegate.Remove(this.KeyDownEventEvent, value);
            }
        }

        public event _DVecadEvents_EntChangeEventHandler EntChange
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.EntChangeEvent = (_DVecadEvents_EntChangeEventHandler) System.Delegate.Combine(this.EntChangeEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.EntChangeEvent = (_DVecadEvents_EntChangeEventHandler) System.Delegate.Remove(this.EntChangeEvent, value);
            }
        }

        public event _DVecadEvents_EntCreateEventHandler EntCreate
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.EntCreateEvent = (_DVecadEvents_EntCreateEventHandler) System.Delegate.Combine(this.EntCreateEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.EntCreateEvent = (_DVecadEvents_EntCreateEventHandler) System.Delegate.Remove(this.EntCreateEvent, value);
            }
        }

        /// <summary>
        /// The Event suffix keeps this name apart from any Execute method, and it follows the
        /// naming of the other renamed events.
        /// </summary>
        public event _DVecadEvents_ExecuteEventHandler ExecuteEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.ExecuteEventEvent = (_DVecadEvents_ExecuteEventHandler) System.Delegate.Combine(this.ExecuteEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.ExecuteEventEvent = (_DVecadEvents_ExecuteEventHandler) System.Delegate.Remove(this.ExecuteEventEvent, value);
            }
        }

        public event _DVecadEvents_GripDragEventHandler GripDrag
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.GripDragEvent = (_DVecadEvents_GripDragEventHandler) System.Delegate.Combine(this.GripDragEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.GripDragEvent = (_DVecadEvents_GripDragEventHandler) System.Delegate.Remove(this.GripDragEvent, value);
            }
        }

        public event _DVecadEvents_GripMoveEventHandler GripMove
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.GripMoveEvent = (_DVecadEvents_GripMoveEventHandler) System.Delegate.Combine(this.GripMoveEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.GripMoveEvent = (_DVecadEvents_GripMoveEventHandler) System.Delegate.Remove(this.GripMoveEvent, value);
            }
        }

        /// <summary>
        /// CmdStart and CmdFinish are separate from CCmdStart and CCmdFinish near the end of the
        /// class. Each event has its own field and handler type, so a handler on one does not run
        /// for the other.
        /// </summary>
        public event _DVecadEvents_CmdStartEventHandler CmdStart
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CmdStartEvent = (_DVecadEvents_CmdStartEventHandler) System.Delegate.Combine(this.CmdStartEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CmdStartEvent = (_DVecadEvents_CmdStartEventHandler) System.Delegate.Remove(this.CmdStartEvent, value);
            }
        }

        public event _DVecadEvents_CmdLBDownEventHandler CmdLBDown
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CmdLBDownEvent = (_DVecadEvents_CmdLBDownEventHandler) System.Delegate.Combine(this.CmdLBDownEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CmdLBDownEvent = (_DVecadEvents_CmdLBDownEventHandler) System.Delegate.Remove(this.CmdLBDownEvent, value);
            }
        }

        public event _DVecadEvents_CmdFinishEventHandler CmdFinish
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CmdFinishEvent = (_DVecadEvents_CmdFinishEventHandler) System.Delegate.Combine(this.CmdFinishEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CmdFinishEvent = (_DVecadEvents_CmdFinishEventHandler) System.Delegate.Remove(this.CmdFinishEvent, value);
            }
        }

        public event _DVecadEvents_EntSelectEventHandler EntSelect
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.EntSelectEvent = (_DVecadEvents_EntSelectEventHandler) System.Delegate.Combine(this.EntSelectEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.EntSelectEvent = (_DVecadEvents_EntSelectEventHandler) System.Delegate.Remove(this.EntSelectEvent, value);
            }
        }

        public event _DVecadEvents_MouseDblClkEventHandler MouseDblClk
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.MouseDblClkEvent = (_DVecadEvents_MouseDblClkEventHandler) System.Delegate.Combine(this.MouseDblClkEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseDblClkEvent = (_DVecadEvents_MouseDblClkEventHandler) System.Delegate.Remove(this.MouseDblClkEvent, value);
            }
        }

        public event _DVecadEvents_ViewEventHandler View
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.ViewEvent = (_DVecadEvents_ViewEventHandler) System.Delegate.Combine(this.ViewEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.ViewEvent = (_DVecadEvents_ViewEventHandler) System.Delegate.Remove(this.ViewEvent, value);
            }
        }

        public event _DVecadEvents_EngraveEventHandler EngraveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.EngraveEventEvent = (_DVecadEvents_EngraveEventHandler) System.Delegate.Combine(this.EngraveEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.EngraveEventEvent = (_DVecadEvents_EngraveEventHandler) System.Delegate.Remove(this.EngraveEventEvent, value);
            }
        }

        public event _DVecadEvents_EntEraseEventHandler EntErase
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.EntEraseEvent = (_DVecadEvents_EntEraseEventHandler) System.Delegate.Combine(this.EntEraseEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.EntEraseEvent = (_DVecadEvents_EntEraseEventHandler) System.Delegate.Remove(this.EntEraseEvent, value);
            }
        }

        public event _DVecadEvents_EntMoveEventHandler EntMove
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.EntMoveEvent = (_DVecadEvents_EntMoveEventHandler) System.Delegate.Combine(this.EntMoveEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.EntMoveEvent = (_DVecadEvents_EntMoveEventHandler) System.Delegate.Remove(this.EntMoveEvent, value);
            }
        }

        public event _DVecadEvents_CCmdStartEventHandler CCmdStart
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CCmdStartEvent = (_DVecadEvents_CCmdStartEventHandler) System.Delegate.Combine(this.CCmdStartEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CCmdStartEvent = (_DVecadEvents_CCmdStartEventHandler) System.Delegate.Remove(this.CCmdStartEvent, value);
            }
        }

        public event _DVecadEvents_CCmdFinishEventHandler CCmdFinish
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CCmdFinishEvent = (_DVecadEvents_CCmdFinishEventHandler) System.Delegate.Combine(this.CCmdFinishEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CCmdFinishEvent = (_DVecadEvents_CCmdFinishEventHandler) System.Delegate.Remove(this.CCmdFinishEvent, value);
            }
        }

        /// <summary>
        /// CCmdLBDown and the earlier CmdLBDown are also distinct events, backed by CCmdLBDownEvent
        /// and CmdLBDownEvent respectively.
        /// </summary>
        public event _DVecadEvents_CCmdLBDownEventHandler CCmdLBDown
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.CCmdLBDownEvent = (_DVecadEvents_CCmdLBDownEventHandler) System.Delegate.Combine(this.CCmdLBDownEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.CCmdLBDownEvent = (_DVecadEvents_CCmdLBDownEventHandler) System.Delegate.Remove(this.CCmdLBDownEvent, value);
            }
        }

        /// <summary>
        /// The flag is passed as an int, not a bool, and goes unchanged to the control. Its meaning
        /// for values other than 0 and 1 is left to the control.
        /// </summary>
        public virtual void AttPutBackward(int hEnt, int bBackward)
        {
            // Every forwarding method checks this first. The exception names the method and
            // reports it as a MethodInvoke, so the caller sees which call hit an inactive control.
            if (this.ocx == null)
            {
                // The check and throw come before any use of ocx, so a call on an inactive control
                // fails here with a managed exception instead of dereferencing null. The method
                // name in the exception is a string literal and must be changed by hand if the
                // method is renamed.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AttPutBackward", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // With ocx set, nothing is added or changed between the caller's arguments and the
            // control's. For example, AttPutBackward(5, 1) passes 5 and 1 exactly as given.
            this.ocx.AttPutBackward(hEnt, bBackward);
        }

        /// <summary>
        /// The method throws when ocx is null rather than returning false. A false result therefore
        /// always comes from the control itself and never means that the control was inactive.
        /// </summary>
        public virtual bool AttGetUpsideDown(int hEnt)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AttGetUpsideDown", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetUpsideDown(hEnt);
        }

        /// <summary>
        /// The flag is an int, as in AttPutBackward, while the matching getter returns bool.
        /// </summary>
        public virtual void AttPutUpsideDown(int hEnt, int bUpsideDown)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AttPutUpsideDown", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutUpsideDown(hEnt, bUpsideDown);
        }

        /// <summary>
        /// The wrapper keeps no copy of the mode, so each call returns what the control reports at
        /// that moment, not a value remembered from an earlier AttPutMode.
        /// </summary>
        public virtual int AttGetMode(int hEnt)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AttGetMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetMode(hEnt);
        }

        /// <summary>
        /// The mode value is passed through unchecked. The wrapper applies no range check.
        /// </summary>
        public virtual void AttPutMode(int hEnt, int mode)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AttPutMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutMode(hEnt, mode);
        }

        /// <summary>
        /// Both phEnt and pnEnts are passed by ref, and phEnt is a single int, not an array. How
        /// many handles the control writes, up to nMax, and where, depends on the control. Callers
        /// must size the receiving storage so it can hold the result.
        /// </summary>
        public virtual void GetEntitiesByPoint(int xwin, int ywin, ref int phEnt, ref int pnEnts, int nMax)
        {
            // The null check and throw come before the ref arguments are passed on. On an inactive
            // control, phEnt and pnEnts therefore keep the values the caller put in them. nMax is
            // forwarded without any check against the storage behind phEnt.
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetEntitiesByPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The ref arguments are marshalled in and out, so the caller's variables hold the
            // control's output after the call.
            this.ocx.GetEntitiesByPoint(xwin, ywin, ref phEnt, ref pnEnts, nMax);
        }

        /// <summary>
        /// Every method here is virtual, so a derived class can override one. Because ocx is
        /// private, an override cannot test or call it directly. It has to call the base method to
        /// reach the control, and so it keeps the inactive-control exception.
        /// </summary>
        public virtual double TextGetBoxWidth(int hEnt)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextGetBoxWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.TextGetBoxWidth(hEnt);
        }

        /// <summary>
        /// The coordinates come back through the three ref arguments. Their earlier values are
        /// passed in, and the control may overwrite them.
        /// </summary>
        public virtual void TextGetPoint0(int hEnt, ref double pX, ref double pY, ref double pZ)
        {
            // If the control is inactive, the throw happens before the call, so pX, pY and pZ
            // still hold the caller's values afterwards.
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextGetPoint0", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.TextGetPoint0(hEnt, ref pX, ref pY, ref pZ);
        }

        /// <summary>
        /// The offsets are 16-bit shorts, so each one is limited to -32768 through 32767. A larger
        /// int offset must be narrowed by the caller before the call.
        /// </summary>
        public virtual bool CbPaste(short dX, short dY, short dZ)
        {
            // Narrowing example: an int offset of 40000 cast to short in an unchecked context
            // becomes 40000 - 65536 = -25536, which turns a positive offset into a negative one.
            // In a checked context the same cast throws OverflowException.
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CbPaste", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CbPaste(dX, dY, dZ);
        }

        /// <summary>
        /// The mode is a plain int with no enumeration in the wrapper to limit its values. The
        /// meaning of each value, and the handling of values the control does not accept, rest with
        /// the control.
        /// </summary>
        public virtual void PutPointMode(int mode)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutPointMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PutPointMode(mode);
        }

        public virtual int GetPointMode()
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPointMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetPointMode();
        }

        /// <summary>
        /// The size is a double passed without a range check, so zero, negative, NaN or infinite
        /// values reach the control as given.
        /// </summary>
        public virtual void PutPointSize(double size)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutPointSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PutPointSize(size);
        }

        /// <summary>
        /// Nothing is cached in the wrapper. Each call asks the control for its current point size.
        /// </summary>
        public virtual double GetPointSize()
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPointSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetPointSize();
        }

        /// <summary>
        /// Only x and y are passed, so the test is two-dimensional. The result is what the control
        /// reports for entity hEnt.
        /// </summary>
        public virtual bool PlineContainPoint(int hEnt, double x, double y)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlineContainPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlineContainPoint(hEnt, x, y);
        }

        /// <summary>
        /// The method takes no arguments, so its result depends only on the control's current
        /// state.
        /// </summary>
        public virtual int SnapGetIndMode()
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SnapGetIndMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SnapGetIndMode();
        }

        /// <summary>
        /// Like every other hEnt parameter in this class, the handle is an int forwarded without
        /// validation. A stale or zero handle reaches the control unchanged.
        /// </summary>
        public virtual int EntityGetPageID(int hEnt)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EntityGetPageID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EntityGetPageID(hEnt);
        }

        /// <summary>
        /// The page ID is forwarded unchanged. The wrapper does not check whether the page exists.
        /// </summary>
        public virtual void EntityPutPageID(int hEnt, int pageID)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EntityPutPageID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EntityPutPageID(hEnt, pageID);
        }

        /// <summary>
        /// The window handle is an int, not an IntPtr. Passing a Control.Handle needs an explicit
        /// conversion, and on a 64-bit process that conversion can overflow.
        /// </summary>
        public virtual void NavReturnFocus(int bReturn, int hWnd)
        {
            // bReturn is an int flag like bBackward and bUpsideDown and is forwarded unchanged. On
            // a 64-bit process, an explicit conversion of an IntPtr to int throws
            // OverflowException before this method is reached when the handle value lies outside
            // the int range.
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NavReturnFocus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.NavReturnFocus(bReturn, hWnd);
        }

        /// <summary>
        /// The tolerance delta goes straight to the control. The returned int is the control's
        /// result and is not interpreted here.
        /// </summary>
        public virtual int SelJoin(double delta)
        {
            // A zero or negative delta is forwarded as is. The wrapper leaves the meaning of such
            // values to the control.
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelJoin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SelJoin(delta);
        }

        /// <summary>
        /// The window handle is an int, as in NavReturnFocus, so the same conversion limits apply.
        /// </summary>
        public virtual void NavSetLink(int hVecWnd)
        {
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NavSetLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.NavSetLink(hVecWnd);
        }

        /// <summary>
        /// This method is also registered as the AboutBox delegate in the constructor.
        /// </summary>
        public virtual void AboutBox()
        {
            // The constructor builds its delegate from this virtual method, and a delegate bound
            // to a virtual instance method dispatches virtually. A subclass override of AboutBox
            // is therefore what runs on that path as well.
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        /// The directory string is passed through as given. A null or empty value is not checked
        /// here.
        /// </summary>
        public virtual void SetDefaultDir(string szDir)
        {
            // A relative path is not resolved against the current directory here. The string
            // reaches the control exactly as the caller wrote it.
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDefaultDir", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetDefaultDir(szDir);
        }

        /// <summary>
        /// The returned string is whatever the control reports. It is neither normalized nor
        /// checked here.
        /// </summary>
        public virtual string GetDefaultDir()
        {
            // SetDefaultDir stores nothing in the wrapper, so this call always asks the control
            // and returns its answer unchanged.
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDefaultDir", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetDefaultDir();
        }
    }
}
