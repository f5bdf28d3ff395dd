/*
 * Receives _DVecadEvents calls and forwards each one to the delegate field of the same name with
 * the arguments unchanged; a method whose field is null returns at once. With no constructor,
 * every delegate field starts null and m_dwCookie starts at 0 until code outside the class assigns
 * them. Ref parameters are passed on by reference, so a handler's assignments reach the caller,
 * and without a handler they keep the values the caller passed in. ClassInterface(None) exposes to
 * COM only the implemented _DVecadEvents methods, with no generated class interface.
 */
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    /// <summary>
    /// The sink that _DVecadEvents_EventProvider advises for each subscription. Only the delegate
    /// slot of the subscribed event is set; every other method finds its slot null and does nothing.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DVecadEvents_SinkHelper : _DVecadEvents
    {
        /// <summary>
        /// No method in this class reads or writes m_dwCookie; any value it holds is assigned from
        /// outside.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Each m_XDelegate field backs the method X of the same name. A field may hold a multicast
        /// delegate, and then X calls every target in invocation order with the same arguments.
        /// </summary>
        public _DVecadEvents_RegenEventHandler m_RegenDelegate;
        public _DVecadEvents_LoadSaveEventHandler m_LoadSaveDelegate;
        public _DVecadEvents_PaintEventHandler m_PaintDelegate;
        public _DVecadEvents_DistanceEventHandler m_DistanceDelegate;
        public _DVecadEvents_AreaEventHandler m_AreaDelegate;
        public _DVecadEvents_DrawImageEventHandler m_DrawImageDelegate;
        public _DVecadEvents_SaveDibEventHandler m_SaveDibDelegate;
        public _DVecadEvents_SelCodepageEventHandler m_SelCodepageDelegate;
        public _DVecadEvents_FontReplaceEventHandler m_FontReplaceDelegate;
        public _DVecadEvents_PromptEventHandler m_PromptDelegate;
        public _DVecadEvents_SelPageEventHandler m_SelPageDelegate;
        public _DVecadEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DVecadEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _DVecadEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _DVecadEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _DVecadEvents_EntChangeEventHandler m_EntChangeDelegate;
        public _DVecadEvents_EntCreateEventHandler m_EntCreateDelegate;
        public _DVecadEvents_ExecuteEventHandler m_ExecuteDelegate;
        public _DVecadEvents_GripDragEventHandler m_GripDragDelegate;
        public _DVecadEvents_GripMoveEventHandler m_GripMoveDelegate;
        public _DVecadEvents_CmdStartEventHandler m_CmdStartDelegate;
        public _DVecadEvents_CmdLBDownEventHandler m_CmdLBDownDelegate;
        public _DVecadEvents_CmdFinishEventHandler m_CmdFinishDelegate;
        public _DVecadEvents_EntSelectEventHandler m_EntSelectDelegate;
        public _DVecadEvents_MouseDblClkEventHandler m_MouseDblClkDelegate;
        public _DVecadEvents_ViewEventHandler m_ViewDelegate;
        public _DVecadEvents_EngraveEventHandler m_EngraveDelegate;
        public _DVecadEvents_EntEraseEventHandler m_EntEraseDelegate;
        public _DVecadEvents_EntMoveEventHandler m_EntMoveDelegate;
        public _DVecadEvents_CCmdStartEventHandler m_CCmdStartDelegate;
        public _DVecadEvents_CCmdFinishEventHandler m_CCmdFinishDelegate;
        public _DVecadEvents_CCmdLBDownEventHandler m_CCmdLBDownDelegate;
        public _DVecadEvents_CCmdLBUpEventHandler m_CCmdLBUpDelegate;
        public _DVecadEvents_CCmdRBDownEventHandler m_CCmdRBDownDelegate;
        public _DVecadEvents_CCmdMouseMoveEventHandler m_CCmdMouseMoveDelegate;
        public _DVecadEvents_CCmdRedrawEventHandler m_CCmdRedrawDelegate;
        public _DVecadEvents_CCmdPutValueEventHandler m_CCmdPutValueDelegate;
        public _DVecadEvents_CEntGetNameEventHandler m_CEntGetNameDelegate;
        public _DVecadEvents_CEntGetPropsEventHandler m_CEntGetPropsDelegate;
        public _DVecadEvents_CEntPutPropEventHandler m_CEntPutPropDelegate;
        public _DVecadEvents_CEntGetExtsEventHandler m_CEntGetExtsDelegate;
        public _DVecadEvents_CEntNumGripsEventHandler m_CEntNumGripsDelegate;
        public _DVecadEvents_CEntGetGripEventHandler m_CEntGetGripDelegate;
        public _DVecadEvents_CEntMoveGripEventHandler m_CEntMoveGripDelegate;
        public _DVecadEvents_CEntMoveEventHandler m_CEntMoveDelegate;
        public _DVecadEvents_CEntRotateEventHandler m_CEntRotateDelegate;
        public _DVecadEvents_CEntScaleEventHandler m_CEntScaleDelegate;
        public _DVecadEvents_CEntMirrorEventHandler m_CEntMirrorDelegate;
        public _DVecadEvents_CEntDisplayEventHandler m_CEntDisplayDelegate;

        public void Regen(int Step, int Percent, int Counter)
        {
            // This null check makes an unsubscribed event a no-op: with m_RegenDelegate null,
            // Regen(1, 50, 3) returns without calling anything.
            if (m_RegenDelegate != null)
            {
                // An exception thrown by the handler is not caught here and leaves Regen to its
                // caller, and later targets of a multicast delegate are then not called.
                m_RegenDelegate(Step, Percent, Counter);
            }
        }

        public void LoadSave(int Mode, int Step, int Percent)
        {
            if (m_LoadSaveDelegate != null)
            {
                m_LoadSaveDelegate(Mode, Step, Percent);
            }
        }

        public void Paint(int hDrawDC, int Mode, int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale)
        {
            // hDrawDC arrives as an int and is forwarded as is; nothing here converts or checks
            // it, nor the bounds and Scale that follow.
            if (m_PaintDelegate != null)
            {
                m_PaintDelegate(hDrawDC, Mode, WinWidth, WinHeight, DwgLeft, DwgBottom, DwgRight, DwgTop, Scale);
            }
        }

        public void Distance(int Step, double SumDist, double Dist, double x1, double y1, double z1, double x2, double y2, double z2)
        {
            if (m_DistanceDelegate != null)
            {
                m_DistanceDelegate(Step, SumDist, Dist, x1, y1, z1, x2, y2, z2);
            }
        }

        public void Area(int Step, double AreaLast, double AreaTotal)
        {
            if (m_AreaDelegate != null)
            {
                m_AreaDelegate(Step, AreaLast, AreaTotal);
            }
        }

        public void DrawImage(int hDrawDC, int WinLeft, int WinTop, int WinRight, int WinBottom, int ImgID, int ImgLeft, int ImgBottom, int ImgWidth, int ImgHeight)
        {
            if (m_DrawImageDelegate != null)
            {
                m_DrawImageDelegate(hDrawDC, WinLeft, WinTop, WinRight, WinBottom, ImgID, ImgLeft, ImgBottom, ImgWidth, ImgHeight);
            }
        }

        /// <summary>
        /// FileName goes by value, but pFileHdr, pInfo and pBits go by ref, so whatever the handler
        /// writes to them is what the caller reads after the return.
        /// </summary>
        public void SaveDib(string FileName, ref int pFileHdr, ref int pInfo, ref int pBits)
        {
            if (m_SaveDibDelegate != null)
            {
                // With a multicast delegate, a later handler sees the ref values an earlier one
                // wrote, and the last write wins.
                m_SaveDibDelegate(FileName, ref pFileHdr, ref pInfo, ref pBits);
            }
        }

        public void SelCodepage()
        {
            if (m_SelCodepageDelegate != null)
            {
                m_SelCodepageDelegate();
            }
        }

        public void FontReplace(string FontName, int bBigFont)
        {
            if (m_FontReplaceDelegate != null)
            {
                m_FontReplaceDelegate(FontName, bBigFont);
            }
        }

        public void Prompt(string Text)
        {
            if (m_PromptDelegate != null)
            {
                m_PromptDelegate(Text);
            }
        }

        public void SelPage(string PageName)
        {
            if (m_SelPageDelegate != null)
            {
                m_SelPageDelegate(PageName);
            }
        }

        /// <summary>
        /// Xwin and Ywin are ints and Xdwg, Ydwg and Zdwg are doubles; both pairs are forwarded
        /// together, and no conversion between them is done here.
        /// </summary>
        public void MouseMove(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(Button, Flags, Xwin, Ywin, Xdwg, Ydwg, Zdwg);
            }
        }

        public void MouseDown(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(Button, Flags, Xwin, Ywin, Xdwg, Ydwg, Zdwg);
            }
        }

        public void MouseUp(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(Button, Flags, Xwin, Ywin, Xdwg, Ydwg, Zdwg);
            }
        }

        /// <summary>
        /// bCtrl and bShift stay ints and are passed through without being turned into true or
        /// false.
        /// </summary>
        public void KeyDown(int VirtKey, int Flags, int bCtrl, int bShift)
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate(VirtKey, Flags, bCtrl, bShift);
            }
        }

        public void EntChange(int hEnt)
        {
            if (m_EntChangeDelegate != null)
            {
                m_EntChangeDelegate(hEnt);
            }
        }

        public void EntCreate(int hEnt)
        {
            if (m_EntCreateDelegate != null)
            {
                m_EntCreateDelegate(hEnt);
            }
        }

        public void Execute(int Command)
        {
            if (m_ExecuteDelegate != null)
            {
                m_ExecuteDelegate(Command);
            }
        }

        /// <summary>
        /// Example: called with pDX = 2.0 and no handler, pDX is still 2.0 on return; a handler
        /// that sets pDX = 0 makes the caller see 0.
        /// </summary>
        public void GripDrag(int hEnt, int iGrip, ref double pDX, ref double pDY, ref double pDZ)
        {
            if (m_GripDragDelegate != null)
            {
                m_GripDragDelegate(hEnt, iGrip, ref pDX, ref pDY, ref pDZ);
            }
        }

        /// <summary>
        /// GripMove has the same ref behaviour as GripDrag, so a handler can change the offsets for
        /// this call too.
        /// </summary>
        public void GripMove(int hEnt, int iGrip, ref double pDX, ref double pDY, ref double pDZ)
        {
            if (m_GripMoveDelegate != null)
            {
                m_GripMoveDelegate(hEnt, iGrip, ref pDX, ref pDY, ref pDZ);
            }
        }

        public void CmdStart(int Command, int nSteps)
        {
            if (m_CmdStartDelegate != null)
            {
                m_CmdStartDelegate(Command, nSteps);
            }
        }

        /// <summary>
        /// pX, pY and pZ are by ref, so a handler can replace the point for this step before the
        /// caller reads it back.
        /// </summary>
        public void CmdLBDown(int Command, int Step, ref double pX, ref double pY, ref double pZ)
        {
            if (m_CmdLBDownDelegate != null)
            {
                m_CmdLBDownDelegate(Command, Step, ref pX, ref pY, ref pZ);
            }
        }

        public void CmdFinish(int Command)
        {
            if (m_CmdFinishDelegate != null)
            {
                m_CmdFinishDelegate(Command);
            }
        }

        /// <summary>
        /// bSelect and bFinal are forwarded as plain ints with no check on their values.
        /// </summary>
        public void EntSelect(int hEnt, int bSelect, int bFinal)
        {
            if (m_EntSelectDelegate != null)
            {
                m_EntSelectDelegate(hEnt, bSelect, bFinal);
            }
        }

        public void MouseDblClk(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg)
        {
            if (m_MouseDblClkDelegate != null)
            {
                m_MouseDblClkDelegate(Button, Flags, Xwin, Ywin, Xdwg, Ydwg, Zdwg);
            }
        }

        public void View(int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale)
        {
            if (m_ViewDelegate != null)
            {
                m_ViewDelegate(WinWidth, WinHeight, DwgLeft, DwgBottom, DwgRight, DwgTop, Scale);
            }
        }

        public void Engrave(int Stage, double Percent, double x1, double y1, double x2, double y2)
        {
            if (m_EngraveDelegate != null)
            {
                m_EngraveDelegate(Stage, Percent, x1, y1, x2, y2);
            }
        }

        public void EntErase(int hEnt)
        {
            if (m_EntEraseDelegate != null)
            {
                m_EntEraseDelegate(hEnt);
            }
        }

        /// <summary>
        /// EntMove passes its offsets by ref, the same as GripMove, so a handler's changes to pDX,
        /// pDY or pDZ come back to the caller.
        /// </summary>
        public void EntMove(int hEnt, ref double pDX, ref double pDY, ref double pDZ)
        {
            if (m_EntMoveDelegate != null)
            {
                m_EntMoveDelegate(hEnt, ref pDX, ref pDY, ref pDZ);
            }
        }

        public void CCmdStart(int ID)
        {
            if (m_CCmdStartDelegate != null)
            {
                m_CCmdStartDelegate(ID);
            }
        }

        public void CCmdFinish(int ID)
        {
            if (m_CCmdFinishDelegate != null)
            {
                m_CCmdFinishDelegate(ID);
            }
        }

        public void CCmdLBDown(int ID, double X, double Y, double Z, int bShift, int bCtrl)
        {
            if (m_CCmdLBDownDelegate != null)
            {
                m_CCmdLBDownDelegate(ID, X, Y, Z, bShift, bCtrl);
            }
        }

        public void CCmdLBUp(int ID, double X, double Y, double Z, int bShift, int bCtrl)
        {
            if (m_CCmdLBUpDelegate != null)
            {
                m_CCmdLBUpDelegate(ID, X, Y, Z, bShift, bCtrl);
            }
        }

        public void CCmdRBDown(int ID, double X, double Y, double Z)
        {
            if (m_CCmdRBDownDelegate != null)
            {
                m_CCmdRBDownDelegate(ID, X, Y, Z);
            }
        }

        public void CCmdMouseMove(int ID, double X, double Y, double Z)
        {
            if (m_CCmdMouseMoveDelegate != null)
            {
                m_CCmdMouseMoveDelegate(ID, X, Y, Z);
            }
        }

        /// <summary>
        /// CCmdRedraw is the only method here taking a short, and its delegate receives that short
        /// ID as is.
        /// </summary>
        public void CCmdRedraw(short ID)
        {
            if (m_CCmdRedrawDelegate != null)
            {
                m_CCmdRedrawDelegate(ID);
            }
        }

        /// <summary>
        /// szValue is forwarded as received, a null string included, and bDefault is not
        /// interpreted here.
        /// </summary>
        public void CCmdPutValue(int ID, string szValue, int bDefault)
        {
            if (m_CCmdPutValueDelegate != null)
            {
                m_CCmdPutValueDelegate(ID, szValue, bDefault);
            }
        }

        public void CEntGetName(int hEnt)
        {
            if (m_CEntGetNameDelegate != null)
            {
                m_CEntGetNameDelegate(hEnt);
            }
        }

        public void CEntGetProps(int hEnt)
        {
            if (m_CEntGetPropsDelegate != null)
            {
                m_CEntGetPropsDelegate(hEnt);
            }
        }

        /// <summary>
        /// PropId and szValue go to the handler unparsed, so the handler does any conversion of the
        /// value.
        /// </summary>
        public void CEntPutProp(int hEnt, int PropId, string szValue)
        {
            if (m_CEntPutPropDelegate != null)
            {
                m_CEntPutPropDelegate(hEnt, PropId, szValue);
            }
        }

        /// <summary>
        /// All six extents are by ref; with no handler set they return exactly as the caller
        /// supplied them, so a caller that relies on them must seed sensible defaults.
        /// </summary>
        public void CEntGetExts(int hEnt, ref double pXmin, ref double pYmin, ref double pZmin, ref double pXmax, ref double pYmax, ref double pZmax)
        {
            if (m_CEntGetExtsDelegate != null)
            {
                m_CEntGetExtsDelegate(hEnt, ref pXmin, ref pYmin, ref pZmin, ref pXmax, ref pYmax, ref pZmax);
            }
        }

        /// <summary>
        /// Example: a caller passing pNum = 0 with no handler gets 0 back; a handler that assigns
        /// pNum = 4 returns 4.
        /// </summary>
        public void CEntNumGrips(int hEnt, ref int pNum)
        {
            if (m_CEntNumGripsDelegate != null)
            {
                m_CEntNumGripsDelegate(hEnt, ref pNum);
            }
        }

        /// <summary>
        /// iGrip is passed by value and the grip position comes back through the three ref doubles.
        /// </summary>
        public void CEntGetGrip(int hEnt, int iGrip, ref double pX, ref double pY, ref double pZ)
        {
            if (m_CEntGetGripDelegate != null)
            {
                m_CEntGetGripDelegate(hEnt, iGrip, ref pX, ref pY, ref pZ);
            }
        }

        /// <summary>
        /// Unlike GripMove, the offsets here are by value, so a handler's changes to DX, DY or DZ
        /// stay local.
        /// </summary>
        public void CEntMoveGrip(int hEnt, int iGrip, double DX, double DY, double DZ)
        {
            if (m_CEntMoveGripDelegate != null)
            {
                m_CEntMoveGripDelegate(hEnt, iGrip, DX, DY, DZ);
            }
        }

        public void CEntMove(int hEnt, double DX, double DY, double DZ)
        {
            if (m_CEntMoveDelegate != null)
            {
                m_CEntMoveDelegate(hEnt, DX, DY, DZ);
            }
        }

        /// <summary>
        /// Angle and Plane are forwarded unchanged, with no unit or range check done here.
        /// </summary>
        public void CEntRotate(int hEnt, double x0, double y0, double z0, double Angle, int Plane)
        {
            if (m_CEntRotateDelegate != null)
            {
                m_CEntRotateDelegate(hEnt, x0, y0, z0, Angle, Plane);
            }
        }

        /// <summary>
        /// The three scale factors are passed separately, so each axis may get a different factor;
        /// zero or negative values are not screened here.
        /// </summary>
        public void CEntScale(int hEnt, double x0, double y0, double z0, double ScaleX, double ScaleY, double ScaleZ)
        {
            if (m_CEntScaleDelegate != null)
            {
                m_CEntScaleDelegate(hEnt, x0, y0, z0, ScaleX, ScaleY, ScaleZ);
            }
        }

        public void CEntMirror(int hEnt, double A1, double B1, int Plane)
        {
            if (m_CEntMirrorDelegate != null)
            {
                m_CEntMirrorDelegate(hEnt, A1, B1, Plane);
            }
        }

        /// <summary>
        /// Like the other C-prefixed entity events, CEntDisplay passes only hEnt and returns
        /// nothing, so any drawing happens inside the handler.
        /// </summary>
        public void CEntDisplay(int hEnt)
        {
            if (m_CEntDisplayDelegate != null)
            {
                m_CEntDisplayDelegate(hEnt);
            }
        }
    }
}
