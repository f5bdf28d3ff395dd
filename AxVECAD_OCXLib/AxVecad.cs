/*
 * Exposes a flat set of public virtual methods on AxVecad, each of which forwards its arguments
 * unchanged, in the same order, to the same-named method on the ocx reference and hands back that
 * method's result. Every method takes the same two steps: if ocx is null it throws
 * AxHost.InvalidActiveXStateException naming itself with the MethodInvoke kind; otherwise it makes
 * the call. No state is kept here between calls. Paired calls therefore depend on the caller
 * passing values back in, and ocx alone enforces any order: first/next walks, get/put pairs, and
 * the Draw, Cmd and Custom sequences. Arguments marked ref are handed to ocx by reference, so its
 * writes reach the caller's own variables.
 */
namespace AxVECAD_OCXLib
{
    using System.Windows.Forms;
    
    public partial class AxVecad : VecadStub.VecadHost
    {

        /// <summary>
        /// The null check runs before anything else, so a missing ocx surfaces as
        /// AxHost.InvalidActiveXStateException rather than as a NullReferenceException from the
        /// forwarded call; every method below repeats this guard. Because the method is virtual, an
        /// override that does not call the base version also skips the guard.
        /// </summary>
        public virtual void CboxSetActive(int cbType, int hwCbox)
        {
            if ((this.ocx == null))
            {
                // The string is the member name the exception reports. A method made by copying
                // this shape must change it to its own name, or the error will point at the wrong
                // call.
                throw new AxHost.InvalidActiveXStateException("CboxSetActive", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CboxSetActive(cbType, hwCbox);
        }

        /// <summary>
        /// The int from ocx is returned as is. Both strings, including a null string, and the three
        /// doubles go through without any range or format check in this class.
        /// </summary>
        public virtual int AddAttrib(string szTag, string szDefValue, double x, double y, double z)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddAttrib", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddAttrib(szTag, szDefValue, x, y, z);
        }

        /// <summary>
        /// The bool from ocx is returned directly; hBlock is not checked or looked up here, so any
        /// int the caller supplies reaches ocx.
        /// </summary>
        public virtual bool BlockHasAttribs(int hBlock)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("BlockHasAttribs", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.BlockHasAttribs(hBlock);
        }

        /// <summary>
        /// szTag is passed exactly as given, with no trimming or case change. The int result is not
        /// interpreted here, so the caller must read its meaning from ocx.
        /// </summary>
        public virtual int BlockGetAttrib(int hBlock, string szTag)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("BlockGetAttrib", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.BlockGetAttrib(hBlock, szTag);
        }

        /// <summary>
        /// Same guard-then-forward shape as BlockHasAttribs, but keyed by hEnt; the two calls share
        /// nothing in this class.
        /// </summary>
        public virtual bool InsBlockHasAttribs(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("InsBlockHasAttribs", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.InsBlockHasAttribs(hEnt);
        }

        /// <summary>
        /// Starts a walk whose continuation is InsBlockGetNextAtt; the int returned here is what
        /// the caller passes back as hAtt.
        /// </summary>
        public virtual int InsBlockGetFirstAtt(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("InsBlockGetFirstAtt", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.InsBlockGetFirstAtt(hEnt);
        }

        /// <summary>
        /// No cursor is held in this class: each step needs the caller to resend hEnt along with
        /// the previous result as hAtt. For example, a result of 7 from the first call is sent as
        /// hAtt=7 to get the next. When the walk ends is decided entirely by the values ocx
        /// returns.
        /// </summary>
        public virtual int InsBlockGetNextAtt(int hEnt, int hAtt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("InsBlockGetNextAtt", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.InsBlockGetNextAtt(hEnt, hAtt);
        }

        /// <summary>
        /// The style id comes back from ocx as a plain int; nothing here maps it to a name or
        /// checks that it exists.
        /// </summary>
        public virtual int AttGetStyleID(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetStyleID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetStyleID(hEnt);
        }

        /// <summary>
        /// iD is forwarded unchanged. A later AttGetStyleID asks ocx again rather than reading a
        /// stored copy, because this class caches nothing.
        /// </summary>
        public virtual void AttPutStyleID(int hEnt, int iD)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutStyleID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutStyleID(hEnt, iD);
        }

        /// <summary>
        /// pX, pY and pZ are passed by reference, so whatever ocx writes lands in the caller's
        /// variables. If ocx is null the throw happens first and the three variables keep the
        /// values they already held.
        /// </summary>
        public virtual void AttGetPoint(int hEnt, ref double pX, ref double pY, ref double pZ)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetPoint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttGetPoint(hEnt, ref pX, ref pY, ref pZ);
        }

        /// <summary>
        /// Takes plain doubles rather than refs, so the caller's variables are never changed by
        /// this call.
        /// </summary>
        public virtual void AttPutPoint(int hEnt, double x, double y, double z)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutPoint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutPoint(hEnt, x, y, z);
        }

        /// <summary>
        /// The string from ocx is returned as is; this class neither trims it nor replaces a null
        /// result with an empty string.
        /// </summary>
        public virtual string AttGetTag(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetTag", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetTag(hEnt);
        }

        /// <summary>
        /// szTag reaches ocx unmodified; any validation of its content happens only inside ocx.
        /// </summary>
        public virtual void AttPutTag(int hEnt, string szTag)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutTag", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutTag(hEnt, szTag);
        }

