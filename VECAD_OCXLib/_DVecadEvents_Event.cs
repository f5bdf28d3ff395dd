/*
 * Declares the managed add and remove contract for events raised through the _DVecadEvents source
 * interface, with one add_/remove_ pair per event and each pair typed with that event's handler
 * delegate. ComEventInterface links it to _DVecadEvents, whose methods _DVecadEvents_SinkHelper
 * implements, and to _DVecadEvents_EventProvider, which supplies the accessor bodies.
 * ComVisible(false) keeps the interface out of what is exported to COM. Each sink method X calls
 * its m_XDelegate slot with its own arguments, so each handler's parameter list matches that sink
 * method's.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    /// <summary>
    /// The .NET event side of _DVecadEvents: an add and a remove accessor per method, each typed with
    /// its own handler delegate (as accessor methods, the form the provider's add_/remove_ methods
    /// implement). _DVecadEvents_EventProvider is the implementation that ComEventInterface names.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(_DVecadEvents), typeof(_DVecadEvents_EventProvider))]
    public interface _DVecadEvents_Event
    {
        /// <summary>
        /// Regen handlers receive the three ints the sink's Regen passes (Step, Percent, Counter),
        /// and each remove_ takes the same delegate type as its add_.
        /// </summary>
        void add_Regen(_DVecadEvents_RegenEventHandler securedDelegate);
        void remove_Regen(_DVecadEvents_RegenEventHandler securedDelegate);
        void add_LoadSave(_DVecadEvents_LoadSaveEventHandler securedDelegate);
        void remove_LoadSave(_DVecadEvents_LoadSaveEventHandler securedDelegate);
        /// <summary>
        /// Paint handlers get an int hDrawDC, the window width and height, four drawing bounds and
        /// a Scale, in the order the sink's Paint passes them.
        /// </summary>
        void add_Paint(_DVecadEvents_PaintEventHandler securedDelegate);
        void remove_Paint(_DVecadEvents_PaintEventHandler securedDelegate);
        void add_Distance(_DVecadEvents_DistanceEventHandler securedDelegate);
        void remove_Distance(_DVecadEvents_DistanceEventHandler securedDelegate);
        void add_Area(_DVecadEvents_AreaEventHandler securedDelegate);
        void remove_Area(_DVecadEvents_AreaEventHandler securedDelegate);
        void add_DrawImage(_DVecadEvents_DrawImageEventHandler securedDelegate);
        void remove_DrawImage(_DVecadEvents_DrawImageEventHandler securedDelegate);
        /// <summary>
        /// SaveDib handlers take their three int arguments by ref, so values they assign flow back
        /// through the sink to its caller.
        /// </summary>
        void add_SaveDib(_DVecadEvents_SaveDibEventHandler securedDelegate);
        void remove_SaveDib(_DVecadEvents_SaveDibEventHandler securedDelegate);
        /// <summary>
        /// SelCodepage handlers take no arguments, so the event carries no data.
        /// </summary>
        void add_SelCodepage(_DVecadEvents_SelCodepageEventHandler securedDelegate);
        void remove_SelCodepage(_DVecadEvents_SelCodepageEventHandler securedDelegate);
        void add_FontReplace(_DVecadEvents_FontReplaceEventHandler securedDelegate);
        void remove_FontReplace(_DVecadEvents_FontReplaceEventHandler securedDelegate);
        void add_Prompt(_DVecadEvents_PromptEventHandler securedDelegate);
        void remove_Prompt(_DVecadEvents_PromptEventHandler securedDelegate);
        void add_SelPage(_DVecadEvents_SelPageEventHandler securedDelegate);
        void remove_SelPage(_DVecadEvents_SelPageEventHandler securedDelegate);
        /// <summary>
        /// MouseMove, MouseDown, MouseUp and MouseDblClk all use one parameter shape: Button, Flags
        /// and window X and Y as ints, then drawing X, Y and Z as doubles.
        /// </summary>
        void add_MouseMove(_DVecadEvents_MouseMoveEventHandler securedDelegate);
        void remove_MouseMove(_DVecadEvents_MouseMoveEventHandler securedDelegate);
        void add_MouseDown(_DVecadEvents_MouseDownEventHandler securedDelegate);
        void remove_MouseDown(_DVecadEvents_MouseDownEventHandler securedDelegate);
        void add_MouseUp(_DVecadEvents_MouseUpEventHandler securedDelegate);
        void remove_MouseUp(_DVecadEvents_MouseUpEventHandler securedDelegate);
        /// <summary>
        /// KeyDown handlers receive VirtKey and Flags, then bCtrl and bShift as ints rather than
        /// bools.
        /// </summary>
        void add_KeyDown(_DVecadEvents_KeyDownEventHandler securedDelegate);
        void remove_KeyDown(_DVecadEvents_KeyDownEventHandler securedDelegate);
        void add_EntChange(_DVecadEvents_EntChangeEventHandler securedDelegate);
        void remove_EntChange(_DVecadEvents_EntChangeEventHandler securedDelegate);
        void add_EntCreate(_DVecadEvents_EntCreateEventHandler securedDelegate);
        void remove_EntCreate(_DVecadEvents_EntCreateEventHandler securedDelegate);
        void add_Execute(_DVecadEvents_ExecuteEventHandler securedDelegate);
        void remove_Execute(_DVecadEvents_ExecuteEventHandler securedDelegate);
        /// <summary>
        /// GripDrag and GripMove handlers receive hEnt and a grip index plus three ref doubles, so
        /// a handler can change the offsets the sink hands back.
        /// </summary>
        void add_GripDrag(_DVecadEvents_GripDragEventHandler securedDelegate);
        void remove_GripDrag(_DVecadEvents_GripDragEventHandler securedDelegate);
        void add_GripMove(_DVecadEvents_GripMoveEventHandler securedDelegate);
        void remove_GripMove(_DVecadEvents_GripMoveEventHandler securedDelegate);
        void add_CmdStart(_DVecadEvents_CmdStartEventHandler securedDelegate);
        void remove_CmdStart(_DVecadEvents_CmdStartEventHandler securedDelegate);
        /// <summary>
        /// CmdLBDown passes its point by ref, while CmdStart gets only Command and nSteps by value.
        /// </summary>
        void add_CmdLBDown(_DVecadEvents_CmdLBDownEventHandler securedDelegate);
        void remove_CmdLBDown(_DVecadEvents_CmdLBDownEventHandler securedDelegate);
        void add_CmdFinish(_DVecadEvents_CmdFinishEventHandler securedDelegate);
        void remove_CmdFinish(_DVecadEvents_CmdFinishEventHandler securedDelegate);
        void add_EntSelect(_DVecadEvents_EntSelectEventHandler securedDelegate);
        void remove_EntSelect(_DVecadEvents_EntSelectEventHandler securedDelegate);
        void add_MouseDblClk(_DVecadEvents_MouseDblClkEventHandler securedDelegate);
        void remove_MouseDblClk(_DVecadEvents_MouseDblClkEventHandler securedDelegate);
        void add_View(_DVecadEvents_ViewEventHandler securedDelegate);
        void remove_View(_DVecadEvents_ViewEventHandler securedDelegate);
        void add_Engrave(_DVecadEvents_EngraveEventHandler securedDelegate);
        void remove_Engrave(_DVecadEvents_EngraveEventHandler securedDelegate);
        void add_EntErase(_DVecadEvents_EntEraseEventHandler securedDelegate);
        void remove_EntErase(_DVecadEvents_EntEraseEventHandler securedDelegate);
        /// <summary>
        /// EntMove handlers may rewrite pDX, pDY and pDZ, which the sink takes by ref.
        /// </summary>
        void add_EntMove(_DVecadEvents_EntMoveEventHandler securedDelegate);
        void remove_EntMove(_DVecadEvents_EntMoveEventHandler securedDelegate);
        /// <summary>
        /// Each CCmd event carries an ID as its first argument, and CCmdStart and CCmdFinish pass
        /// nothing else.
        /// </summary>
        void add_CCmdStart(_DVecadEvents_CCmdStartEventHandler securedDelegate);
        void remove_CCmdStart(_DVecadEvents_CCmdStartEventHandler securedDelegate);
        void add_CCmdFinish(_DVecadEvents_CCmdFinishEventHandler securedDelegate);
        void remove_CCmdFinish(_DVecadEvents_CCmdFinishEventHandler securedDelegate);
        void add_CCmdLBDown(_DVecadEvents_CCmdLBDownEventHandler securedDelegate);
        void remove_CCmdLBDown(_DVecadEvents_CCmdLBDownEventHandler securedDelegate);
        void add_CCmdLBUp(_DVecadEvents_CCmdLBUpEventHandler securedDelegate);
        void remove_CCmdLBUp(_DVecadEvents_CCmdLBUpEventHandler securedDelegate);
        void add_CCmdRBDown(_DVecadEvents_CCmdRBDownEventHandler securedDelegate);
        void remove_CCmdRBDown(_DVecadEvents_CCmdRBDownEventHandler securedDelegate);
        void add_CCmdMouseMove(_DVecadEvents_CCmdMouseMoveEventHandler securedDelegate);
        void remove_CCmdMouseMove(_DVecadEvents_CCmdMouseMoveEventHandler securedDelegate);
        /// <summary>
        /// CCmdRedraw is the one CCmd handler whose ID is a short, matching the sink's
        /// CCmdRedraw(short ID); the other CCmd events use int.
        /// </summary>
        void add_CCmdRedraw(_DVecadEvents_CCmdRedrawEventHandler securedDelegate);
        void remove_CCmdRedraw(_DVecadEvents_CCmdRedrawEventHandler securedDelegate);
        void add_CCmdPutValue(_DVecadEvents_CCmdPutValueEventHandler securedDelegate);
        void remove_CCmdPutValue(_DVecadEvents_CCmdPutValueEventHandler securedDelegate);
        void add_CEntGetName(_DVecadEvents_CEntGetNameEventHandler securedDelegate);
        void remove_CEntGetName(_DVecadEvents_CEntGetNameEventHandler securedDelegate);
        void add_CEntGetProps(_DVecadEvents_CEntGetPropsEventHandler securedDelegate);
        void remove_CEntGetProps(_DVecadEvents_CEntGetPropsEventHandler securedDelegate);
        void add_CEntPutProp(_DVecadEvents_CEntPutPropEventHandler securedDelegate);
        void remove_CEntPutProp(_DVecadEvents_CEntPutPropEventHandler securedDelegate);
        /// <summary>
        /// CEntGetExts handlers fill six ref doubles, a minimum and a maximum per axis; with no
        /// handler added, the sink leaves them as the caller passed them.
        /// </summary>
        void add_CEntGetExts(_DVecadEvents_CEntGetExtsEventHandler securedDelegate);
        void remove_CEntGetExts(_DVecadEvents_CEntGetExtsEventHandler securedDelegate);
        /// <summary>
        /// CEntNumGrips and CEntGetGrip answer through ref parameters (a count, then one grip's X,
        /// Y and Z), while CEntMoveGrip receives its DX, DY and DZ by value.
        /// </summary>
        void add_CEntNumGrips(_DVecadEvents_CEntNumGripsEventHandler securedDelegate);
        void remove_CEntNumGrips(_DVecadEvents_CEntNumGripsEventHandler securedDelegate);
        void add_CEntGetGrip(_DVecadEvents_CEntGetGripEventHandler securedDelegate);
        void remove_CEntGetGrip(_DVecadEvents_CEntGetGripEventHandler securedDelegate);
        void add_CEntMoveGrip(_DVecadEvents_CEntMoveGripEventHandler securedDelegate);
        void remove_CEntMoveGrip(_DVecadEvents_CEntMoveGripEventHandler securedDelegate);
        /// <summary>
        /// CEntMove, CEntRotate, CEntScale and CEntMirror pass their transform arguments by value,
        /// so their handlers send nothing back through them.
        /// </summary>
        void add_CEntMove(_DVecadEvents_CEntMoveEventHandler securedDelegate);
        void remove_CEntMove(_DVecadEvents_CEntMoveEventHandler securedDelegate);
        void add_CEntRotate(_DVecadEvents_CEntRotateEventHandler securedDelegate);
        void remove_CEntRotate(_DVecadEvents_CEntRotateEventHandler securedDelegate);
        void add_CEntScale(_DVecadEvents_CEntScaleEventHandler securedDelegate);
        void remove_CEntScale(_DVecadEvents_CEntScaleEventHandler securedDelegate);
        void add_CEntMirror(_DVecadEvents_CEntMirrorEventHandler securedDelegate);
        void remove_CEntMirror(_DVecadEvents_CEntMirrorEventHandler securedDelegate);
        void add_CEntDisplay(_DVecadEvents_CEntDisplayEventHandler securedDelegate);
        void remove_CEntDisplay(_DVecadEvents_CEntDisplayEventHandler securedDelegate);
    }
}
