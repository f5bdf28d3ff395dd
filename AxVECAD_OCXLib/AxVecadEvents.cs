/*
 * Turns callbacks that the VECAD control makes on its _DVecadEvents interface into .NET events
 * raised by AxVecad. AttachInterfaces stores the control's interface in ocx, and CreateSink then
 * connects a new AxVecadEventMulticaster to that ocx, keeping the connection in cookie until
 * DetachSink drops it. On each callback the sink packs the arguments into a new event object and
 * calls the matching RaiseOn method of its AxVecad with the AxVecad as sender, which invokes the
 * subscribed delegates, if any. For callbacks with ref parameters, the sink then copies the
 * handlers' edits from the event object back into those parameters, so that object is the only
 * channel for returning values to the control.
 */
namespace AxVECAD_OCXLib;

using System;

// The wrapper's event side: for each event of VECAD_OCXLib._DVecadEvents a handler delegate and an
// event class whose public fields carry the event's parameters (named as the parameters, first
// letter lower case), the RaiseOn methods of AxVecad, and the sink that raises them.

public delegate void _DVecadEvents_RegenEventHandler(object sender, _DVecadEvents_RegenEvent e);

/// <summary>
/// Filled by the sink's Regen method from its three int arguments. The sink never reads the fields
/// back, so a handler that changes them affects only handlers that run after it on the same object.
/// </summary>
public class _DVecadEvents_RegenEvent {
	public int step;
	public int percent;
	public int counter;
	public _DVecadEvents_RegenEvent(int Step, int Percent, int Counter) {
		this.step = Step;
		this.percent = Percent;
		this.counter = Counter;
	}
}

public delegate void _DVecadEvents_LoadSaveEventHandler(object sender, _DVecadEvents_LoadSaveEvent e);

/// <summary>
/// Built by the sink's LoadSave method. No field is copied back to the control, so edits here stay
/// inside the .NET handlers.
/// </summary>
public class _DVecadEvents_LoadSaveEvent {
	public int mode;
	public int step;
	public int percent;
	public _DVecadEvents_LoadSaveEvent(int Mode, int Step, int Percent) {
		this.mode = Mode;
		this.step = Step;
		this.percent = Percent;
	}
}

public delegate void _DVecadEvents_PaintEventHandler(object sender, _DVecadEvents_PaintEvent e);

/// <summary>
/// Carries the window size as ints and the drawing extents and scale as doubles, in the order the
/// control passes them. Nothing is returned to the control from this object.
/// </summary>
public class _DVecadEvents_PaintEvent {
	public int hDrawDC;
	public int mode;
	public int winWidth;
	public int winHeight;
	public double dwgLeft;
	public double dwgBottom;
	public double dwgRight;
	public double dwgTop;
	public double scale;
	public _DVecadEvents_PaintEvent(int hDrawDC, int Mode, int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale) {
		// The constructor parameter hDrawDC has the same name as the field, so the this. qualifier
		// is required here; without it the parameter would be assigned to itself and the field
		// would stay 0.
		this.hDrawDC = hDrawDC;
		this.mode = Mode;
		this.winWidth = WinWidth;
		this.winHeight = WinHeight;
		this.dwgLeft = DwgLeft;
		this.dwgBottom = DwgBottom;
		this.dwgRight = DwgRight;
		this.dwgTop = DwgTop;
		this.scale = Scale;
	}
}

public delegate void _DVecadEvents_DistanceEventHandler(object sender, _DVecadEvents_DistanceEvent e);

/// <summary>
/// Holds nine values in parameter order: a step, two distances and two 3-D points. The sink passes
/// them by value, so a handler cannot send changed values back through this object.
/// </summary>
public class _DVecadEvents_DistanceEvent {
	public int step;
	public double sumDist;
	public double dist;
	public double x1;
	public double y1;
	public double z1;
	public double x2;
	public double y2;
	public double z2;
	public _DVecadEvents_DistanceEvent(int Step, double SumDist, double Dist, double x1, double y1, double z1, double x2, double y2, double z2) {
		this.step = Step;
		this.sumDist = SumDist;
		this.dist = Dist;
		// Here too the parameters x1 through z2 share the field names, which is why every
		// assignment uses this.
		this.x1 = x1;
		this.y1 = y1;
		this.z1 = z1;
		this.x2 = x2;
		this.y2 = y2;
		this.z2 = z2;
	}
}

public delegate void _DVecadEvents_AreaEventHandler(object sender, _DVecadEvents_AreaEvent e);

/// <summary>
/// Three values from the sink's Area method; its parameters are by value, so this object carries
/// data one way only.
/// </summary>
public class _DVecadEvents_AreaEvent {
	public int step;
	public double areaLast;
	public double areaTotal;
	public _DVecadEvents_AreaEvent(int Step, double AreaLast, double AreaTotal) {
		this.step = Step;
		this.areaLast = AreaLast;
		this.areaTotal = AreaTotal;
	}
}

public delegate void _DVecadEvents_DrawImageEventHandler(object sender, _DVecadEvents_DrawImageEvent e);

/// <summary>
/// Ten ints, one per parameter of the sink's DrawImage method, all passed by value and never read
/// back after the handlers run.
/// </summary>
public class _DVecadEvents_DrawImageEvent {
	public int hDrawDC;
	public int winLeft;
	public int winTop;
	public int winRight;
	public int winBottom;
	public int imgID;
	public int imgLeft;
	public int imgBottom;
	public int imgWidth;
	public int imgHeight;
	public _DVecadEvents_DrawImageEvent(int hDrawDC, int WinLeft, int WinTop, int WinRight, int WinBottom, int ImgID, int ImgLeft, int ImgBottom, int ImgWidth, int ImgHeight) {
		this.hDrawDC = hDrawDC;
		this.winLeft = WinLeft;
		this.winTop = WinTop;
		this.winRight = WinRight;
		this.winBottom = WinBottom;
		this.imgID = ImgID;
		this.imgLeft = ImgLeft;
		this.imgBottom = ImgBottom;
		this.imgWidth = ImgWidth;
		this.imgHeight = ImgHeight;
	}
}

public delegate void _DVecadEvents_SaveDibEventHandler(object sender, _DVecadEvents_SaveDibEvent e);

/// <summary>
/// fileName is input only, while pFileHdr, pInfo and pBits start as the values the control passed
/// and are copied back after the handlers return. For example, if the control passes pBits as 0 and
/// a handler sets e.pBits to 5, the control receives 5.
/// </summary>
public class _DVecadEvents_SaveDibEvent {
	public string fileName;
	public int pFileHdr;
	public int pInfo;
	public int pBits;
	public _DVecadEvents_SaveDibEvent(string FileName, int pFileHdr, int pInfo, int pBits) {
		this.fileName = FileName;
		this.pFileHdr = pFileHdr;
		this.pInfo = pInfo;
		this.pBits = pBits;
	}
}

public delegate void _DVecadEvents_FontReplaceEventHandler(object sender, _DVecadEvents_FontReplaceEvent e);

/// <summary>
/// bBigFont is kept as the raw int the control passes, not converted to bool. The sink does not
/// copy fontName back, so assigning a new name here is not seen by the control.
/// </summary>
public class _DVecadEvents_FontReplaceEvent {
	public string fontName;
	public int bBigFont;
	public _DVecadEvents_FontReplaceEvent(string FontName, int bBigFont) {
		this.fontName = FontName;
		this.bBigFont = bBigFont;
	}
}