        /// <summary>
        /// Read half of the Prompt pair; like the other string getters it performs no conversion on
        /// the result.
        /// </summary>
        public virtual string AttGetPrompt(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetPrompt", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetPrompt(hEnt);
        }

        /// <summary>
        /// Write half of the Prompt pair; a later AttGetPrompt goes back to ocx for the value.
        /// </summary>
        public virtual void AttPutPrompt(int hEnt, string szPrompt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutPrompt", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutPrompt(hEnt, szPrompt);
        }

        /// <summary>
        /// The DefValue getter and setter work through ocx alone, separately from the Value pair,
        /// with no sharing of values in this class.
        /// </summary>
        public virtual string AttGetDefValue(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetDefValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetDefValue(hEnt);
        }

        /// <summary>
        /// szDefValue is forwarded as given, so a null string is passed through rather than turned
        /// into an empty one.
        /// </summary>
        public virtual void AttPutDefValue(int hEnt, string szDefValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutDefValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutDefValue(hEnt, szDefValue);
        }

        /// <summary>
        /// The result reflects whatever ocx currently holds for hEnt; no copy of it is kept or
        /// compared here.
        /// </summary>
        public virtual string AttGetValue(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetValue(hEnt);
        }

        /// <summary>
        /// szValue goes straight to ocx; calling this twice with the same string simply makes two
        /// identical calls.
        /// </summary>
        public virtual void AttPutValue(int hEnt, string szValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutValue(hEnt, szValue);
        }

        /// <summary>
        /// The double is returned unchanged, so its unit is whatever ocx uses; nothing here
        /// converts it between degrees and radians.
        /// </summary>
        public virtual double AttGetAngle(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetAngle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetAngle(hEnt);
        }

        /// <summary>
        /// angle is forwarded with no normalisation, so a value such as 720 reaches ocx as 720.
        /// </summary>
        public virtual void AttPutAngle(int hEnt, double angle)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutAngle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutAngle(hEnt, angle);
        }

        /// <summary>
        /// Height, Width and Oblique below follow the same get/put shape as Angle, passing doubles
        /// straight through.
        /// </summary>
        public virtual double AttGetHeight(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetHeight(hEnt);
        }

