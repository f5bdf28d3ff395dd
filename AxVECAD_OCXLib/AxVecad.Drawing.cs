/*
 * Exposes the drawing control's operations as public virtual methods on AxVecad, for dimensions,
 * selection, snapping, printing, multilines, pages, layers, entities and files. Each method first
 * tests the ocx field for null and throws InvalidActiveXStateException, giving its own name as a
 * string literal and MethodInvoke as the invoke kind. Otherwise it makes exactly one call on ocx
 * with the same arguments in the same order and returns that call's result, if there is one. This
 * part keeps no state of its own. The int handles that the Add and Get methods return are what
 * callers pass back in as hDim, hEnt, hLayer, hPage or hTStyle.
 */
namespace AxVECAD_OCXLib;

public partial class AxVecad : VecadStub.VecadHost {
	/// <summary>
	/// Every wrapper in this class first checks that the control has been created and throws
	/// InvalidActiveXStateException naming the member if it has not. Keep the check ahead of the
	/// call so a form that touches the control before its handle exists gets a clear error.
	/// </summary>
	public virtual void SetViewCoefs(double zoomVal, double panHor, double panVer) {
		// The null test comes before the arguments are used, so nothing reaches the control when
		// it fails. For example, a form constructor that calls SetViewCoefs(2.0, 0, 0) while ocx
		// is still null gets InvalidActiveXStateException("SetViewCoefs", MethodInvoke), and the
		// three values are dropped.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetViewCoefs", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The arguments are positional and not named, so the order zoomVal, panHor, panVer is the
		// only thing that ties each value to its role. Reordering the parameters here without
		// reordering them at every caller would swap the horizontal and vertical pan.
		ocx.SetViewCoefs(zoomVal, panHor, panVer);
	}
	/// <summary>
	/// The three values are passed by reference and filled in by the control. Whatever the caller
	/// puts in them beforehand is passed through and may be overwritten.
	/// </summary>
	public virtual void GetViewCoefs(ref double pZoomVal, ref double pPanHor, ref double pPanVer) {
		// Pass initialised variables, because C# ref arguments must be definitely assigned before
		// the call.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetViewCoefs", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// Each ref argument aliases the caller's own variable. Once this call returns, the caller
		// reads the control's values straight from those variables, and this wrapper has no
		// copy-back step of its own.
		ocx.GetViewCoefs(ref pZoomVal, ref pPanHor, ref pPanVer);
	}
	/// <summary>
	/// The control's answer is returned as it is, so any failure is reported through this flag
	/// and not through an exception from this wrapper. Only the not-created check throws here.
	/// </summary>
	public virtual bool ConvertAcadFile(string szInFile, string szOutFile) {
		// Each wrapper spells its own name as a literal in this exception. If a method is renamed
		// without editing the literal, the error reports the old member name.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConvertAcadFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// This wrapper does not check szInFile or szOutFile for null, empty or an existing path.
		// Whatever the control does with them decides the returned flag.
		return ocx.ConvertAcadFile(szInFile, szOutFile);
	}
	/// <summary>
	/// The index picks which point of the dimension being built is set. The boolean result is the
	/// control's answer, returned unchanged.
	/// </summary>
	public virtual bool AddDimPoint(int index, double x, double y, double z) {
		// Apart from this null check, nothing here throws. A bad index or bad coordinates go
		// straight to the control.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddDimPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The index has no range check in this wrapper, so what an index outside the dimension's
		// points leads to is up to the control. x, y and z are forwarded in that order.
		return ocx.AddDimPoint(index, x, y, z);
	}
	/// <summary>
	/// This returns the control's handle for the new dimension as an int. The Dim members below
	/// take that same handle as hDim.
	/// </summary>
	public virtual int AddDim(int dimType) {
		// Nothing is recorded in this class when a dimension is created. The caller must keep the
		// returned int itself, because no other member here can recover it.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddDim", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// dimType is forwarded as a bare int with no mapping or check, so any value the caller
		// chooses reaches the control.
		return ocx.AddDim(dimType);
	}
	/// <summary>
	/// Returns the control's int for the dimension hDim each time it is called. Nothing is cached,
	/// so a value read earlier can be out of date after other Dim calls.
	/// </summary>
	public virtual int DimGetType(int hDim) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DimGetType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.DimGetType(hDim);
	}
	/// <summary>
	/// This is the reading half of the style pair. DimPutStyleID below takes the same hDim and an
	/// int style id.
	/// </summary>
	public virtual int DimGetStyleID(int hDim) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DimGetStyleID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.DimGetStyleID(hDim);
	}
	/// <summary>
	/// idStyle is forwarded unchecked. This wrapper does not confirm that a style with that id
	/// exists.
	/// </summary>
	public virtual void DimPutStyleID(int hDim, int idStyle) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DimPutStyleID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.DimPutStyleID(hDim, idStyle);
	}
	/// <summary>
	/// The string returned by the control is handed back to the caller unchanged.
	/// </summary>
	public virtual string DimGetText(int hDim) {
		// The null check is the only guard here. hDim itself is not validated before the call.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DimGetText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// No trimming, formatting or null substitution is applied to the string on its way back.
		return ocx.DimGetText(hDim);
	}
	/// <summary>
	/// szText goes to the control as given, and a null is not replaced with an empty string here.
	/// DimGetText above reads the same text slot for hDim.
	/// </summary>
	public virtual void DimPutText(int hDim, string szText) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DimPutText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.DimPutText(hDim, szText);
	}
	/// <summary>
	/// The three coordinates are ref parameters written by the control for point index of dimension
	/// hDim.
	/// </summary>
	public virtual void DimGetPoint(int hDim, int index, ref double pX, ref double pY, ref double pZ) {
		// This throws before the ref arguments are touched, so on this path the caller's variables
		// keep whatever they held before the call.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DimGetPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// hDim and index come first and the three coordinate refs follow in x, y, z order.
		// DimPutPoint below uses the same leading pair.
		ocx.DimGetPoint(hDim, index, ref pX, ref pY, ref pZ);
	}
	/// <summary>
	/// This is the writing counterpart of DimGetPoint, taking plain doubles where that method takes
	/// refs. hDim and index are forwarded unchecked.
	/// </summary>
	public virtual void DimPutPoint(int hDim, int index, double x, double y, double z) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DimPutPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.DimPutPoint(hDim, index, x, y, z);
	}
	/// <summary>
	/// The numeric value is returned as the control computes it.
	/// </summary>
	public virtual double DimGetValue(int hDim) {
		// The check is the same as in every wrapper, and the member name is given as a literal.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DimGetValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The double is returned with no rounding or unit conversion in this wrapper.
		return ocx.DimGetValue(hDim);
	}
	/// <summary>
	/// Only the text is passed. No points go with this call, and the int result is the control's
	/// handle for what it creates.
	/// </summary>
	public virtual int AddLeader(string szText) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddLeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.AddLeader(szText);
	}
	/// <summary>
	/// The wrapper only forwards the name. It does not open, create or check the file.
	/// </summary>
	public virtual void PutFileName(string fileName) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutFileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PutFileName(fileName);
	}
	/// <summary>
	/// lweight is an int forwarded unchanged. PutLwScale and PutLwDisplay below set the other
	/// line-weight values separately.
	/// </summary>
	public virtual void PutLwDefault(int lweight) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutLwDefault", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PutLwDefault(lweight);
	}
	/// <summary>
	/// bDisplay is an int, so a C# bool must be converted by the caller, for example show ? 1 : 0,
	/// before this call.
	/// </summary>
	public virtual void PutLwDisplay(int bDisplay) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutLwDisplay", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PutLwDisplay(bDisplay);
	}
	/// <summary>
	/// scale here is an int, while SelDraw's lwScale and PrintPutScale take doubles. Fractional
	/// values cannot be passed through this method.
	/// </summary>
	public virtual void PutLwScale(int scale) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutLwScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PutLwScale(scale);
	}
	/// <summary>
	/// bShow is another int flag and is forwarded as is.
	/// </summary>
	public virtual void PutPaintMark(int bShow) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutPaintMark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PutPaintMark(bShow);
	}
	/// <summary>
	/// bReadOnly is forwarded unchanged. This class keeps no copy of it, so the current setting can
	/// only be known through the control.
	/// </summary>
	public virtual void PutReadOnly(int bReadOnly) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutReadOnly", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PutReadOnly(bReadOnly);
	}
	/// <summary>
	/// The bounds are given as left, bottom, right and top, the same order PrintPutRect uses. The
	/// resolution is passed to the control unchanged. The bool result is the control's own success
	/// flag.
	/// </summary>
	public virtual bool Rasterize(string fileName, double left, double bottom, double right, double top, double resolution) {
		// The file name and bounds are checked only through the null test on ocx. An empty area,
		// with left equal to right, still reaches the control.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Rasterize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// Unlike SelDraw, which takes widths and heights, this takes right and top. For example, a
		// region 100 wide and 50 high at the origin is left 0, bottom 0, right 100, top 50.
		// Passing a width in place of right would only match when left is 0.
		return ocx.Rasterize(fileName, left, bottom, right, top, resolution);
	}
	/// <summary>
	/// This draws into the device context the caller passes in as an int handle. The window
	/// rectangle is given in integer device units as left, bottom, width and height. The view
	/// rectangle is given in drawing units in the same order. The control's own current view is not
	/// used for this call.
	/// </summary>
	public virtual void SelDraw(int hDC, int winLef, int winBot, int winW, int winH, double viewLef, double viewBot, double viewW, double viewH, int idPage, int fillColor, int bordColor, double lwScale) {
		// This call has thirteen positional arguments of mixed int and double types. A misplaced
		// int among them can still compile, so the order must match the signature exactly.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelDraw", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The window takes winW and winH, so a 200 by 100 area at the origin is passed as 0, 0,
		// 200, 100. fillColor and bordColor are plain ints, and lwScale is a double, unlike
		// PutLwScale.
		ocx.SelDraw(hDC, winLef, winBot, winW, winH, viewLef, viewBot, viewW, viewH, idPage, fillColor, bordColor, lwScale);
	}
	/// <summary>
	/// This is one of several members that take 0 or non-zero int flags where a bool might be
	/// expected. The values are forwarded as is, so callers pass ints here and below.
	/// </summary>
	public virtual int SelectByDist(double x, double y, double z, double dist, int bCross, int bSelect) {
		// The point, distance and both flags go to the control unchanged. The null test is the
		// only check.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectByDist", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The int result is returned without interpretation. bCross and bSelect go last, in that
		// order.
		return ocx.SelectByDist(x, y, z, dist, bCross, bSelect);
	}
	/// <summary>
	/// The polygon used for the selection is an existing entity, identified by the handle hEnt, not
	/// a list of points.
	/// </summary>
	public virtual int SelectByPolygon(int hEnt, int bCross, int bSelect) {
		// hEnt is not checked to be a polygon here. Any handle is passed on.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectByPolygon", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The argument order is hEnt, bCross, bSelect, the same as the trailing pair in
		// SelectByDist.
		return ocx.SelectByPolygon(hEnt, bCross, bSelect);
	}
	/// <summary>
	/// Unlike SelectByPolygon, this takes no bCross flag, only the entity handle and bSelect.
	/// </summary>
	public virtual int SelectByPolyline(int hEnt, int bSelect) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectByPolyline", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.SelectByPolyline(hEnt, bSelect);
	}
	/// <summary>
	/// This takes no arguments, so it acts on whatever the control holds as the current selection.
	/// Callers build that selection first with the Select methods.
	/// </summary>
	public virtual void SelExplode() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelExplode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SelExplode();
	}
	/// <summary>
	/// The file name is forwarded without checking for null or existence.
	/// </summary>
	public virtual void SetLinetypesFile(string fileName) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetLinetypesFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SetLinetypesFile(fileName);
	}
	/// <summary>
	/// title is forwarded as a string and nothing is stored here.
	/// </summary>
	public virtual void SetMsgTitle(string title) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMsgTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SetMsgTitle(title);
	}
	/// <summary>
	/// idStr is an int key chosen by the caller, and text is the string sent with it. Neither is
	/// checked.
	/// </summary>
	public virtual void SetString(int idStr, string text) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SetString(idStr, text);
	}
	/// <summary>
	/// This takes no arguments and returns nothing, so this wrapper reports no outcome.
	/// </summary>
	public virtual void SHX2VCF() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SHX2VCF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SHX2VCF();
	}
	/// <summary>
	/// Returns an int. SnapPutMode below takes the same int form back.
	/// </summary>
	public virtual int SnapGetMode() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SnapGetMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.SnapGetMode();
	}
	/// <summary>
	/// This returns bool, but SnapPutOn takes an int flag. Read with this method and write with
	/// that one.
	/// </summary>
	public virtual bool SnapGetOn() {
		// The check runs before the read, as in every getter here.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SnapGetOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The bool from the control is returned as is. When writing it back through SnapPutOn,
		// convert it to 1 or 0.
		return ocx.SnapGetOn();
	}
	/// <summary>
	/// mode is an int forwarded unchanged. A value read from SnapGetMode can be passed straight
	/// back.
	/// </summary>
	public virtual void SnapPutMode(int mode) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SnapPutMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SnapPutMode(mode);
	}
	/// <summary>
	/// bOn is an int flag. For example, SnapPutOn(SnapGetOn() ? 1 : 0) writes back the current
	/// state.
	/// </summary>
	public virtual void SnapPutOn(int bOn) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SnapPutOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SnapPutOn(bOn);
	}
	/// <summary>
	/// hTStyle is a text-style handle, a separate set of handles from the entity hEnt. Returns a
	/// double height.
	/// </summary>
	public virtual double TStyleGetHeight(int hTStyle) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TStyleGetHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.TStyleGetHeight(hTStyle);
	}
	/// <summary>
	/// height is a double forwarded with hTStyle. SetTextHeight near the end takes no handle.
	/// </summary>
	public virtual void TStylePutHeight(int hTStyle, double height) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TStylePutHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.TStylePutHeight(hTStyle, height);
	}
	/// <summary>
	/// This takes no arguments and returns nothing, like SHX2VCF.
	/// </summary>
	public virtual void TTF2VCF() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TTF2VCF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.TTF2VCF();
	}
	/// <summary>
	/// The int result from the control is returned without interpretation.
	/// </summary>
	public virtual int WndSetFocus() {
		// Focus is requested through the control, not through the WinForms Focus method of this
		// host.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WndSetFocus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The int is passed back to the caller unchanged.
		return ocx.WndSetFocus();
	}
	/// <summary>
	/// The angle is returned as a double for hEnt. XrefPutAngle below takes a double as well.
	/// </summary>
	public virtual double XrefGetAngle(int hEnt) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XrefGetAngle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.XrefGetAngle(hEnt);
	}
	/// <summary>
	/// The string is returned unchanged for the cross-reference hEnt.
	/// </summary>
	public virtual string XrefGetFile(int hEnt) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XrefGetFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.XrefGetFile(hEnt);
	}
	/// <summary>
	/// These ref coordinates receive the insertion point of cross-reference hEnt from the control.
	/// </summary>
	public virtual void XrefGetPoint(int hEnt, ref double pX, ref double pY, ref double pZ) {
		// If ocx is null, this throws before the refs are written, so the caller's x, y and z keep
		// their old values.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XrefGetPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// hEnt comes first and the three refs follow in x, y, z order.
		ocx.XrefGetPoint(hEnt, ref pX, ref pY, ref pZ);
	}
	/// <summary>
	/// This returns one double. The per-axis getters below are separate calls.
	/// </summary>
	public virtual double XrefGetScale(int hEnt) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XrefGetScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.XrefGetScale(hEnt);
	}
	/// <summary>
	/// The X, Y and Z scale getters, together with XrefGetScale, each make a separate call to the
	/// control, one per axis.
	/// </summary>
	public virtual double XrefGetScaleX(int hEnt) {
		// Same check as in every wrapper, using the member's own name as the literal.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XrefGetScaleX", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// This returns the control's X value for hEnt with no conversion.
		return ocx.XrefGetScaleX(hEnt);
	}
	/// <summary>
	/// This is the Y axis counterpart. Reading all three axes costs three control calls.
	/// </summary>
	public virtual double XrefGetScaleY(int hEnt) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XrefGetScaleY", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.XrefGetScaleY(hEnt);
	}
	/// <summary>
	/// This is the Z axis counterpart of XrefGetScaleX.
	/// </summary>
	public virtual double XrefGetScaleZ(int hEnt) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XrefGetScaleZ", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.XrefGetScaleZ(hEnt);
	}
	/// <summary>
	/// angle is a double here, while PolarPutInc below takes an int angle.
	/// </summary>
	public virtual void XrefPutAngle(int hEnt, double angle) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("XrefPutAngle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.XrefPutAngle(hEnt, angle);
	}
	/// <summary>
	/// bDist is an int flag forwarded unchanged.
	/// </summary>
	public virtual void PolarPutDistOn(int bDist) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PolarPutDistOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PolarPutDistOn(bDist);
	}
	/// <summary>
	/// angle is an int, so fractional increments cannot be given through this method.
	/// </summary>
	public virtual void PolarPutInc(int angle) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PolarPutInc", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PolarPutInc(angle);
	}
	/// <summary>
	/// bOn is an int flag, like SnapPutOn.
	/// </summary>
	public virtual void PolarPutOn(int bOn) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PolarPutOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PolarPutOn(bOn);
	}
	/// <summary>
	/// The print getters return bool or int while the matching Put setters take int flags. Callers
	/// convert between the two themselves.
	/// </summary>
	public virtual bool PrintGetColor() {
		// The check comes first, as in every print member.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// Returns a bool. Convert it to an int before passing it to PrintPutColor.
		return ocx.PrintGetColor();
	}
	/// <summary>
	/// Returns the copy count as an int. PrintPutCopies takes an int ncopy back.
	/// </summary>
	public virtual int PrintGetCopies() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetCopies", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.PrintGetCopies();
	}
	/// <summary>
	/// The two offsets are ref parameters filled in by the control.
	/// </summary>
	public virtual void PrintGetOffset(ref double pDeltaX, ref double pDeltaY) {
		// The refs are written only when ocx is not null. Otherwise the exception leaves them
		// untouched.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The order is pDeltaX then pDeltaY, which matches PrintPutOffset's deltaX, deltaY.
		ocx.PrintGetOffset(ref pDeltaX, ref pDeltaY);
	}
	/// <summary>
	/// Returns an int. PrintPutOrient takes the same int type.
	/// </summary>
	public virtual int PrintGetOrient() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetOrient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.PrintGetOrient();
	}
	/// <summary>
	/// The rectangle comes back in the same left, bottom, right, top order that PrintPutRect takes.
	/// </summary>
	public virtual void PrintGetRect(ref double pLeft, ref double pBottom, ref double pRight, ref double pTop) {
		// Throws before any of the four refs is written.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// Reading these four values and passing them straight to PrintPutRect or Rasterize keeps
		// the order intact, because all three use left, bottom, right, top.
		ocx.PrintGetRect(ref pLeft, ref pBottom, ref pRight, ref pTop);
	}
	/// <summary>
	/// Returns a double, and PrintPutScale takes a double, so values round-trip without conversion.
	/// </summary>
	public virtual double PrintGetScale() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.PrintGetScale();
	}
	/// <summary>
	/// Returns a bool, while PrintPutScaleLW takes an int. For example,
	/// PrintPutScaleLW(PrintGetScaleLW() ? 1 : 0) writes back the current state.
	/// </summary>
	public virtual bool PrintGetScaleLW() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetScaleLW", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.PrintGetScaleLW();
	}
	/// <summary>
	/// Returns the stamp color as an int, the same type PrintPutStampColor takes.
	/// </summary>
	public virtual int PrintGetStampColor() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetStampColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.PrintGetStampColor();
	}
	/// <summary>
	/// Returns an int position read from the control.
	/// </summary>
	public virtual int PrintGetStampPos() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetStampPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.PrintGetStampPos();
	}
	/// <summary>
	/// Returns a double, and PrintPutStampSize takes a double textHeight.
	/// </summary>
	public virtual double PrintGetStampSize() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetStampSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.PrintGetStampSize();
	}
	/// <summary>
	/// The two stamp texts are read separately but are set together through PrintPutStampText.
	/// </summary>
	public virtual string PrintGetStampText1() {
		// The first and second stamp texts each need their own control call.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetStampText1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The string is returned unchanged.
		return ocx.PrintGetStampText1();
	}
	/// <summary>
	/// This is the second text, read separately from the first.
	/// </summary>
	public virtual string PrintGetStampText2() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGetStampText2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.PrintGetStampText2();
	}
	/// <summary>
	/// bColor is an int flag, while PrintGetColor returns a bool.
	/// </summary>
	public virtual void PrintPutColor(int bColor) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutColor(bColor);
	}
	/// <summary>
	/// ncopy is forwarded with no check for zero or negative values.
	/// </summary>
	public virtual void PrintPutCopies(int ncopy) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutCopies", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutCopies(ncopy);
	}
	/// <summary>
	/// The two offsets are doubles forwarded in x, y order.
	/// </summary>
	public virtual void PrintPutOffset(double deltaX, double deltaY) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutOffset(deltaX, deltaY);
	}
	/// <summary>
	/// orient is an int forwarded unchanged.
	/// </summary>
	public virtual void PrintPutOrient(int orient) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutOrient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutOrient(orient);
	}
	/// <summary>
	/// The four doubles are forwarded with no check that left is below right or that bottom is
	/// below top.
	/// </summary>
	public virtual void PrintPutRect(double left, double bottom, double right, double top) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutRect(left, bottom, right, top);
	}
	/// <summary>
	/// scale is forwarded with no check for zero or negative values.
	/// </summary>
	public virtual void PrintPutScale(double scale) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutScale(scale);
	}
	/// <summary>
	/// bScaleLW is an int flag.
	/// </summary>
	public virtual void PrintPutScaleLW(int bScaleLW) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutScaleLW", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutScaleLW(bScaleLW);
	}
	/// <summary>
	/// color is an int, the same type PrintGetStampColor returns.
	/// </summary>
	public virtual void PrintPutStampColor(int color) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutStampColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutStampColor(color);
	}
	/// <summary>
	/// pos is forwarded unchanged.
	/// </summary>
	public virtual void PrintPutStampPos(int pos) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutStampPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutStampPos(pos);
	}
	/// <summary>
	/// textHeight is a double forwarded unchanged.
	/// </summary>
	public virtual void PrintPutStampSize(double textHeight) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutStampSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PrintPutStampSize(textHeight);
	}
	/// <summary>
	/// Both stamp lines are set in one call. To change only one line, read the other one first and
	/// pass it back unchanged.
	/// </summary>
	public virtual void PrintPutStampText(string text1, string text2) {
		// Nothing is merged here. Passing null or empty for one text sends exactly that value to
		// the control.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPutStampText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// text1 comes first and text2 second, matching PrintGetStampText1 and PrintGetStampText2.
		ocx.PrintPutStampText(text1, text2);
	}
	/// <summary>
	/// Returns the control's string unchanged.
	/// </summary>
	public virtual string ProfileGetName() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProfileGetName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.ProfileGetName();
	}
	/// <summary>
	/// The bool result is the control's own flag, returned as is.
	/// </summary>
	public virtual bool ProfileSave(string name) {
		// Same null check as elsewhere. name is not checked.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProfileSave", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The save result comes only from this flag. The wrapper adds no exception when it is
		// false.
		return ocx.ProfileSave(name);
	}
	/// <summary>
	/// mode is an int forwarded unchanged.
	/// </summary>
	public virtual void Purge(int mode) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Purge", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.Purge(mode);
	}
	/// <summary>
	/// bDirty is an int, while GetDirty returns a bool. Convert with flag ? 1 : 0 when writing
	/// back.
	/// </summary>
	public virtual void PutDirty(int bDirty) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutDirty", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PutDirty(bDirty);
	}
	/// <summary>
	/// b is an int flag forwarded unchanged.
	/// </summary>
	public virtual void PutDrawOnlyCurLayer(int b) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutDrawOnlyCurLayer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PutDrawOnlyCurLayer(b);
	}
	/// <summary>
	/// This passes a reference to the caller's int together with a byte count. The control is
	/// handed the address of that variable, not a copy of the value, so the caller must keep the
	/// storage valid for the length of the call.
	/// </summary>
	public virtual void PutExData(ref int pData, int nBytes) {
		// The check happens before the reference is handed over.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PutExData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// pData stays a ref here, so the alias to the caller's variable reaches the control.
		// nBytes is passed unchanged.
		ocx.PutExData(ref pData, nBytes);
	}
	/// <summary>
	/// The three coordinate arguments are filled in by the control for the vertex at iVer of the
	/// entity hEnt. Their values on entry are passed through as well.
	/// </summary>
	public virtual void MlineGetVer(int hEnt, int iVer, ref double pX, ref double pY, ref double pZ) {
		// If ocx is null, the three refs are not written.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MlineGetVer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The order is hEnt, iVer, then the refs, the same leading pair as MlineInsertVer and
		// MlinePutVer.
		ocx.MlineGetVer(hEnt, iVer, ref pX, ref pY, ref pZ);
	}
	/// <summary>
	/// The bool result is whatever the control reports for the insert at iVer.
	/// </summary>
	public virtual bool MlineInsertVer(int hEnt, int iVer) {
		// No range check on iVer happens here.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MlineInsertVer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// The bool is the control's, returned as is.
		return ocx.MlineInsertVer(hEnt, iVer);
	}
	/// <summary>
	/// bClosed is an int flag for entity hEnt.
	/// </summary>
	public virtual void MlinePutClosed(int hEnt, int bClosed) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MlinePutClosed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.MlinePutClosed(hEnt, bClosed);
	}
	/// <summary>
	/// just is an int forwarded unchanged.
	/// </summary>
	public virtual void MlinePutJust(int hEnt, int just) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MlinePutJust", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.MlinePutJust(hEnt, just);
	}
	/// <summary>
	/// This sets the vertex count. Vertex indexes used by MlineGetVer, MlinePutVer and
	/// MlineInsertVer refer to the vertices of the same entity.
	/// </summary>
	public virtual void MlinePutNumVers(int hEnt, int nVers) {
		// nVers is forwarded with no check for zero or negative values.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MlinePutNumVers", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// hEnt comes before the count, as in every Mline member.
		ocx.MlinePutNumVers(hEnt, nVers);
	}
	/// <summary>
	/// scale is a double forwarded for hEnt.
	/// </summary>
	public virtual void MlinePutScale(int hEnt, double scale) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MlinePutScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.MlinePutScale(hEnt, scale);
	}
	/// <summary>
	/// Writes vertex iVer. MlineGetVer reads the same index.
	/// </summary>
	public virtual void MlinePutVer(int hEnt, int iVer, double x, double y, double z) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MlinePutVer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.MlinePutVer(hEnt, iVer, x, y, z);
	}
	/// <summary>
	/// z is a double for hEnt. No other Z setter for multilines appears in this class.
	/// </summary>
	public virtual void MlinePutZ1(int hEnt, double z) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MlinePutZ1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.MlinePutZ1(hEnt, z);
	}
	/// <summary>
	/// Page members take the page handle hPage. Orientation and size are ints passed to and from
	/// the control without conversion.
	/// </summary>
	public virtual int PageGetOrient(int hPage) {
		// The check is made before hPage is used.
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageGetOrient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		// Returns an int orientation. PagePutOrient takes the same int form.
		return ocx.PageGetOrient(hPage);
	}
	/// <summary>
	/// Returns an int size code, not a width or height in units.
	/// </summary>
	public virtual int PageGetSize(int hPage) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageGetSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.PageGetSize(hPage);
	}
	/// <summary>
	/// orient is forwarded unchanged with hPage.
	/// </summary>
	public virtual void PagePutOrient(int hPage, int orient) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PagePutOrient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PagePutOrient(hPage, orient);
	}
	/// <summary>
	/// size is an int forwarded unchanged.
	/// </summary>
	public virtual void PagePutSize(int hPage, int size) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PagePutSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.PagePutSize(hPage, size);
	}
	/// <summary>
	/// Returns the control's int handle for the new circle. radius is not checked for zero or
	/// negative values.
	/// </summary>
	public virtual int AddCircle(double x, double y, double z, double radius) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddCircle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.AddCircle(x, y, z, radius);
	}
	/// <summary>
	/// Returns an int layer handle. The name is not checked for duplicates here.
	/// </summary>
	public virtual int AddLayer(string szName, int color, int lweight, int ltype) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddLayer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.AddLayer(szName, color, lweight, ltype);
	}
	/// <summary>
	/// The first point's x, y, z come first, then the second's. LineGetPoint1 and LineGetPoint2
	/// read them back.
	/// </summary>
	public virtual int AddLine(double x1, double y1, double z1, double x2, double y2, double z2) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.AddLine(x1, y1, z1, x2, y2, z2);
	}
	/// <summary>
	/// Only color and a fill flag are passed. No points travel with this call.
	/// </summary>
	public virtual int AddPolygon(int color, int bFilled) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddPolygon", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.AddPolygon(color, bFilled);
	}
	/// <summary>
	/// This takes width and height, not right and top, plus an int color and an int fill flag.
	/// </summary>
	public virtual int AddRectFill(double x, double y, double z, double width, double height, int color, int bFilled) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddRectFill", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.AddRectFill(x, y, z, width, height, color, bFilled);
	}
	/// <summary>
	/// Takes x and y with no z, unlike the other Add methods.
	/// </summary>
	public virtual int AddText(string szText, double x, double y, double angle) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.AddText(szText, x, y, angle);
	}
	/// <summary>
	/// No entity handle is passed, unlike MlinePutVer, so nothing in this call names which entity
	/// the point belongs to.
	/// </summary>
	public virtual void AddVertex(double x, double y, double z) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddVertex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.AddVertex(x, y, z);
	}
	/// <summary>
	/// This takes no arguments, the counterpart of AddVertex.
	/// </summary>
	public virtual void ClearVertices() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClearVertices", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.ClearVertices();
	}
	/// <summary>
	/// Returns an int count read each time from the control.
	/// </summary>
	public virtual int CountLayers() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CountLayers", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.CountLayers();
	}
	/// <summary>
	/// bErase is an int flag for hEnt.
	/// </summary>
	public virtual void EntityErase(int hEnt, int bErase) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EntityErase", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.EntityErase(hEnt, bErase);
	}
	/// <summary>
	/// Returns an int type code for hEnt.
	/// </summary>
	public virtual int EntityGetType(int hEnt) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EntityGetType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.EntityGetType(hEnt);
	}
	/// <summary>
	/// bFilled is an int flag, the same as in AddPolygon and AddRectFill.
	/// </summary>
	public virtual void EntityPutFilled(int hEnt, int bFilled) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EntityPutFilled", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.EntityPutFilled(hEnt, bFilled);
	}
	/// <summary>
	/// command is a bare int forwarded unchanged.
	/// </summary>
	public virtual void Execute(int command) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Execute", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.Execute(command);
	}
	/// <summary>
	/// Returns the control's bool for opening szFileName.
	/// </summary>
	public virtual bool FileOpen(string szFileName) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileOpen", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.FileOpen(szFileName);
	}
	/// <summary>
	/// Returns the control's bool for saving. The path is not checked here.
	/// </summary>
	public virtual bool FileSaveAs(string szFileName) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileSaveAs", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.FileSaveAs(szFileName);
	}
	/// <summary>
	/// Returns a bool, while PutDirty takes an int.
	/// </summary>
	public virtual bool GetDirty() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDirty", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.GetDirty();
	}
	/// <summary>
	/// Takes no arguments and returns an int entity handle.
	/// </summary>
	public virtual int GetEntityByCursor() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetEntityByCursor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.GetEntityByCursor();
	}
	/// <summary>
	/// Begins a layer walk. Pass each result to GetNextLayer, and the control decides what value
	/// ends the walk.
	/// </summary>
	public virtual int GetFirstLayer() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFirstLayer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.GetFirstLayer();
	}
	/// <summary>
	/// szName is forwarded unchanged, and the int handle comes back as given.
	/// </summary>
	public virtual int GetLayerByName(string szName) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLayerByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.GetLayerByName(szName);
	}
	/// <summary>
	/// Takes the previous handle and returns the next one from the control.
	/// </summary>
	public virtual int GetNextLayer(int hLayer) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetNextLayer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.GetNextLayer(hLayer);
	}
	/// <summary>
	/// Returns an int count for hLayer.
	/// </summary>
	public virtual int LayerCountEntities(int hLayer) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LayerCountEntities", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.LayerCountEntities(hLayer);
	}
	/// <summary>
	/// bLock is an int flag.
	/// </summary>
	public virtual void LayerPutLock(int hLayer, int bLock) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LayerPutLock", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.LayerPutLock(hLayer, bLock);
	}
	/// <summary>
	/// The refs receive the first point of hEnt. They stay unchanged if ocx is null.
	/// </summary>
	public virtual void LineGetPoint1(int hEnt, ref double pX, ref double pY, ref double pZ) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LineGetPoint1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.LineGetPoint1(hEnt, ref pX, ref pY, ref pZ);
	}
	/// <summary>
	/// The same as LineGetPoint1, but for the second point.
	/// </summary>
	public virtual void LineGetPoint2(int hEnt, ref double pX, ref double pY, ref double pZ) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LineGetPoint2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.LineGetPoint2(hEnt, ref pX, ref pY, ref pZ);
	}
	/// <summary>
	/// iWhat is an int forwarded unchanged.
	/// </summary>
	public virtual void MenuClear(int iWhat) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuClear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.MenuClear(iWhat);
	}
	/// <summary>
	/// code is forwarded, and the control's bool is returned.
	/// </summary>
	public virtual bool Registration(int code) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Registration", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.Registration(code);
	}
	/// <summary>
	/// Takes no arguments and returns nothing.
	/// </summary>
	public virtual void SelClear() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelClear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SelClear();
	}
	/// <summary>
	/// Returns an int count from the control.
	/// </summary>
	public virtual int SelCount() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.SelCount();
	}
	/// <summary>
	/// Takes no arguments, like SelExplode and SelClear.
	/// </summary>
	public virtual void SelErase() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelErase", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SelErase();
	}
	/// <summary>
	/// bSelect is an int flag, and the int result is returned as is.
	/// </summary>
	public virtual int SelectByLayer(int bSelect) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectByLayer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.SelectByLayer(bSelect);
	}
	/// <summary>
	/// bSelect is a C# bool here, unlike the int flags in the other Select methods.
	/// </summary>
	public virtual void SelectEntity(int hEnt, bool bSelect) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectEntity", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SelectEntity(hEnt, bSelect);
	}
	/// <summary>
	/// Returns the control's int for hLayer.
	/// </summary>
	public virtual int SetCurLayer(int hLayer) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCurLayer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.SetCurLayer(hLayer);
	}
	/// <summary>
	/// Same as SetCurLayer, but takes a name instead of a handle.
	/// </summary>
	public virtual int SetCurLayerByName(string szName) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCurLayerByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		return ocx.SetCurLayerByName(szName);
	}
	/// <summary>
	/// value is an int forwarded unchanged.
	/// </summary>
	public virtual void SetReturnInt(int value) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetReturnInt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SetReturnInt(value);
	}
	/// <summary>
	/// height is a double, and no text-style handle is passed, unlike TStylePutHeight.
	/// </summary>
	public virtual void SetTextHeight(double height) {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetTextHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.SetTextHeight(height);
	}
	/// <summary>
	/// Takes no arguments. It is the last wrapper, with the same check-then-call steps as every
	/// method above.
	/// </summary>
	public virtual void Update() {
		if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Update", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
		ocx.Update();
	}
}