public delegate void _DVecadEvents_PromptEventHandler(object sender, _DVecadEvents_PromptEvent e);

/// <summary>
/// Single string from the sink's Prompt method; it is not returned to the control.
/// </summary>
public class _DVecadEvents_PromptEvent {
	public string text;
	public _DVecadEvents_PromptEvent(string Text) {
		this.text = Text;
	}
}

public delegate void _DVecadEvents_SelPageEventHandler(object sender, _DVecadEvents_SelPageEvent e);

/// <summary>
/// Holds the page name passed to the sink's SelPage method; it is one-way, like the other by-value
/// events.
/// </summary>
public class _DVecadEvents_SelPageEvent {
	public string pageName;
	public _DVecadEvents_SelPageEvent(string PageName) {
		this.pageName = PageName;
	}
}

public delegate void _DVecadEvents_MouseMoveEventHandler(object sender, _DVecadEvents_MouseMoveEvent e);

/// <summary>
/// Window coordinates are ints and drawing coordinates are doubles. MouseDown, MouseUp and
/// MouseDblClk use the same field layout but separate types, so their delegates are not
/// interchangeable and a handler must be written for each type.
/// </summary>
public class _DVecadEvents_MouseMoveEvent {
	public int button;
	public int flags;
	public int xwin;
	public int ywin;
	public double xdwg;
	public double ydwg;
	public double zdwg;
	public _DVecadEvents_MouseMoveEvent(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg) {
		this.button = Button;
		this.flags = Flags;
		this.xwin = Xwin;
		this.ywin = Ywin;
		this.xdwg = Xdwg;
		this.ydwg = Ydwg;
		this.zdwg = Zdwg;
	}
}

public delegate void _DVecadEvents_MouseDownEventHandler(object sender, _DVecadEvents_MouseDownEvent e);

/// <summary>
/// Same seven fields as the mouse-move event, built by the sink's MouseDown method and never copied
/// back.
/// </summary>
public class _DVecadEvents_MouseDownEvent {
	public int button;
	public int flags;
	public int xwin;
	public int ywin;
	public double xdwg;
	public double ydwg;
	public double zdwg;
	public _DVecadEvents_MouseDownEvent(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg) {
		this.button = Button;
		this.flags = Flags;
		this.xwin = Xwin;
		this.ywin = Ywin;
		this.xdwg = Xdwg;
		this.ydwg = Ydwg;
		this.zdwg = Zdwg;
	}
}

public delegate void _DVecadEvents_MouseUpEventHandler(object sender, _DVecadEvents_MouseUpEvent e);

/// <summary>
/// Built by the sink's MouseUp method; layout matches the other mouse events.
/// </summary>
public class _DVecadEvents_MouseUpEvent {
	public int button;
	public int flags;
	public int xwin;
	public int ywin;
	public double xdwg;
	public double ydwg;
	public double zdwg;
	public _DVecadEvents_MouseUpEvent(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg) {
		this.button = Button;
		this.flags = Flags;
		this.xwin = Xwin;
		this.ywin = Ywin;
		this.xdwg = Xdwg;
		this.ydwg = Ydwg;
		this.zdwg = Zdwg;
	}
}

public delegate void _DVecadEvents_KeyDownEventHandler(object sender, _DVecadEvents_KeyDownEvent e);

/// <summary>
/// bCtrl and bShift stay ints as the control passes them; zero or nonzero is left for handlers to
/// test. Nothing is returned.
/// </summary>
public class _DVecadEvents_KeyDownEvent {
	public int virtKey;
	public int flags;
	public int bCtrl;
	public int bShift;
	public _DVecadEvents_KeyDownEvent(int VirtKey, int Flags, int bCtrl, int bShift) {
		this.virtKey = VirtKey;
		this.flags = Flags;
		this.bCtrl = bCtrl;
		this.bShift = bShift;
	}
}

public delegate void _DVecadEvents_EntChangeEventHandler(object sender, _DVecadEvents_EntChangeEvent e);

/// <summary>
/// Only the entity handle; the sink's EntChange method takes no ref parameter, so no result flows
/// back.
/// </summary>
public class _DVecadEvents_EntChangeEvent {
	public int hEnt;
	public _DVecadEvents_EntChangeEvent(int hEnt) {
		this.hEnt = hEnt;
	}
}

public delegate void _DVecadEvents_EntCreateEventHandler(object sender, _DVecadEvents_EntCreateEvent e);

/// <summary>
/// Like the entity-change event, a single handle passed by value from the sink's EntCreate method.
/// </summary>
public class _DVecadEvents_EntCreateEvent {
	public int hEnt;
	public _DVecadEvents_EntCreateEvent(int hEnt) {
		this.hEnt = hEnt;
	}
}

public delegate void _DVecadEvents_ExecuteEventHandler(object sender, _DVecadEvents_ExecuteEvent e);

/// <summary>
/// Wraps the command value from the sink's Execute method.
/// </summary>
public class _DVecadEvents_ExecuteEvent {
	public int command;
	public _DVecadEvents_ExecuteEvent(int Command) {
		this.command = Command;
	}
}

public delegate void _DVecadEvents_GripDragEventHandler(object sender, _DVecadEvents_GripDragEvent e);

/// <summary>
/// hEnt and iGrip are input only; pDX, pDY and pDZ are copied back into the sink's ref parameters
/// after the handlers run, so a handler can alter the offset the control receives.
/// </summary>
public class _DVecadEvents_GripDragEvent {
	public int hEnt;
	public int iGrip;
	public double pDX;
	public double pDY;
	public double pDZ;
	public _DVecadEvents_GripDragEvent(int hEnt, int iGrip, double pDX, double pDY, double pDZ) {
		this.hEnt = hEnt;
		this.iGrip = iGrip;
		this.pDX = pDX;
		this.pDY = pDY;
		this.pDZ = pDZ;
	}
}

public delegate void _DVecadEvents_GripMoveEventHandler(object sender, _DVecadEvents_GripMoveEvent e);

/// <summary>
/// Same shape and copy-back as the grip-drag event, but filled by the sink's GripMove method.
/// </summary>
public class _DVecadEvents_GripMoveEvent {
	public int hEnt;
	public int iGrip;
	public double pDX;
	public double pDY;
	public double pDZ;
	public _DVecadEvents_GripMoveEvent(int hEnt, int iGrip, double pDX, double pDY, double pDZ) {
		this.hEnt = hEnt;
		this.iGrip = iGrip;
		this.pDX = pDX;
		this.pDY = pDY;
		this.pDZ = pDZ;
	}
}

public delegate void _DVecadEvents_CmdStartEventHandler(object sender, _DVecadEvents_CmdStartEvent e);

/// <summary>
/// Holds the command and nSteps; both are passed by value and not read back.
/// </summary>
public class _DVecadEvents_CmdStartEvent {
	public int command;
	public int nSteps;
	public _DVecadEvents_CmdStartEvent(int Command, int nSteps) {
		this.command = Command;
		this.nSteps = nSteps;
	}
}

public delegate void _DVecadEvents_CmdLBDownEventHandler(object sender, _DVecadEvents_CmdLBDownEvent e);