        /// <summary>
        /// height is not clamped or checked for zero or negative values here.
        /// </summary>
        public virtual void AttPutHeight(int hEnt, double height)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutHeight(hEnt, height);
        }

        /// <summary>
        /// Returns the double from ocx as is.
        /// </summary>
        public virtual double AttGetWidth(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetWidth(hEnt);
        }

        /// <summary>
        /// width is passed through without any range check.
        /// </summary>
        public virtual void AttPutWidth(int hEnt, double width)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutWidth(hEnt, width);
        }

        /// <summary>
        /// The oblique value is a double returned unchanged from ocx.
        /// </summary>
        public virtual double AttGetOblique(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetOblique", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetOblique(hEnt);
        }

        /// <summary>
        /// The parameter is named angle but is sent to AttPutOblique, not AttPutAngle; the two
        /// setters do not share state here.
        /// </summary>
        public virtual void AttPutOblique(int hEnt, double angle)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutOblique", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutOblique(hEnt, angle);
        }

        /// <summary>
        /// Alignment is a plain int on both sides, so the caller and ocx alone agree on what each
        /// number means.
        /// </summary>
        public virtual int AttGetAlign(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetAlign", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetAlign(hEnt);
        }

        /// <summary>
        /// align is forwarded unchanged; a number outside whatever set ocx accepts is not caught
        /// here.
        /// </summary>
        public virtual void AttPutAlign(int hEnt, int align)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttPutAlign", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttPutAlign(hEnt, align);
        }

        /// <summary>
        /// The bool comes straight from ocx with no caching.
        /// </summary>
        public virtual bool AttGetBackward(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttGetBackward", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AttGetBackward(hEnt);
        }

        /// <summary>
        /// param selects the setting and value is its new int. Both are forwarded unchanged, and
        /// the int that ocx sends back is returned without interpretation.
        /// </summary>
        public virtual int SetParam(int param, int value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetParam", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetParam(param, value);
        }

        /// <summary>
        /// Reads through ocx each time, so it reflects any earlier SetParam made on the same
        /// object.
        /// </summary>
        public virtual int GetParam(int param)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetParam", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetParam(param);
        }

        /// <summary>
        /// bSelected is an int, not a bool, and reaches ocx exactly as given. The block name, step
        /// and angle are likewise passed without checks.
        /// </summary>
        public virtual int Engrave(int bSelected, string szBlockName, double step, double angle)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Engrave", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Engrave(bSelected, szBlockName, step, angle);
        }

        /// <summary>
        /// The selection state comes from ocx; this class tracks no selection of its own.
        /// </summary>
        public virtual bool EntityGetSelected(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EntityGetSelected", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EntityGetSelected(hEnt);
        }

        /// <summary>
        /// The colour int is returned as ocx gives it, with no conversion to any colour type.
        /// </summary>
        public virtual int EntityGetBordColor(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EntityGetBordColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EntityGetBordColor(hEnt);
        }

        /// <summary>
        /// color is forwarded as a raw int; nothing here converts between index and RGB forms.
        /// </summary>
        public virtual void EntityPutBordColor(int hEnt, int color)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EntityPutBordColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EntityPutBordColor(hEnt, color);
        }

        /// <summary>
        /// command is a plain int sent unchanged, and the int that ocx returns is handed back
        /// without interpretation.
        /// </summary>
        public virtual int Execute2(int command)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Execute2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Execute2(command);
        }

        /// <summary>
        /// xdisp and ydisp are sent as given, with no coordinate transform in this class; the
        /// entity int comes back from ocx.
        /// </summary>
        public virtual int GetEntityByPointIn(double xdisp, double ydisp)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetEntityByPointIn", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetEntityByPointIn(xdisp, ydisp);
        }

        /// <summary>
        /// All seven arguments go to ocx in the same order. bBlink is an int, not a bool, so its
        /// exact value reaches ocx.
        /// </summary>
        public virtual bool SetPlineMark(int iD, int hEnt, double start, double len, int color, int width, int bBlink)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetPlineMark", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetPlineMark(iD, hEnt, start, len, color, width, bBlink);
        }

        /// <summary>
        /// pData is passed by reference together with nBytes. This wrapper does not relate nBytes
        /// to pData; how many bytes are read from that reference is up to ocx.
        /// </summary>
        public virtual int AddCustom(int custType, ref int pData, int nBytes)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddCustom", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddCustom(custType, ref pData, nBytes);
        }

        /// <summary>
        /// Returns the type int that ocx reports for hEnt, with no lookup or caching here.
        /// </summary>
        public virtual int CustomGetType(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CustomGetType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CustomGetType(hEnt);
        }

        /// <summary>
        /// Like AddCustom, this sends pData by reference with a caller-supplied nBytes and leaves
        /// any size handling to ocx.
        /// </summary>
        public virtual void CustomPutData(int hEnt, ref int pData, int nBytes)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CustomPutData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CustomPutData(hEnt, ref pData, nBytes);
        }

        /// <summary>
        /// No size argument is sent here, so a caller would typically ask CustomGetSize first.
        /// Whatever ocx writes through pData lands in the caller's variable.
        /// </summary>
        public virtual void CustomGetData(int hEnt, ref int pData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CustomGetData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CustomGetData(hEnt, ref pData);
        }

        /// <summary>
        /// The size int from ocx is returned unchanged and is not compared here with any earlier
        /// nBytes.
        /// </summary>
        public virtual int CustomGetSize(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CustomGetSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CustomGetSize(hEnt);
        }

        /// <summary>
        /// idProp, the two strings and valType are forwarded unchanged; the bool result from ocx
        /// reports the outcome and is not checked here.
        /// </summary>
        public virtual bool AddCustProp(int idProp, string szName, string szValue, int valType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddCustProp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddCustProp(idProp, szName, szValue, valType);
        }

        /// <summary>
        /// Updates through ocx by idProp alone. The id is not matched here against any earlier
        /// AddCustProp call.
        /// </summary>
        public virtual bool SetCustProp(int idProp, string szValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetCustProp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetCustProp(idProp, szValue);
        }

        /// <summary>
        /// bReadOnly is an int passed as is, so ocx sees the exact value given rather than a
        /// normalised 0 or 1.
        /// </summary>
        public virtual bool SetCustPropMode(int idProp, int bReadOnly)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetCustPropMode", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetCustPropMode(idProp, bReadOnly);
        }

        /// <summary>
        /// Like SetParam this takes a selector and an int value, but it returns nothing, so the
        /// caller cannot learn the outcome from this call.
        /// </summary>
        public virtual void DrawSet(int param, int value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DrawSet", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawSet(param, value);
        }

        /// <summary>
        /// This class keeps no vertex list. Each vertex goes straight to ocx, so ocx receives
        /// vertices in exactly the order the caller sends them.
        /// </summary>
        public virtual void DrawAddVertex(double x, double y, double z)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DrawAddVertex", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawAddVertex(x, y, z);
        }

        /// <summary>
        /// Takes no arguments, so everything it draws comes from state already held by ocx, such as
        /// earlier DrawAddVertex and DrawSet calls.
        /// </summary>
        public virtual void DrawPolyline()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DrawPolyline", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawPolyline();
        }

        /// <summary>
        /// Same shape as DrawPolyline: it takes no arguments and acts on whatever ocx has
        /// collected.
        /// </summary>
        public virtual void DrawPolygon()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DrawPolygon", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawPolygon();
        }

        /// <summary>
        /// pgonSize is passed by reference along with the count nPgons; how many ints ocx reads
        /// through that reference is decided by ocx, not checked here.
        /// </summary>
        public virtual void DrawPolyPolygon(ref int pgonSize, int nPgons)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DrawPolyPolygon", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawPolyPolygon(ref pgonSize, nPgons);
        }

        /// <summary>
        /// Both end points are sent as six separate doubles, independent of any vertices added with
        /// DrawAddVertex.
        /// </summary>
        public virtual void DrawLine(double x1, double y1, double z1, double x2, double y2, double z2)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DrawLine", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawLine(x1, y1, z1, x2, y2, z2);
        }

        /// <summary>
        /// Registers through ocx with the id, names, hCursor handle and the int bNeedSel all
        /// forwarded unchanged; the bool result is returned unchecked.
        /// </summary>
        public virtual bool AddCmd(int iD, string szCmdName, string szAlias, int hCursor, int bNeedSel)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddCmd", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddCmd(iD, szCmdName, szAlias, hCursor, bNeedSel);
        }

        /// <summary>
        /// Mirrors CustomPutData, but keyed by command iD rather than an entity handle.
        /// </summary>
        public virtual void CmdPutData(int iD, ref int pData, int nBytes)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CmdPutData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CmdPutData(iD, ref pData, nBytes);
        }

        /// <summary>
        /// Mirrors CustomGetData: no size is passed, so CmdGetSize gives the count first, and ocx
        /// writes through pData.
        /// </summary>
        public virtual void CmdGetData(int iD, ref int pData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CmdGetData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CmdGetData(iD, ref pData);
        }

        /// <summary>
        /// Returns the size ocx reports for iD, unchanged.
        /// </summary>
        public virtual int CmdGetSize(int iD)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CmdGetSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CmdGetSize(iD);
        }

        /// <summary>
        /// step is stored by ocx, not here, so CmdGetStep reads it back from ocx.
        /// </summary>
        public virtual void CmdPutStep(int iD, int step)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CmdPutStep", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CmdPutStep(iD, step);
        }

        /// <summary>
        /// Returns the step int for iD as ocx holds it.
        /// </summary>
        public virtual int CmdGetStep(int iD)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CmdGetStep", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CmdGetStep(iD);
        }

        /// <summary>
        /// Both strings are forwarded as given, and null strings are not replaced here.
        /// </summary>
        public virtual void CmdPrompt(int iD, string szText, string szDefValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CmdPrompt", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CmdPrompt(iD, szText, szDefValue);
        }

        /// <summary>
        /// Takes no iD, so which prompt receives szValue is decided by ocx.
        /// </summary>
        public virtual void CmdPromptAdd(string szValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CmdPromptAdd", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CmdPromptAdd(szValue);
        }

        /// <summary>
        /// The int goes in and the string comes back, both unchanged by this class.
        /// </summary>
        public virtual string GetVBString(int value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetVBString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetVBString(value);
        }

        /// <summary>
        /// bVisible is an int passed as is.
        /// </summary>
        public virtual void EntityPutVisible(int hEnt, int bVisible)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EntityPutVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EntityPutVisible(hEnt, bVisible);
        }

        /// <summary>
        /// The Mag members are plain get/put pairs on ocx. Each getter reads back from ocx rather
        /// than from a stored copy.
        /// </summary>
        public virtual void MagPutShow(int bShow)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MagPutShow", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MagPutShow(bShow);
        }

        /// <summary>
        /// Returns the bool from ocx directly.
        /// </summary>
        public virtual bool MagGetShow()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MagGetShow", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MagGetShow();
        }

        /// <summary>
        /// size is forwarded without clamping.
        /// </summary>
        public virtual void MagPutSize(int size)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MagPutSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MagPutSize(size);
        }

        /// <summary>
        /// Returns the size int from ocx.
        /// </summary>
        public virtual int MagGetSize()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MagGetSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MagGetSize();
        }

        /// <summary>
        /// scal is passed unchanged.
        /// </summary>
        public virtual void MagPutScale(int scal)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MagPutScale", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MagPutScale(scal);
        }

        /// <summary>
        /// Returns the scale int from ocx.
        /// </summary>
        public virtual int MagGetScale()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MagGetScale", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MagGetScale();
        }

        /// <summary>
        /// pos is a plain int forwarded as is.
        /// </summary>
        public virtual void MagPutPos(int pos)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MagPutPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MagPutPos(pos);
        }

        /// <summary>
        /// Returns the position int from ocx.
        /// </summary>
        public virtual int MagGetPos()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MagGetPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MagGetPos();
        }

        /// <summary>
        /// bBold picks which of two settings the call touches. Its exact int value is forwarded, so
        /// the caller must use the same value when reading back with GridGetColor.
        /// </summary>
        public virtual void GridPutColor(int bBold, int color)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GridPutColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GridPutColor(bBold, color);
        }

        /// <summary>
        /// Returns the colour int for the setting picked by bBold.
        /// </summary>
        public virtual int GridGetColor(int bBold)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GridGetColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GridGetColor(bBold);
        }

        /// <summary>
        /// Same bBold selector as GridPutColor; typ is forwarded unchanged.
        /// </summary>
        public virtual void GridPutType(int bBold, int typ)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GridPutType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GridPutType(bBold, typ);
        }

        /// <summary>
        /// Returns the type int for the setting picked by bBold.
        /// </summary>
        public virtual int GridGetType(int bBold)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GridGetType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GridGetType(bBold);
        }

        /// <summary>
        /// level is a plain int passed through.
        /// </summary>
        public virtual void GridPutLevel(int level)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GridPutLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GridPutLevel(level);
        }

        /// <summary>
        /// Returns the level int from ocx.
        /// </summary>
        public virtual int GridGetLevel()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GridGetLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GridGetLevel();
        }

        /// <summary>
        /// The Cur colour and line-weight pairs store nothing here; each get goes to ocx.
        /// </summary>
        public virtual void SetCurColor(int color)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetCurColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetCurColor(color);
        }

        /// <summary>
        /// Returns the colour int from ocx.
        /// </summary>
        public virtual int GetCurColor()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetCurColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCurColor();
        }

        /// <summary>
        /// lweight is forwarded unchanged.
        /// </summary>
        public virtual void SetCurLweight(int lweight)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetCurLweight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetCurLweight(lweight);
        }

        /// <summary>
        /// Returns the line-weight int from ocx.
        /// </summary>
        public virtual int GetCurLweight()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetCurLweight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCurLweight();
        }

        /// <summary>
        /// iColor and colorRGB are both forwarded as raw ints, and the int result is returned
        /// unchanged.
        /// </summary>
        public virtual int SetColor(int iColor, int colorRGB)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetColor(iColor, colorRGB);
        }

        /// <summary>
        /// Returns whatever int ocx holds for iColor.
        /// </summary>
        public virtual int GetColor(int iColor)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetColor(iColor);
        }

        /// <summary>
        /// Passes colorRGB to ocx and returns its int answer, with no search done in this class.
        /// </summary>
        public virtual int SeekColor(int colorRGB)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SeekColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SeekColor(colorRGB);
        }

        /// <summary>
        /// The file name goes to ocx as given, with no path check here; the bool result is returned
        /// unchanged.
        /// </summary>
        public virtual bool LoadColors(string szFileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LoadColors", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadColors(szFileName);
        }

        /// <summary>
        /// Same shape as LoadColors; nothing here writes the file itself.
        /// </summary>
        public virtual bool SaveColors(string szFileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveColors", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveColors(szFileName);
        }

        /// <summary>
        /// Starts a walk that continues with GetNextEntity; the returned int is what the caller
        /// passes back as hEnt.
        /// </summary>
        public virtual int GetFirstEntity()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetFirstEntity", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetFirstEntity();
        }

        /// <summary>
        /// No cursor is held here, so each step needs the previous result passed back as hEnt. For
        /// example, feeding 12 back in asks ocx for the entity after 12. When the walk ends is
        /// decided by the values ocx returns.
        /// </summary>
        public virtual int GetNextEntity(int hEnt)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetNextEntity", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetNextEntity(hEnt);
        }

        /// <summary>
        /// pnOutEnts and pFirstID are passed by reference, so ocx's writes reach the caller's
        /// variables. If ocx is null the throw comes first and both variables are left as they
        /// were.
        /// </summary>
        public virtual bool EntityExplode(int hEnt, ref int pnOutEnts, ref int pFirstID)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EntityExplode", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EntityExplode(hEnt, ref pnOutEnts, ref pFirstID);
        }

        /// <summary>
        /// iGrip and the three doubles are forwarded unchanged; nothing here checks that iGrip is
        /// in range for hEnt.
        /// </summary>
        public virtual void EntityMoveGrip(int hEnt, int iGrip, double dX, double dY, double dZ)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EntityMoveGrip", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EntityMoveGrip(hEnt, iGrip, dX, dY, dZ);
        }
    }
}
