/*
 * Declares the dispatch-only COM interface through which the control raises its events, with one
 * void method per event, each bound to a fixed dispatch ID from 1 to 49. Because the interface is
 * marked InterfaceIsIDispatch, callers reach a method by invoking its ID rather than a vtable
 * slot, so the DispId numbers and parameter types form the contract. Several methods take ref
 * parameters, which let the receiving side write values back to the caller. The delegate types in
 * this namespace repeat each method's parameter list one for one, so any signature change here
 * must be made there too.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
    /// <summary>
    /// ComImport with this Guid makes the runtime treat the interface as an existing COM type
    /// identified by that Guid; changing the Guid gives the interface a different identity.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("3DC7F2F7-A03E-48ED-98EA-00D1CA66549E")]
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DVecadEvents
    {
        /// <summary>
        /// PreserveSig and InternalCall mean the method has no managed body and its signature is
        /// used exactly as declared, with no HRESULT-to-exception rewriting; keep the same flags on
        /// any method added here.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Regen(int Step, int Percent, int Counter);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void LoadSave(int Mode, int Step, int Percent);

        /// <summary>
        /// hDrawDC arrives as a 32-bit int, as do the other h-prefixed handles such as hEnt; the
        /// window size, drawing bounds and Scale come by value, so a handler can only read them.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Paint(int hDrawDC, int Mode, int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale);

        /// <summary>
        /// Both distance values and the two 3D points x1..z2 are passed by value, so nothing flows
        /// back to the caller from this event.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Distance(int Step, double SumDist, double Dist, double x1, double y1, double z1, double x2, double y2, double z2);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Area(int Step, double AreaLast, double AreaTotal);

        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DrawImage(int hDrawDC, int WinLeft, int WinTop, int WinRight, int WinBottom, int ImgID, int ImgLeft, int ImgBottom, int ImgWidth, int ImgHeight);

        /// <summary>
        /// FileName is marshaled as a BSTR, while the three ref ints can be overwritten by the
        /// handler, and the new values are returned to the caller.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveDib([MarshalAs(UnmanagedType.BStr)] string FileName, ref int pFileHdr, ref int pInfo, ref int pBits);

        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SelCodepage();

        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void FontReplace([MarshalAs(UnmanagedType.BStr)] string FontName, int bBigFont);

        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Prompt([MarshalAs(UnmanagedType.BStr)] string Text);

        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SelPage([MarshalAs(UnmanagedType.BStr)] string PageName);

        /// <summary>
        /// MouseMove, MouseDown, MouseUp and MouseDblClk share one signature, with int window
        /// coordinates and double drawing coordinates; only their DispIds (12, 13, 14, 25) tell
        /// them apart.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMove(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg);

        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg);

        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg);

        /// <summary>
        /// The modifier flags arrive as ints in the order bCtrl, bShift, which is the reverse of
        /// the order in CCmdLBDown and CCmdLBUp.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyDown(int VirtKey, int Flags, int bCtrl, int bShift);

        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EntChange(int hEnt);

        [DispId(17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EntCreate(int hEnt);

        [DispId(18)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Execute(int Command);

        /// <summary>
        /// GripDrag and GripMove have identical signatures, so swapping their DispIds (19 and 20)
        /// would swap which handler runs without any compile error; their deltas are ref, so a
        /// handler can change them.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GripDrag(int hEnt, int iGrip, ref double pDX, ref double pDY, ref double pDZ);

        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GripMove(int hEnt, int iGrip, ref double pDX, ref double pDY, ref double pDZ);

        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CmdStart(int Command, int nSteps);

        /// <summary>
        /// pX, pY and pZ are ref, so coordinates a handler assigns here are returned to the caller
        /// for this Command and Step.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CmdLBDown(int Command, int Step, ref double pX, ref double pY, ref double pZ);

        [DispId(23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CmdFinish(int Command);

        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EntSelect(int hEnt, int bSelect, int bFinal);

        [DispId(25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDblClk(int Button, int Flags, int Xwin, int Ywin, double Xdwg, double Ydwg, double Zdwg);

        [DispId(26)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void View(int WinWidth, int WinHeight, double DwgLeft, double DwgBottom, double DwgRight, double DwgTop, double Scale);

        [DispId(27)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Engrave(int Stage, double Percent, double x1, double y1, double x2, double y2);

        [DispId(28)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EntErase(int hEnt);

        /// <summary>
        /// The deltas are ref here, unlike the by-value deltas of CEntMove, so a handler can change
        /// the offset applied to hEnt.
        /// </summary>
        [DispId(29)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EntMove(int hEnt, ref double pDX, ref double pDY, ref double pDZ);

        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CCmdStart(int ID);

        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CCmdFinish(int ID);

        /// <summary>
        /// CCmdLBDown and CCmdLBUp pass bShift before bCtrl, both as ints; CCmdRBDown and
        /// CCmdMouseMove carry no modifier flags at all.
        /// </summary>
        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CCmdLBDown(int ID, double X, double Y, double Z, int bShift, int bCtrl);

        [DispId(33)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CCmdLBUp(int ID, double X, double Y, double Z, int bShift, int bCtrl);

        [DispId(34)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CCmdRBDown(int ID, double X, double Y, double Z);

        [DispId(35)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CCmdMouseMove(int ID, double X, double Y, double Z);

        /// <summary>
        /// ID is a short here, while every other CCmd event uses int, so a matching handler must
        /// take a short.
        /// </summary>
        [DispId(36)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CCmdRedraw(short ID);

        /// <summary>
        /// szValue is marshaled as a BSTR and bDefault is an int flag rather than a bool.
        /// </summary>
        [DispId(37)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CCmdPutValue(int ID, [MarshalAs(UnmanagedType.BStr)] string szValue, int bDefault);

        [DispId(38)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntGetName(int hEnt);

        [DispId(39)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntGetProps(int hEnt);

        [DispId(40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntPutProp(int hEnt, int PropId, [MarshalAs(UnmanagedType.BStr)] string szValue);

        /// <summary>
        /// All six extents are ref doubles; the handler writes the minimum and maximum corners for
        /// hEnt, and those values go back to the caller.
        /// </summary>
        [DispId(41)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntGetExts(int hEnt, ref double pXmin, ref double pYmin, ref double pZmin, ref double pXmax, ref double pYmax, ref double pZmax);

        /// <summary>
        /// pNum is a ref int, the only channel through which this event returns a value.
        /// </summary>
        [DispId(42)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntNumGrips(int hEnt, ref int pNum);

        /// <summary>
        /// iGrip selects the grip, and the handler returns its position through the three ref
        /// doubles.
        /// </summary>
        [DispId(43)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntGetGrip(int hEnt, int iGrip, ref double pX, ref double pY, ref double pZ);

        /// <summary>
        /// CEntMoveGrip and CEntMove take their deltas by value, unlike GripMove and EntMove, so a
        /// handler cannot alter them.
        /// </summary>
        [DispId(44)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntMoveGrip(int hEnt, int iGrip, double DX, double DY, double DZ);

        [DispId(45)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntMove(int hEnt, double DX, double DY, double DZ);

        /// <summary>
        /// Plane is passed as an int, and Angle, like the pivot x0, y0, z0, is a double.
        /// </summary>
        [DispId(46)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntRotate(int hEnt, double x0, double y0, double z0, double Angle, int Plane);

        /// <summary>
        /// Each axis gets its own factor, so a uniform scale arrives as three equal values.
        /// </summary>
        [DispId(47)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntScale(int hEnt, double x0, double y0, double z0, double ScaleX, double ScaleY, double ScaleZ);

        /// <summary>
        /// A1, B1 and the int Plane are the only inputs besides hEnt, and all are passed by value.
        /// </summary>
        [DispId(48)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntMirror(int hEnt, double A1, double B1, int Plane);

        [DispId(49)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CEntDisplay(int hEnt);
    }
}