/// <summary>
/// command and step are input only; pX, pY and pZ are copied back to the control after the handlers
/// return.
/// </summary>
public class _DVecadEvents_CmdLBDownEvent {
	public int command;
	public int step;
	public double pX;
	public double pY;
	public double pZ;
	public _DVecadEvents_CmdLBDownEvent(int Command, int Step, double pX, double pY, double pZ) {
		this.command = Command;
		this.step = Step;
		this.pX = pX;
		this.pY = pY;
		this.pZ = pZ;
	}
}

public delegate void _DVecadEvents_CmdFinishEventHandler(object sender, _DVecadEvents_CmdFinishEvent e);

/// <summary>
/// Single command value from the sink's CmdFinish method.
/// </summary>
public class _DVecadEvents_CmdFinishEvent {
	public int command;
	public _DVecadEvents_CmdFinishEvent(int Command) {
		this.command = Command;
	}
}

public delegate void _DVecadEvents_EntSelectEventHandler(object sender, _DVecadEvents_EntSelectEvent e);

/// <summary>
/// bSelect and bFinal stay ints as passed by the control; none of the three fields is returned.
/// </summary>
public class _DVecadEvents_EntSelectEvent {
	public int hEnt;
	public int bSelect;
	public int bFinal;
	public _DVecadEvents_EntSelectEvent(int hEnt, int bSelect, int bFinal) {
		this.hEnt = hEnt;
		this.bSelect = bSelect;
		this.bFinal = bFinal;
	}
}

public delegate void _DVecadEvents_MouseDblClkEventHandler(object sender, _DVecadEvents_MouseDblClkEvent e);

/// <summary>
/// Same layout as the other mouse events, filled by the sink's MouseDblClk method.
/// </summary>
public class _DVecadEvents_MouseDblClkEvent {
	public int button;
	public int flags;
	public int xwin;
	public int ywin;
	public double xdwg;
	public double ydwg;
	public double zdwg;
	public _DVecadEvents_MouseDblClkEvent(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg) {
		this.button = Button;
		this.flags = Flags;
		this.xwin = Xwin;
		this.ywin = Ywin;
		this.xdwg = Xdwg;
		this.ydwg = Ydwg;
		this.zdwg = Zdwg;
	}
}

public delegate void _DVecadEvents_ViewEventHandler(object sender, _DVecadEvents_ViewEvent e);

/// <summary>
/// Same window and drawing fields as the paint event minus hDrawDC and mode; passed one way only.
/// </summary>
public class _DVecadEvents_ViewEvent {
	public int winWidth;
	public int winHeight;
	public double dwgLeft;
	public double dwgBottom;
	public double dwgRight;
	public double dwgTop;
	public double scale;
	public _DVecadEvents_ViewEvent(int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale) {
		this.winWidth = WinWidth;
		this.winHeight = WinHeight;
		this.dwgLeft = DwgLeft;
		this.dwgBottom = DwgBottom;
		this.dwgRight = DwgRight;
		this.dwgTop = DwgTop;
		this.scale = Scale;
	}
}

public delegate void _DVecadEvents_EngraveEventHandler(object sender, _DVecadEvents_EngraveEvent e);

/// <summary>
/// percent is a double here, while the regen and load-save events carry it as an int. No field is
/// returned.
/// </summary>
public class _DVecadEvents_EngraveEvent {
	public int stage;
	public double percent;
	public double x1;
	public double y1;
	public double x2;
	public double y2;
	public _DVecadEvents_EngraveEvent(int Stage, double Percent, double x1, double y1, double x2, double y2) {
		this.stage = Stage;
		this.percent = Percent;
		this.x1 = x1;
		this.y1 = y1;
		this.x2 = x2;
		this.y2 = y2;
	}
}

public delegate void _DVecadEvents_EntEraseEventHandler(object sender, _DVecadEvents_EntEraseEvent e);

/// <summary>
/// Only the handle of the entity, from the sink's EntErase method.
/// </summary>
public class _DVecadEvents_EntEraseEvent {
	public int hEnt;
	public _DVecadEvents_EntEraseEvent(int hEnt) {
		this.hEnt = hEnt;
	}
}

public delegate void _DVecadEvents_EntMoveEventHandler(object sender, _DVecadEvents_EntMoveEvent e);

/// <summary>
/// pDX, pDY and pDZ are copied back into the sink's ref parameters; hEnt is not.
/// </summary>
public class _DVecadEvents_EntMoveEvent {
	public int hEnt;
	public double pDX;
	public double pDY;
	public double pDZ;
	public _DVecadEvents_EntMoveEvent(int hEnt, double pDX, double pDY, double pDZ) {
		this.hEnt = hEnt;
		this.pDX = pDX;
		this.pDY = pDY;
		this.pDZ = pDZ;
	}
}

public delegate void _DVecadEvents_CCmdStartEventHandler(object sender, _DVecadEvents_CCmdStartEvent e);

/// <summary>
/// The field iD holds the parameter ID with its first letter lower-cased. Like the other CCmd
/// events below, it is one-way.
/// </summary>
public class _DVecadEvents_CCmdStartEvent {
	public int iD;
	public _DVecadEvents_CCmdStartEvent(int ID) {
		this.iD = ID;
	}
}

public delegate void _DVecadEvents_CCmdFinishEventHandler(object sender, _DVecadEvents_CCmdFinishEvent e);

/// <summary>
/// Same single iD field as the CCmdStart event, from the sink's CCmdFinish method.
/// </summary>
public class _DVecadEvents_CCmdFinishEvent {
	public int iD;
	public _DVecadEvents_CCmdFinishEvent(int ID) {
		this.iD = ID;
	}
}

public delegate void _DVecadEvents_CCmdLBDownEventHandler(object sender, _DVecadEvents_CCmdLBDownEvent e);

/// <summary>
/// The point and the two flags are passed by value; note that bShift comes before bCtrl here, the
/// reverse of the key-down event's order.
/// </summary>
public class _DVecadEvents_CCmdLBDownEvent {
	public int iD;
	public double x;
	public double y;
	public double z;
	public int bShift;
	public int bCtrl;
	public _DVecadEvents_CCmdLBDownEvent(int ID, double X, double Y, double Z, int bShift, int bCtrl) {
		this.iD = ID;
		this.x = X;
		this.y = Y;
		this.z = Z;
		this.bShift = bShift;
		this.bCtrl = bCtrl;
	}
}

public delegate void _DVecadEvents_CCmdLBUpEventHandler(object sender, _DVecadEvents_CCmdLBUpEvent e);

/// <summary>
/// Mirrors the CCmdLBDown event in fields and order; nothing is copied back.
/// </summary>
public class _DVecadEvents_CCmdLBUpEvent {
	public int iD;
	public double x;
	public double y;
	public double z;
	public int bShift;
	public int bCtrl;
	public _DVecadEvents_CCmdLBUpEvent(int ID, double X, double Y, double Z, int bShift, int bCtrl) {
		this.iD = ID;
		this.x = X;
		this.y = Y;
		this.z = Z;
		this.bShift = bShift;
		this.bCtrl = bCtrl;
	}
}

public delegate void _DVecadEvents_CCmdRBDownEventHandler(object sender, _DVecadEvents_CCmdRBDownEvent e);

/// <summary>
/// iD plus a point, with no shift or control flags, unlike the left-button events.
/// </summary>
public class _DVecadEvents_CCmdRBDownEvent {
	public int iD;
	public double x;
	public double y;
	public double z;
	public _DVecadEvents_CCmdRBDownEvent(int ID, double X, double Y, double Z) {
		this.iD = ID;
		this.x = X;
		this.y = Y;
		this.z = Z;
	}
}

public delegate void _DVecadEvents_CCmdMouseMoveEventHandler(object sender, _DVecadEvents_CCmdMouseMoveEvent e);

/// <summary>
/// Same fields as the right-button event, filled by the sink's CCmdMouseMove method.
/// </summary>
public class _DVecadEvents_CCmdMouseMoveEvent {
	public int iD;
	public double x;
	public double y;
	public double z;
	public _DVecadEvents_CCmdMouseMoveEvent(int ID, double X, double Y, double Z) {
		this.iD = ID;
		this.x = X;
		this.y = Y;
		this.z = Z;
	}
}

public delegate void _DVecadEvents_CCmdRedrawEventHandler(object sender, _DVecadEvents_CCmdRedrawEvent e);

public class _DVecadEvents_CCmdRedrawEvent {
	/// <summary>
	/// iD is a short here to match the sink's CCmdRedraw parameter, while the other CCmd events use
	/// int.
	/// </summary>
	public short iD;
	public _DVecadEvents_CCmdRedrawEvent(short ID) {
		this.iD = ID;
	}
}

public delegate void _DVecadEvents_CCmdPutValueEventHandler(object sender, _DVecadEvents_CCmdPutValueEvent e);

/// <summary>
/// szValue and bDefault arrive by value; a handler changing szValue does not change what the
/// control holds.
/// </summary>
public class _DVecadEvents_CCmdPutValueEvent {
	public int iD;
	public string szValue;
	public int bDefault;
	public _DVecadEvents_CCmdPutValueEvent(int ID, string szValue, int bDefault) {
		this.iD = ID;
		this.szValue = szValue;
		this.bDefault = bDefault;
	}
}

public delegate void _DVecadEvents_CEntGetNameEventHandler(object sender, _DVecadEvents_CEntGetNameEvent e);

/// <summary>
/// Only the handle; the sink's CEntGetName method has no ref parameter, so this object offers no
/// way to return a name.
/// </summary>
public class _DVecadEvents_CEntGetNameEvent {
	public int hEnt;
	public _DVecadEvents_CEntGetNameEvent(int hEnt) {
		this.hEnt = hEnt;
	}
}

public delegate void _DVecadEvents_CEntGetPropsEventHandler(object sender, _DVecadEvents_CEntGetPropsEvent e);

/// <summary>
/// Like the get-name event, a handle with no return channel.
/// </summary>
public class _DVecadEvents_CEntGetPropsEvent {
	public int hEnt;
	public _DVecadEvents_CEntGetPropsEvent(int hEnt) {
		this.hEnt = hEnt;
	}
}

public delegate void _DVecadEvents_CEntPutPropEventHandler(object sender, _DVecadEvents_CEntPutPropEvent e);

/// <summary>
/// Three one-way values from the sink's CEntPutProp method; propId comes from the parameter PropId.
/// </summary>
public class _DVecadEvents_CEntPutPropEvent {
	public int hEnt;
	public int propId;
	public string szValue;
	public _DVecadEvents_CEntPutPropEvent(int hEnt, int PropId, string szValue) {
		this.hEnt = hEnt;
		this.propId = PropId;
		this.szValue = szValue;
	}
}

public delegate void _DVecadEvents_CEntGetExtsEventHandler(object sender, _DVecadEvents_CEntGetExtsEvent e);

/// <summary>
/// All six extent fields are copied back into the sink's ref parameters after the handlers run;
/// hEnt is input only. With no subscriber the control gets back exactly the values it passed.
/// </summary>
public class _DVecadEvents_CEntGetExtsEvent {
	public int hEnt;
	public double pXmin;
	public double pYmin;
	public double pZmin;
	public double pXmax;
	public double pYmax;
	public double pZmax;
	public _DVecadEvents_CEntGetExtsEvent(int hEnt, double pXmin, double pYmin, double pZmin, double pXmax, double pYmax, double pZmax) {
		this.hEnt = hEnt;
		this.pXmin = pXmin;
		this.pYmin = pYmin;
		this.pZmin = pZmin;
		this.pXmax = pXmax;
		this.pYmax = pYmax;
		this.pZmax = pZmax;
	}
}

public delegate void _DVecadEvents_CEntNumGripsEventHandler(object sender, _DVecadEvents_CEntNumGripsEvent e);

/// <summary>
/// pNum goes back to the control. For example, if the control passes 0 and a handler sets e.pNum to
/// 4, the sink's pNum parameter becomes 4.
/// </summary>
public class _DVecadEvents_CEntNumGripsEvent {
	public int hEnt;
	public int pNum;
	public _DVecadEvents_CEntNumGripsEvent(int hEnt, int pNum) {
		this.hEnt = hEnt;
		this.pNum = pNum;
	}
}

public delegate void _DVecadEvents_CEntGetGripEventHandler(object sender, _DVecadEvents_CEntGetGripEvent e);

/// <summary>
/// iGrip is input; pX, pY and pZ are copied back, so the handler writes the grip's position into
/// them.
/// </summary>
public class _DVecadEvents_CEntGetGripEvent {
	public int hEnt;
	public int iGrip;
	public double pX;
	public double pY;
	public double pZ;
	public _DVecadEvents_CEntGetGripEvent(int hEnt, int iGrip, double pX, double pY, double pZ) {
		this.hEnt = hEnt;
		this.iGrip = iGrip;
		this.pX = pX;
		this.pY = pY;
		this.pZ = pZ;
	}
}

public delegate void _DVecadEvents_CEntMoveGripEventHandler(object sender, _DVecadEvents_CEntMoveGripEvent e);

/// <summary>
/// Unlike the grip-drag event, dX, dY and dZ here come from by-value parameters and are not copied
/// back.
/// </summary>
public class _DVecadEvents_CEntMoveGripEvent {
	public int hEnt;
	public int iGrip;
	public double dX;
	public double dY;
	public double dZ;
	public _DVecadEvents_CEntMoveGripEvent(int hEnt, int iGrip, double DX, double DY, double DZ) {
		this.hEnt = hEnt;
		this.iGrip = iGrip;
		this.dX = DX;
		this.dY = DY;
		this.dZ = DZ;
	}
}

public delegate void _DVecadEvents_CEntMoveEventHandler(object sender, _DVecadEvents_CEntMoveEvent e);

/// <summary>
/// One-way move offsets; the sink's CEntMove method takes DX, DY and DZ by value, unlike EntMove's
/// ref parameters.
/// </summary>
public class _DVecadEvents_CEntMoveEvent {
	public int hEnt;
	public double dX;
	public double dY;
	public double dZ;
	public _DVecadEvents_CEntMoveEvent(int hEnt, double DX, double DY, double DZ) {
		this.hEnt = hEnt;
		this.dX = DX;
		this.dY = DY;
		this.dZ = DZ;
	}
}

public delegate void _DVecadEvents_CEntRotateEventHandler(object sender, _DVecadEvents_CEntRotateEvent e);

/// <summary>
/// Base point, angle and plane from the sink's CEntRotate method; plane stays an int and nothing is
/// returned.
/// </summary>
public class _DVecadEvents_CEntRotateEvent {
	public int hEnt;
	public double x0;
	public double y0;
	public double z0;
	public double angle;
	public int plane;
	public _DVecadEvents_CEntRotateEvent(int hEnt, double x0, double y0, double z0, double Angle, int Plane) {
		this.hEnt = hEnt;
		this.x0 = x0;
		this.y0 = y0;
		this.z0 = z0;
		this.angle = Angle;
		this.plane = Plane;
	}
}

public delegate void _DVecadEvents_CEntScaleEventHandler(object sender, _DVecadEvents_CEntScaleEvent e);

/// <summary>
/// Base point and three scale factors, all by value.
/// </summary>
public class _DVecadEvents_CEntScaleEvent {
	public int hEnt;
	public double x0;
	public double y0;
	public double z0;
	public double scaleX;
	public double scaleY;
	public double scaleZ;
	public _DVecadEvents_CEntScaleEvent(int hEnt, double x0, double y0, double z0, double ScaleX, double ScaleY, double ScaleZ) {
		this.hEnt = hEnt;
		this.x0 = x0;
		this.y0 = y0;
		this.z0 = z0;
		this.scaleX = ScaleX;
		this.scaleY = ScaleY;
		this.scaleZ = ScaleZ;
	}
}

public delegate void _DVecadEvents_CEntMirrorEventHandler(object sender, _DVecadEvents_CEntMirrorEvent e);

/// <summary>
/// a1, b1 and plane come from parameters A1, B1 and Plane and are not returned.
/// </summary>
public class _DVecadEvents_CEntMirrorEvent {
	public int hEnt;
	public double a1;
	public double b1;
	public int plane;
	public _DVecadEvents_CEntMirrorEvent(int hEnt, double A1, double B1, int Plane) {
		this.hEnt = hEnt;
		this.a1 = A1;
		this.b1 = B1;
		this.plane = Plane;
	}
}

public delegate void _DVecadEvents_CEntDisplayEventHandler(object sender, _DVecadEvents_CEntDisplayEvent e);

/// <summary>
/// Single handle from the sink's CEntDisplay method.
/// </summary>
public class _DVecadEvents_CEntDisplayEvent {
	public int hEnt;
	public _DVecadEvents_CEntDisplayEvent(int hEnt) {
		this.hEnt = hEnt;
	}
}

public partial class AxVecad {
	/// <summary>
	/// Stores the control's interface in ocx. The cast throws if the object from GetOcx does not
	/// implement _DVecad; CreateSink reads ocx, so this must have run first.
	/// </summary>
	protected override void AttachInterfaces() {
		this.ocx = (VECAD_OCXLib._DVecad) this.GetOcx();
	}

	/// <summary>
	/// The multicaster is created before the cookie because the cookie is given it as the sink.
	/// Passing the _DVecadEvents type tells the cookie which event interface to connect.
	/// </summary>
	protected override void CreateSink() {
		this.eventMulticaster = new AxVecadEventMulticaster(this);
		this.cookie = new VecadStub.VecadHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(VECAD_OCXLib._DVecadEvents));
	}

	/// <summary>
	/// The null check and the reset to null make a second call do nothing. eventMulticaster is left
	/// in place; only the connection is dropped.
	/// </summary>
	protected override void DetachSink() {
		if (this.cookie != null) {
			this.cookie.Disconnect();
			this.cookie = null;
		}
	}

	/// <summary>
	/// The null-conditional Invoke does nothing when no handler is subscribed, so the event object
	/// keeps its initial fields. With several handlers, they run in subscription order on the same
	/// object, and a later handler sees what an earlier one wrote.
	/// </summary>
	internal void RaiseOnRegenEvent(object sender, _DVecadEvents_RegenEvent e) {
		this.RegenEventEvent?.Invoke(sender, e);
	}
	internal void RaiseOnLoadSave(object sender, _DVecadEvents_LoadSaveEvent e) {
		this.LoadSaveEvent?.Invoke(sender, e);
	}
	internal void RaiseOnPaintEvent(object sender, _DVecadEvents_PaintEvent e) {
		this.PaintEventEvent?.Invoke(sender, e);
	}
	internal void RaiseOnDistance(object sender, _DVecadEvents_DistanceEvent e) {
		this.DistanceEvent?.Invoke(sender, e);
	}
	internal void RaiseOnArea(object sender, _DVecadEvents_AreaEvent e) {
		this.AreaEvent?.Invoke(sender, e);
	}
	internal void RaiseOnDrawImage(object sender, _DVecadEvents_DrawImageEvent e) {
		this.DrawImageEvent?.Invoke(sender, e);
	}
	/// <summary>
	/// An exception from a handler leaves this method, so the sink's copy-back lines after the call
	/// do not run.
	/// </summary>
	internal void RaiseOnSaveDib(object sender, _DVecadEvents_SaveDibEvent e) {
		this.SaveDibEvent?.Invoke(sender, e);
	}
	/// <summary>
	/// SelCodepage carries no data, so it passes EventArgs.Empty instead of an event class.
	/// </summary>
	internal void RaiseOnSelCodepage(object sender, EventArgs e) {
		this.SelCodepageEvent?.Invoke(sender, e);
	}
	internal void RaiseOnFontReplace(object sender, _DVecadEvents_FontReplaceEvent e) {
		this.FontReplaceEvent?.Invoke(sender, e);
	}
	internal void RaiseOnPrompt(object sender, _DVecadEvents_PromptEvent e) {
		this.PromptEvent?.Invoke(sender, e);
	}
	internal void RaiseOnSelPage(object sender, _DVecadEvents_SelPageEvent e) {
		this.SelPageEvent?.Invoke(sender, e);
	}
	internal void RaiseOnMouseMoveEvent(object sender, _DVecadEvents_MouseMoveEvent e) {
		this.MouseMoveEventEvent?.Invoke(sender, e);
	}
	internal void RaiseOnMouseDownEvent(object sender, _DVecadEvents_MouseDownEvent e) {
		this.MouseDownEventEvent?.Invoke(sender, e);
	}
	internal void RaiseOnMouseUpEvent(object sender, _DVecadEvents_MouseUpEvent e) {
		this.MouseUpEventEvent?.Invoke(sender, e);
	}
	internal void RaiseOnKeyDownEvent(object sender, _DVecadEvents_KeyDownEvent e) {
		this.KeyDownEventEvent?.Invoke(sender, e);
	}
	internal void RaiseOnEntChange(object sender, _DVecadEvents_EntChangeEvent e) {
		this.EntChangeEvent?.Invoke(sender, e);
	}
	internal void RaiseOnEntCreate(object sender, _DVecadEvents_EntCreateEvent e) {
		this.EntCreateEvent?.Invoke(sender, e);
	}
	internal void RaiseOnExecuteEvent(object sender, _DVecadEvents_ExecuteEvent e) {
		this.ExecuteEventEvent?.Invoke(sender, e);
	}
	internal void RaiseOnGripDrag(object sender, _DVecadEvents_GripDragEvent e) {
		this.GripDragEvent?.Invoke(sender, e);
	}
	internal void RaiseOnGripMove(object sender, _DVecadEvents_GripMoveEvent e) {
		this.GripMoveEvent?.Invoke(sender, e);
	}
	/// <summary>
	/// Like the other RaiseOn methods, this adds no logic; any checking of e belongs in handlers.
	/// </summary>
	internal void RaiseOnCmdStart(object sender, _DVecadEvents_CmdStartEvent e) {
		this.CmdStartEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCmdLBDown(object sender, _DVecadEvents_CmdLBDownEvent e) {
		this.CmdLBDownEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCmdFinish(object sender, _DVecadEvents_CmdFinishEvent e) {
		this.CmdFinishEvent?.Invoke(sender, e);
	}
	internal void RaiseOnEntSelect(object sender, _DVecadEvents_EntSelectEvent e) {
		this.EntSelectEvent?.Invoke(sender, e);
	}
	internal void RaiseOnMouseDblClk(object sender, _DVecadEvents_MouseDblClkEvent e) {
		this.MouseDblClkEvent?.Invoke(sender, e);
	}
	internal void RaiseOnView(object sender, _DVecadEvents_ViewEvent e) {
		this.ViewEvent?.Invoke(sender, e);
	}
	internal void RaiseOnEngraveEvent(object sender, _DVecadEvents_EngraveEvent e) {
		this.EngraveEventEvent?.Invoke(sender, e);
	}
	internal void RaiseOnEntErase(object sender, _DVecadEvents_EntEraseEvent e) {
		this.EntEraseEvent?.Invoke(sender, e);
	}
	internal void RaiseOnEntMove(object sender, _DVecadEvents_EntMoveEvent e) {
		this.EntMoveEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCCmdStart(object sender, _DVecadEvents_CCmdStartEvent e) {
		this.CCmdStartEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCCmdFinish(object sender, _DVecadEvents_CCmdFinishEvent e) {
		this.CCmdFinishEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCCmdLBDown(object sender, _DVecadEvents_CCmdLBDownEvent e) {
		this.CCmdLBDownEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCCmdLBUp(object sender, _DVecadEvents_CCmdLBUpEvent e) {
		this.CCmdLBUpEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCCmdRBDown(object sender, _DVecadEvents_CCmdRBDownEvent e) {
		this.CCmdRBDownEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCCmdMouseMove(object sender, _DVecadEvents_CCmdMouseMoveEvent e) {
		this.CCmdMouseMoveEvent?.Invoke(sender, e);
	}
	/// <summary>
	/// The event object here carries a short iD, so handlers for this event read a short, not an
	/// int.
	/// </summary>
	internal void RaiseOnCCmdRedraw(object sender, _DVecadEvents_CCmdRedrawEvent e) {
		this.CCmdRedrawEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCCmdPutValue(object sender, _DVecadEvents_CCmdPutValueEvent e) {
		this.CCmdPutValueEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntGetName(object sender, _DVecadEvents_CEntGetNameEvent e) {
		this.CEntGetNameEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntGetProps(object sender, _DVecadEvents_CEntGetPropsEvent e) {
		this.CEntGetPropsEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntPutProp(object sender, _DVecadEvents_CEntPutPropEvent e) {
		this.CEntPutPropEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntGetExts(object sender, _DVecadEvents_CEntGetExtsEvent e) {
		this.CEntGetExtsEvent?.Invoke(sender, e);
	}
	/// <summary>
	/// Handlers of this event set e.pNum; the last handler to write it decides the value the sink
	/// returns.
	/// </summary>
	internal void RaiseOnCEntNumGrips(object sender, _DVecadEvents_CEntNumGripsEvent e) {
		this.CEntNumGripsEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntGetGrip(object sender, _DVecadEvents_CEntGetGripEvent e) {
		this.CEntGetGripEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntMoveGrip(object sender, _DVecadEvents_CEntMoveGripEvent e) {
		this.CEntMoveGripEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntMove(object sender, _DVecadEvents_CEntMoveEvent e) {
		this.CEntMoveEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntRotate(object sender, _DVecadEvents_CEntRotateEvent e) {
		this.CEntRotateEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntScale(object sender, _DVecadEvents_CEntScaleEvent e) {
		this.CEntScaleEvent?.Invoke(sender, e);
	}
	internal void RaiseOnCEntMirror(object sender, _DVecadEvents_CEntMirrorEvent e) {
		this.CEntMirrorEvent?.Invoke(sender, e);
	}
	/// <summary>
	/// Last of the RaiseOn methods; the CEnt events above all follow the same pattern of a single
	/// guarded invoke.
	/// </summary>
	internal void RaiseOnCEntDisplay(object sender, _DVecadEvents_CEntDisplayEvent e) {
		this.CEntDisplayEvent?.Invoke(sender, e);
	}
}

/// <summary>
/// The sink connected to the control: each event of _DVecadEvents becomes the matching event of its
/// AxVecad, and ref parameters take back what the handlers left in the event object.
/// </summary>
public class AxVecadEventMulticaster : VECAD_OCXLib._DVecadEvents {
	/// <summary>
	/// The AxVecad that owns this sink; every callback is forwarded to it and it is also passed as
	/// sender.
	/// </summary>
	private AxVecad parent;

	/// <summary>
	/// The parent is set once here and never changed; a null parent would make every callback throw
	/// when it calls RaiseOn.
	/// </summary>
	public AxVecadEventMulticaster(AxVecad parent) {
		this.parent = parent;
	}

	/// <summary>
	/// Each callback creates a new event object, so no state carries over from one callback to the
	/// next.
	/// </summary>
	public virtual void Regen(int Step, int Percent, int Counter) {
		_DVecadEvents_RegenEvent e = new _DVecadEvents_RegenEvent(Step, Percent, Counter);
		this.parent.RaiseOnRegenEvent(this.parent, e);
	}

	public virtual void LoadSave(int Mode, int Step, int Percent) {
		_DVecadEvents_LoadSaveEvent e = new _DVecadEvents_LoadSaveEvent(Mode, Step, Percent);
		this.parent.RaiseOnLoadSave(this.parent, e);
	}

	public virtual void Paint(int hDrawDC, int Mode, int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale) {
		_DVecadEvents_PaintEvent e = new _DVecadEvents_PaintEvent(hDrawDC, Mode, WinWidth, WinHeight, DwgLeft, DwgBottom, DwgRight, DwgTop, Scale);
		this.parent.RaiseOnPaintEvent(this.parent, e);
	}

	public virtual void Distance(int Step, double SumDist, double Dist, double x1, double y1, double z1, double x2, double y2, double z2) {
		_DVecadEvents_DistanceEvent e = new _DVecadEvents_DistanceEvent(Step, SumDist, Dist, x1, y1, z1, x2, y2, z2);
		this.parent.RaiseOnDistance(this.parent, e);
	}

	public virtual void Area(int Step, double AreaLast, double AreaTotal) {
		_DVecadEvents_AreaEvent e = new _DVecadEvents_AreaEvent(Step, AreaLast, AreaTotal);
		this.parent.RaiseOnArea(this.parent, e);
	}

	public virtual void DrawImage(int hDrawDC, int WinLeft, int WinTop, int WinRight, int WinBottom, int ImgID, int ImgLeft, int ImgBottom, int ImgWidth, int ImgHeight) {
		_DVecadEvents_DrawImageEvent e = new _DVecadEvents_DrawImageEvent(hDrawDC, WinLeft, WinTop, WinRight, WinBottom, ImgID, ImgLeft, ImgBottom, ImgWidth, ImgHeight);
		this.parent.RaiseOnDrawImage(this.parent, e);
	}

	/// <summary>
	/// The three ref values go in through the constructor and come back out of the same fields. If
	/// nothing handles the event, the control receives its own values unchanged.
	/// </summary>
	public virtual void SaveDib(string FileName, ref int pFileHdr, ref int pInfo, ref int pBits) {
		_DVecadEvents_SaveDibEvent e = new _DVecadEvents_SaveDibEvent(FileName, pFileHdr, pInfo, pBits);
		this.parent.RaiseOnSaveDib(this.parent, e);
		pFileHdr = e.pFileHdr;
		pInfo = e.pInfo;
		pBits = e.pBits;
	}

	/// <summary>
	/// No arguments come from the control, so no event object is built for this callback.
	/// </summary>
	public virtual void SelCodepage() {
		this.parent.RaiseOnSelCodepage(this.parent, EventArgs.Empty);
	}

	public virtual void FontReplace(string FontName, int bBigFont) {
		_DVecadEvents_FontReplaceEvent e = new _DVecadEvents_FontReplaceEvent(FontName, bBigFont);
		this.parent.RaiseOnFontReplace(this.parent, e);
	}

	public virtual void Prompt(string Text) {
		_DVecadEvents_PromptEvent e = new _DVecadEvents_PromptEvent(Text);
		this.parent.RaiseOnPrompt(this.parent, e);
	}

	public virtual void SelPage(string PageName) {
		_DVecadEvents_SelPageEvent e = new _DVecadEvents_SelPageEvent(PageName);
		this.parent.RaiseOnSelPage(this.parent, e);
	}

	public virtual void MouseMove(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg) {
		_DVecadEvents_MouseMoveEvent e = new _DVecadEvents_MouseMoveEvent(Button, Flags, Xwin, Ywin, Xdwg, Ydwg, Zdwg);
		this.parent.RaiseOnMouseMoveEvent(this.parent, e);
	}

	public virtual void MouseDown(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg) {
		_DVecadEvents_MouseDownEvent e = new _DVecadEvents_MouseDownEvent(Button, Flags, Xwin, Ywin, Xdwg, Ydwg, Zdwg);
		this.parent.RaiseOnMouseDownEvent(this.parent, e);
	}

	public virtual void MouseUp(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg) {
		_DVecadEvents_MouseUpEvent e = new _DVecadEvents_MouseUpEvent(Button, Flags, Xwin, Ywin, Xdwg, Ydwg, Zdwg);
		this.parent.RaiseOnMouseUpEvent(this.parent, e);
	}

	public virtual void KeyDown(int VirtKey, int Flags, int bCtrl, int bShift) {
		_DVecadEvents_KeyDownEvent e = new _DVecadEvents_KeyDownEvent(VirtKey, Flags, bCtrl, bShift);
		this.parent.RaiseOnKeyDownEvent(this.parent, e);
	}

	public virtual void EntChange(int hEnt) {
		_DVecadEvents_EntChangeEvent e = new _DVecadEvents_EntChangeEvent(hEnt);
		this.parent.RaiseOnEntChange(this.parent, e);
	}

	public virtual void EntCreate(int hEnt) {
		_DVecadEvents_EntCreateEvent e = new _DVecadEvents_EntCreateEvent(hEnt);
		this.parent.RaiseOnEntCreate(this.parent, e);
	}

	public virtual void Execute(int Command) {
		_DVecadEvents_ExecuteEvent e = new _DVecadEvents_ExecuteEvent(Command);
		this.parent.RaiseOnExecuteEvent(this.parent, e);
	}

	/// <summary>
	/// Trace: the control passes pDX 2.5, pDY 1.0 and pDZ 0; a handler sets e.pDY to 0; after the
	/// raise the control's pDX stays 2.5 and pDY becomes 0.
	/// </summary>
	public virtual void GripDrag(int hEnt, int iGrip, ref double pDX, ref double pDY, ref double pDZ) {
		_DVecadEvents_GripDragEvent e = new _DVecadEvents_GripDragEvent(hEnt, iGrip, pDX, pDY, pDZ);
		this.parent.RaiseOnGripDrag(this.parent, e);
		pDX = e.pDX;
		pDY = e.pDY;
		pDZ = e.pDZ;
	}

	public virtual void GripMove(int hEnt, int iGrip, ref double pDX, ref double pDY, ref double pDZ) {
		_DVecadEvents_GripMoveEvent e = new _DVecadEvents_GripMoveEvent(hEnt, iGrip, pDX, pDY, pDZ);
		this.parent.RaiseOnGripMove(this.parent, e);
		pDX = e.pDX;
		pDY = e.pDY;
		pDZ = e.pDZ;
	}

	public virtual void CmdStart(int Command, int nSteps) {
		_DVecadEvents_CmdStartEvent e = new _DVecadEvents_CmdStartEvent(Command, nSteps);
		this.parent.RaiseOnCmdStart(this.parent, e);
	}

	/// <summary>
	/// Only the three coordinates are written back; command and step flow one way.
	/// </summary>
	public virtual void CmdLBDown(int Command, int Step, ref double pX, ref double pY, ref double pZ) {
		_DVecadEvents_CmdLBDownEvent e = new _DVecadEvents_CmdLBDownEvent(Command, Step, pX, pY, pZ);
		this.parent.RaiseOnCmdLBDown(this.parent, e);
		pX = e.pX;
		pY = e.pY;
		pZ = e.pZ;
	}

	public virtual void CmdFinish(int Command) {
		_DVecadEvents_CmdFinishEvent e = new _DVecadEvents_CmdFinishEvent(Command);
		this.parent.RaiseOnCmdFinish(this.parent, e);
	}

	public virtual void EntSelect(int hEnt, int bSelect, int bFinal) {
		_DVecadEvents_EntSelectEvent e = new _DVecadEvents_EntSelectEvent(hEnt, bSelect, bFinal);
		this.parent.RaiseOnEntSelect(this.parent, e);
	}

	public virtual void MouseDblClk(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg) {
		_DVecadEvents_MouseDblClkEvent e = new _DVecadEvents_MouseDblClkEvent(Button, Flags, Xwin, Ywin, Xdwg, Ydwg, Zdwg);
		this.parent.RaiseOnMouseDblClk(this.parent, e);
	}

	public virtual void View(int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale) {
		_DVecadEvents_ViewEvent e = new _DVecadEvents_ViewEvent(WinWidth, WinHeight, DwgLeft, DwgBottom, DwgRight, DwgTop, Scale);
		this.parent.RaiseOnView(this.parent, e);
	}

	public virtual void Engrave(int Stage, double Percent, double x1, double y1, double x2, double y2) {
		_DVecadEvents_EngraveEvent e = new _DVecadEvents_EngraveEvent(Stage, Percent, x1, y1, x2, y2);
		this.parent.RaiseOnEngraveEvent(this.parent, e);
	}

	public virtual void EntErase(int hEnt) {
		_DVecadEvents_EntEraseEvent e = new _DVecadEvents_EntEraseEvent(hEnt);
		this.parent.RaiseOnEntErase(this.parent, e);
	}

	/// <summary>
	/// Same copy-back pattern as GripDrag, without a grip index.
	/// </summary>
	public virtual void EntMove(int hEnt, ref double pDX, ref double pDY, ref double pDZ) {
		_DVecadEvents_EntMoveEvent e = new _DVecadEvents_EntMoveEvent(hEnt, pDX, pDY, pDZ);
		this.parent.RaiseOnEntMove(this.parent, e);
		pDX = e.pDX;
		pDY = e.pDY;
		pDZ = e.pDZ;
	}

	public virtual void CCmdStart(int ID) {
		_DVecadEvents_CCmdStartEvent e = new _DVecadEvents_CCmdStartEvent(ID);
		this.parent.RaiseOnCCmdStart(this.parent, e);
	}

	public virtual void CCmdFinish(int ID) {
		_DVecadEvents_CCmdFinishEvent e = new _DVecadEvents_CCmdFinishEvent(ID);
		this.parent.RaiseOnCCmdFinish(this.parent, e);
	}

	public virtual void CCmdLBDown(int ID, double X, double Y, double Z, int bShift, int bCtrl) {
		_DVecadEvents_CCmdLBDownEvent e = new _DVecadEvents_CCmdLBDownEvent(ID, X, Y, Z, bShift, bCtrl);
		this.parent.RaiseOnCCmdLBDown(this.parent, e);
	}

	public virtual void CCmdLBUp(int ID, double X, double Y, double Z, int bShift, int bCtrl) {
		_DVecadEvents_CCmdLBUpEvent e = new _DVecadEvents_CCmdLBUpEvent(ID, X, Y, Z, bShift, bCtrl);
		this.parent.RaiseOnCCmdLBUp(this.parent, e);
	}

	public virtual void CCmdRBDown(int ID, double X, double Y, double Z) {
		_DVecadEvents_CCmdRBDownEvent e = new _DVecadEvents_CCmdRBDownEvent(ID, X, Y, Z);
		this.parent.RaiseOnCCmdRBDown(this.parent, e);
	}

	public virtual void CCmdMouseMove(int ID, double X, double Y, double Z) {
		_DVecadEvents_CCmdMouseMoveEvent e = new _DVecadEvents_CCmdMouseMoveEvent(ID, X, Y, Z);
		this.parent.RaiseOnCCmdMouseMove(this.parent, e);
	}

	/// <summary>
	/// ID is a short here, and the event object keeps that type.
	/// </summary>
	public virtual void CCmdRedraw(short ID) {
		_DVecadEvents_CCmdRedrawEvent e = new _DVecadEvents_CCmdRedrawEvent(ID);
		this.parent.RaiseOnCCmdRedraw(this.parent, e);
	}

	public virtual void CCmdPutValue(int ID, string szValue, int bDefault) {
		_DVecadEvents_CCmdPutValueEvent e = new _DVecadEvents_CCmdPutValueEvent(ID, szValue, bDefault);
		this.parent.RaiseOnCCmdPutValue(this.parent, e);
	}

	public virtual void CEntGetName(int hEnt) {
		_DVecadEvents_CEntGetNameEvent e = new _DVecadEvents_CEntGetNameEvent(hEnt);
		this.parent.RaiseOnCEntGetName(this.parent, e);
	}

	public virtual void CEntGetProps(int hEnt) {
		_DVecadEvents_CEntGetPropsEvent e = new _DVecadEvents_CEntGetPropsEvent(hEnt);
		this.parent.RaiseOnCEntGetProps(this.parent, e);
	}

	public virtual void CEntPutProp(int hEnt, int PropId, string szValue) {
		_DVecadEvents_CEntPutPropEvent e = new _DVecadEvents_CEntPutPropEvent(hEnt, PropId, szValue);
		this.parent.RaiseOnCEntPutProp(this.parent, e);
	}

	/// <summary>
	/// The six extents are copied back in the same min-then-max order they were passed in.
	/// </summary>
	public virtual void CEntGetExts(int hEnt, ref double pXmin, ref double pYmin, ref double pZmin, ref double pXmax, ref double pYmax, ref double pZmax) {
		_DVecadEvents_CEntGetExtsEvent e = new _DVecadEvents_CEntGetExtsEvent(hEnt, pXmin, pYmin, pZmin, pXmax, pYmax, pZmax);
		this.parent.RaiseOnCEntGetExts(this.parent, e);
		pXmin = e.pXmin;
		pYmin = e.pYmin;
		pZmin = e.pZmin;
		pXmax = e.pXmax;
		pYmax = e.pYmax;
		pZmax = e.pZmax;
	}

	/// <summary>
	/// A handler that does not set e.pNum leaves the control's original pNum value in place.
	/// </summary>
	public virtual void CEntNumGrips(int hEnt, ref int pNum) {
		_DVecadEvents_CEntNumGripsEvent e = new _DVecadEvents_CEntNumGripsEvent(hEnt, pNum);
		this.parent.RaiseOnCEntNumGrips(this.parent, e);
		pNum = e.pNum;
	}

	/// <summary>
	/// iGrip selects the grip; the handler's values in e.pX, e.pY and e.pZ become the ref results.
	/// </summary>
	public virtual void CEntGetGrip(int hEnt, int iGrip, ref double pX, ref double pY, ref double pZ) {
		_DVecadEvents_CEntGetGripEvent e = new _DVecadEvents_CEntGetGripEvent(hEnt, iGrip, pX, pY, pZ);
		this.parent.RaiseOnCEntGetGrip(this.parent, e);
		pX = e.pX;
		pY = e.pY;
		pZ = e.pZ;
	}

	/// <summary>
	/// DX, DY and DZ are by value, so unlike GripMove nothing is copied back after the raise.
	/// </summary>
	public virtual void CEntMoveGrip(int hEnt, int iGrip, double DX, double DY, double DZ) {
		_DVecadEvents_CEntMoveGripEvent e = new _DVecadEvents_CEntMoveGripEvent(hEnt, iGrip, DX, DY, DZ);
		this.parent.RaiseOnCEntMoveGrip(this.parent, e);
	}

	public virtual void CEntMove(int hEnt, double DX, double DY, double DZ) {
		_DVecadEvents_CEntMoveEvent e = new _DVecadEvents_CEntMoveEvent(hEnt, DX, DY, DZ);
		this.parent.RaiseOnCEntMove(this.parent, e);
	}

	public virtual void CEntRotate(int hEnt, double x0, double y0, double z0, double Angle, int Plane) {
		_DVecadEvents_CEntRotateEvent e = new _DVecadEvents_CEntRotateEvent(hEnt, x0, y0, z0, Angle, Plane);
		this.parent.RaiseOnCEntRotate(this.parent, e);
	}

	public virtual void CEntScale(int hEnt, double x0, double y0, double z0, double ScaleX, double ScaleY, double ScaleZ) {
		_DVecadEvents_CEntScaleEvent e = new _DVecadEvents_CEntScaleEvent(hEnt, x0, y0, z0, ScaleX, ScaleY, ScaleZ);
		this.parent.RaiseOnCEntScale(this.parent, e);
	}

	public virtual void CEntMirror(int hEnt, double A1, double B1, int Plane) {
		_DVecadEvents_CEntMirrorEvent e = new _DVecadEvents_CEntMirrorEvent(hEnt, A1, B1, Plane);
		this.parent.RaiseOnCEntMirror(this.parent, e);
	}

	/// <summary>
	/// Last callback; like the other by-value ones, it only builds the event object and raises it.
	/// </summary>
	public virtual void CEntDisplay(int hEnt) {
		_DVecadEvents_CEntDisplayEvent e = new _DVecadEvents_CEntDisplayEvent(hEnt);
		this.parent.RaiseOnCEntDisplay(this.parent, e);
	}
}
