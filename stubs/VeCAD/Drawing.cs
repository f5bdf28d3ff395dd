// Part of the VeCAD stand-in: the drawing that the program's calls reach (the VeCAD control's
// document, its layers and entities, its view and the drawing members of _DVecad that the
// program calls). Semantics follow the callers' comments; see PLAN.md in the shared folder,
// "The VeCAD stand-in".
namespace VecadStub;

using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.IO;
using System.Linq;
using System.Windows.Forms;

internal struct P3 {
	public double X, Y, Z;
	public P3(double x, double y, double z) { X = x; Y = y; Z = z; }
}

internal sealed class Layer {
	public int Handle;
	public string Name;
	public int Color;
	public bool Locked;
}

/// <summary>Entity kinds. Only Line = 2 is fixed (the loaders keep type "2"); the rest are the stand-in's own.</summary>
internal enum Kind { Line = 2, Circle = 3, Polyline = 4, Text = 5 }

internal sealed class Entity {
	public int Handle;
	public Kind Kind;
	public Layer Layer;
	public int Color = -1; // -1: the layer's colour
	public List<P3> Pts = new List<P3>(); // line: 2 points; polyline: vertices; circle, text: 1 point
	public double Radius, Height, Angle; // Angle in radians
	public bool Closed, Filled, Selected, Erased;
	public string Text, Font; // Font: null for the default font
}

public sealed class Drawing {
	private enum View { Top, Bottom, Left, Right, Iso }

	private readonly Control view;
	private int cursorX, cursorY;
	private int nextHandle = 1;
	internal readonly List<Layer> Layers = new List<Layer>();
	internal readonly List<Entity> Entities = new List<Entity>();
	private readonly Dictionary<int, Entity> byHandle = new Dictionary<int, Entity>();
	private readonly List<P3> vertices = new List<P3>();
	private readonly Dictionary<int, int> parameters = new Dictionary<int, int>();
	private Layer current;
	private bool dirty;
	private double textHeight = 1.0;
	private bool whiteBackground;
	private View mode = View.Top;
	private double scale = 10, originX = 10, originY = 200; // window = origin + (u, -v) * scale

	public Drawing(Control view) {
		this.view = view;
		NewDrawing();
	}

	// ---- document ----

	internal void NewDrawing() {
		Entities.Clear();
		byHandle.Clear();
		Layers.Clear();
		vertices.Clear();
		current = NewLayer("0", 7);
		dirty = false;
	}

	internal Layer NewLayer(string name, int color) {
		var layer = new Layer { Handle = nextHandle++, Name = name, Color = color };
		Layers.Add(layer);
		return layer;
	}

	internal Layer FindLayer(string name) =>
		Layers.FirstOrDefault(l => string.Equals(l.Name, name, StringComparison.OrdinalIgnoreCase));

	private Layer LayerOf(int handle) => Layers.FirstOrDefault(l => l.Handle == handle);

	private Entity Get(int handle) => byHandle.TryGetValue(handle, out Entity e) ? e : null;

	internal Entity Add(Entity e, Layer layer = null) {
		e.Handle = nextHandle++;
		e.Layer = layer ?? current;
		Entities.Add(e);
		byHandle[e.Handle] = e;
		dirty = true;
		return e;
	}

	private void RemoveWhere(Func<Entity, bool> which) {
		foreach (Entity e in Entities.Where(which).ToList()) {
			Entities.Remove(e);
			byHandle.Remove(e.Handle);
			dirty = true;
		}
	}

	public void Purge(int mode) {
		switch (mode) {
			case 0: NewDrawing(); break; // a new drawing: layer "0" only
			case 1: RemoveWhere(e => true); break; // every entity; the layers stay
			case 2: RemoveWhere(e => e.Layer == current); break; // the current layer's entities
			case 3: RemoveWhere(e => e.Erased); break; // the entities marked erased
		}
	}

	public bool GetDirty() => dirty;

	public bool Registration(int code) => false; // the stand-in accepts no registration code

	public bool LoadColors(string szFileName) {
		if (string.Equals(szFileName, "white", StringComparison.OrdinalIgnoreCase)) whiteBackground = true;
		else if (string.Equals(szFileName, "black", StringComparison.OrdinalIgnoreCase)) whiteBackground = false;
		else return false;
		view.Invalidate();
		return true;
	}

	public int SetParam(int param, int value) {
		parameters.TryGetValue(param, out int old);
		parameters[param] = value;
		return old;
	}

	public void SetMsgTitle(string title) {
	}

	public void MenuClear(int iWhat) {
	}

	public void SetReturnInt(int value) {
		VECAD_OCXLib.CadApi.CadSetReturnInt(value);
	}

	public int WndSetFocus() => view.Focus() ? 1 : 0;

	public bool FileOpen(string szFileName) {
		if (!File.Exists(szFileName))
			throw new DirectoryNotFoundException("Could not find a part of the path '" + szFileName + "'.");
		if (!Dxf.Read(this, szFileName)) return false;
		dirty = false;
		view.Invalidate();
		return true;
	}

	public bool FileSaveAs(string szFileName) {
		Dxf.Write(this, szFileName);
		dirty = false;
		return true;
	}

	// ---- layers ----

	public int AddLayer(string szName, int color, int lweight, int ltype) {
		Layer layer = FindLayer(szName) ?? NewLayer(szName, color);
		dirty = true;
		return layer.Handle;
	}

	public int CountLayers() => Layers.Count;

	public int GetFirstLayer() => Layers[0].Handle;

	public int GetNextLayer(int hLayer) {
		int i = Layers.FindIndex(l => l.Handle == hLayer);
		return i >= 0 && i + 1 < Layers.Count ? Layers[i + 1].Handle : 0;
	}

	public int GetLayerByName(string szName) => FindLayer(szName)?.Handle ?? 0;

	public int SetCurLayer(int hLayer) {
		Layer layer = LayerOf(hLayer);
		if (layer == null) return 0;
		current = layer;
		return layer.Handle;
	}

	public int SetCurLayerByName(string szName) {
		Layer layer = FindLayer(szName);
		return layer == null ? 0 : SetCurLayer(layer.Handle);
	}

	public int LayerCountEntities(int hLayer) => Entities.Count(e => !e.Erased && e.Layer.Handle == hLayer);

	public void LayerPutLock(int hLayer, int bLock) {
		Layer layer = LayerOf(hLayer);
		if (layer != null) layer.Locked = bLock != 0;
	}

	// ---- entities ----

	public int AddLine(double x1, double y1, double z1, double x2, double y2, double z2) {
		var e = new Entity { Kind = Kind.Line };
		e.Pts.Add(new P3(x1, y1, z1));
		e.Pts.Add(new P3(x2, y2, z2));
		return Add(e).Handle;
	}

	public int AddCircle(double x, double y, double z, double radius) {
		var e = new Entity { Kind = Kind.Circle, Radius = radius };
		e.Pts.Add(new P3(x, y, z));
		return Add(e).Handle;
	}

	public int AddText(string szText, double x, double y, double angle) {
		var e = new Entity { Kind = Kind.Text, Text = szText, Height = textHeight, Angle = angle };
		e.Pts.Add(new P3(x, y, 0));
		return Add(e).Handle;
	}

	public void SetTextHeight(double height) {
		if (height > 0) textHeight = height;
	}

	public int AddRectFill(double x, double y, double z, double width, double height, int color, int bFilled) {
		var e = new Entity { Kind = Kind.Polyline, Closed = true, Filled = bFilled != 0, Color = color };
		e.Pts.AddRange(new[] { new P3(x, y, z), new P3(x + width, y, z), new P3(x + width, y + height, z), new P3(x, y + height, z) });
		return Add(e).Handle;
	}

	public void AddVertex(double x, double y, double z) {
		vertices.Add(new P3(x, y, z));
	}

	public void ClearVertices() {
		vertices.Clear();
	}

	public int AddPolygon(int color, int bFilled) {
		if (vertices.Count < 2) return 0;
		var e = new Entity { Kind = Kind.Polyline, Closed = true, Filled = bFilled != 0, Color = color };
		e.Pts.AddRange(vertices);
		return Add(e).Handle;
	}

	public int GetFirstEntity() => Entities.FirstOrDefault(e => !e.Erased)?.Handle ?? 0;

	/// <summary>The entity after hEnt in the order added or read; an erased hEnt still leads on.</summary>
	public int GetNextEntity(int hEnt) {
		Entity from = Get(hEnt);
		if (from == null) return 0;
		for (int i = Entities.IndexOf(from) + 1; i < Entities.Count; i++)
			if (!Entities[i].Erased) return Entities[i].Handle;
		return 0;
	}

	public int EntityGetType(int hEnt) => (int?)Get(hEnt)?.Kind ?? 0;

	public void EntityErase(int hEnt, int bErase) {
		Entity e = Get(hEnt);
		if (e == null) return;
		e.Erased = bErase != 0;
		if (e.Erased) e.Selected = false;
		dirty = true;
	}

	public void EntityPutFilled(int hEnt, int bFilled) {
		Entity e = Get(hEnt);
		if (e == null) return;
		e.Filled = bFilled != 0;
		dirty = true;
	}

	public bool EntityGetSelected(int hEnt) => Get(hEnt)?.Selected ?? false;

	public void LineGetPoint1(int hEnt, ref double pX, ref double pY, ref double pZ) => LinePoint(hEnt, 0, ref pX, ref pY, ref pZ);

	public void LineGetPoint2(int hEnt, ref double pX, ref double pY, ref double pZ) => LinePoint(hEnt, 1, ref pX, ref pY, ref pZ);

	private void LinePoint(int hEnt, int index, ref double pX, ref double pY, ref double pZ) {
		Entity e = Get(hEnt);
		if (e?.Kind == Kind.Line) (pX, pY, pZ) = (e.Pts[index].X, e.Pts[index].Y, e.Pts[index].Z);
	}

	// ---- selection ----

	public void SelectEntity(int hEnt, bool bSelect) {
		Entity e = Get(hEnt);
		if (e != null && !e.Erased) e.Selected = bSelect;
	}

	public int SelectByLayer(int bSelect) {
		int n = 0;
		foreach (Entity e in Entities.Where(e => !e.Erased && e.Layer == current)) {
			e.Selected = bSelect != 0;
			n++;
		}
		return n;
	}

	public void SelClear() {
		foreach (Entity e in Entities) e.Selected = false;
	}

	public int SelCount() => Entities.Count(e => e.Selected && !e.Erased);

	public void SelErase() {
		foreach (Entity e in Entities.Where(e => e.Selected && !e.Erased)) {
			e.Erased = true;
			e.Selected = false;
			dirty = true;
		}
	}

	/// <summary>Selected polylines become lines, in vertex order, in the polyline's place in the walk.</summary>
	public void SelExplode() {
		for (int i = 0; i < Entities.Count; i++) {
			Entity p = Entities[i];
			if (!p.Selected || p.Erased || p.Kind != Kind.Polyline) continue;
			var lines = new List<Entity>();
			int n = p.Closed ? p.Pts.Count : p.Pts.Count - 1;
			for (int k = 0; k < n; k++) {
				var line = new Entity { Kind = Kind.Line, Layer = p.Layer, Color = p.Color, Handle = nextHandle++ };
				line.Pts.Add(p.Pts[k]);
				line.Pts.Add(p.Pts[(k + 1) % p.Pts.Count]);
				byHandle[line.Handle] = line;
				lines.Add(line);
			}
			Entities.RemoveAt(i);
			byHandle.Remove(p.Handle);
			Entities.InsertRange(i, lines);
			i += lines.Count - 1;
			dirty = true;
		}
	}

	// ---- view ----

	public void Update() {
		view.Invalidate();
	}

	public void Execute(int command) {
		switch (command) {
			case 102: ZoomExtents(); break;
			case 131: SetView(View.Top); break;
			case 132: SetView(View.Bottom); break;
			case 135: SetView(View.Left); break;
			case 136: SetView(View.Right); break;
			case 138: SetView(View.Iso); break;
			case 911: SelClear(); break;
			default: return; // zoom window, previous, real time, measure, print...: not done here
		}
		view.Invalidate();
	}

	private void SetView(View v) {
		mode = v;
		ZoomExtents();
	}

	private static readonly double Cos30 = Math.Cos(Math.PI / 6), Sin30 = 0.5;

	/// <summary>The view's 2D coordinates of a drawing point (u right, v up).</summary>
	private (double u, double v) Project(P3 p) {
		switch (mode) {
			case View.Bottom: return (-p.X, p.Y);
			case View.Left: return (-p.Y, p.Z);
			case View.Right: return (p.Y, p.Z);
			case View.Iso: return ((p.X - p.Y) * Cos30, p.Z + (p.X + p.Y) * Sin30);
			default: return (p.X, p.Y);
		}
	}

	private PointF ToWindow(P3 p) {
		(double u, double v) = Project(p);
		return new PointF(Clamp(originX + u * scale), Clamp(originY - v * scale));
	}

	private static float Clamp(double d) => (float)Math.Max(-1e6, Math.Min(1e6, d));

	private IEnumerable<Entity> Visible => Entities.Where(e => !e.Erased);

	private void ZoomExtents() {
		double minU = double.MaxValue, minV = double.MaxValue, maxU = double.MinValue, maxV = double.MinValue;
		foreach (Entity e in Visible) {
			double r = e.Kind == Kind.Circle ? e.Radius : 0;
			double w = TextWidth(e), h = e.Kind == Kind.Text ? e.Height : 0;
			foreach (P3 p in e.Pts) {
				(double u, double v) = Project(p);
				minU = Math.Min(minU, u - r); maxU = Math.Max(maxU, u + r + w);
				minV = Math.Min(minV, v - r); maxV = Math.Max(maxV, v + r + h);
			}
		}
		if (minU > maxU) return;
		Size size = view.ClientSize;
		double margin = 10, width = Math.Max(1, size.Width - 2 * margin), height = Math.Max(1, size.Height - 2 * margin);
		double du = maxU - minU, dv = maxV - minV;
		if (du > 0 || dv > 0)
			scale = Math.Min(du > 0 ? width / du : double.MaxValue, dv > 0 ? height / dv : double.MaxValue) * 0.95;
		originX = size.Width / 2.0 - (minU + maxU) / 2 * scale;
		originY = size.Height / 2.0 + (minV + maxV) / 2 * scale;
	}

	/// <summary>A text's width in drawing units, estimated from its height; 0 for other entities.</summary>
	private static double TextWidth(Entity e) => e.Kind == Kind.Text ? e.Height * 0.7 * (e.Text ?? "").Length : 0;

	internal void SetCursor(int x, int y) {
		cursorX = x;
		cursorY = y;
	}

	internal void WindowToDrawing(int x, int y, out double dx, out double dy) {
		double u = (x - originX) / scale, v = (originY - y) / scale;
		switch (mode) {
			case View.Bottom: (dx, dy) = (-u, v); break;
			default: (dx, dy) = (u, v); break; // top view; other views give their own plane's coordinates
		}
	}

	/// <summary>The entity of an unlocked layer nearest the last cursor point, within a few pixels; 0 when none.</summary>
	public int GetEntityByCursor() {
		const double near = 5;
		var c = new PointF(cursorX, cursorY);
		Entity best = null;
		double bestDistance = near;
		foreach (Entity e in Visible.Where(e => !e.Layer.Locked)) {
			double d = Distance(e, c);
			if (d <= bestDistance) (best, bestDistance) = (e, d);
		}
		return best?.Handle ?? 0;
	}

	private double Distance(Entity e, PointF c) {
		PointF[] pts = e.Pts.Select(ToWindow).ToArray();
		switch (e.Kind) {
			case Kind.Circle: {
				double r = e.Radius * scale, d = Math.Sqrt(Sq(c.X - pts[0].X) + Sq(c.Y - pts[0].Y));
				return e.Filled && d < r ? 0 : Math.Abs(d - r);
			}
			case Kind.Text: {
				double w = TextWidth(e) * scale, h = e.Height * scale;
				bool inside = c.X >= pts[0].X && c.X <= pts[0].X + w && c.Y <= pts[0].Y && c.Y >= pts[0].Y - h;
				return inside ? 0 : double.MaxValue;
			}
			default: {
				double best = double.MaxValue;
				int n = e.Closed ? pts.Length : pts.Length - 1;
				for (int k = 0; k < n; k++) best = Math.Min(best, SegmentDistance(c, pts[k], pts[(k + 1) % pts.Length]));
				return best;
			}
		}
	}

	private static double Sq(double d) => d * d;

	private static double SegmentDistance(PointF p, PointF a, PointF b) {
		double dx = b.X - a.X, dy = b.Y - a.Y, len = dx * dx + dy * dy;
		double t = len == 0 ? 0 : Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / len));
		return Math.Sqrt(Sq(p.X - a.X - t * dx) + Sq(p.Y - a.Y - t * dy));
	}

	// ---- painting ----

	/// <summary>VeCAD / AutoCAD colour index to a colour; 7 is black on white, white on black.</summary>
	private Color ColorOf(int index) {
		switch (index) {
			case 1: return Color.Red;
			case 2: return Color.Yellow;
			case 3: return Color.Lime;
			case 4: return Color.Cyan;
			case 5: return Color.Blue;
			case 6: return Color.Magenta;
			case 8: return Color.FromArgb(65, 65, 65);
			case 9: return Color.FromArgb(128, 128, 128);
		}
		if (index >= 10 && index <= 249) { // a wheel of 24 hues, each in 5 shades, full and half saturation
			double hue = (index / 10 - 1) * 15, value = new[] { 1.0, 0.8, 0.6, 0.5, 0.3 }[index % 10 / 2];
			double sat = index % 2 == 0 ? 1.0 : 0.5;
			return FromHsv(hue, sat, value);
		}
		if (index >= 250 && index <= 255) {
			int g = new[] { 51, 91, 132, 173, 214, 255 }[index - 250];
			return Color.FromArgb(g, g, g);
		}
		return whiteBackground ? Color.Black : Color.White;
	}

	private static Color FromHsv(double h, double s, double v) {
		double c = v * s, x = c * (1 - Math.Abs(h / 60 % 2 - 1)), m = v - c;
		(double r, double g, double b) = h < 60 ? (c, x, 0.0) : h < 120 ? (x, c, 0.0) : h < 180 ? (0.0, c, x)
			: h < 240 ? (0.0, x, c) : h < 300 ? (x, 0.0, c) : (c, 0.0, x);
		return Color.FromArgb((int)((r + m) * 255), (int)((g + m) * 255), (int)((b + m) * 255));
	}

	internal void Paint(Graphics g) {
		g.Clear(whiteBackground ? Color.White : Color.Black);
		g.SmoothingMode = SmoothingMode.AntiAlias;
		using var highlight = new Pen(Color.FromArgb(255, 140, 0), 3) { DashStyle = DashStyle.Dash };
		foreach (Entity e in Visible) {
			Color color = ColorOf(e.Color >= 0 && e.Color != 256 ? e.Color : e.Layer.Color);
			using var pen = new Pen(color);
			using var brush = new SolidBrush(color);
			PaintEntity(g, e, e.Selected ? highlight : pen, brush);
		}
	}

	private void PaintEntity(Graphics g, Entity e, Pen pen, Brush brush) {
		PointF[] pts = e.Pts.Select(ToWindow).ToArray();
		switch (e.Kind) {
			case Kind.Line:
				g.DrawLine(pen, pts[0], pts[1]);
				break;
			case Kind.Polyline:
				if (pts.Length < 2) break;
				if (e.Filled && pts.Length > 2) g.FillPolygon(brush, pts);
				if (e.Closed) g.DrawPolygon(pen, pts);
				else g.DrawLines(pen, pts);
				break;
			case Kind.Circle: {
				float r = Clamp(e.Radius * scale);
				var box = new RectangleF(pts[0].X - r, pts[0].Y - r, 2 * r, 2 * r);
				if (e.Filled) g.FillEllipse(brush, box);
				g.DrawEllipse(pen, box);
				break;
			}
			case Kind.Text:
				PaintText(g, e, pts[0], pen.Color);
				break;
		}
	}

	private void PaintText(Graphics g, Entity e, PointF at, Color color) {
		double pixels = e.Height * scale;
		if (string.IsNullOrEmpty(e.Text) || pixels < 1 || pixels > 2000) return;
		FontFamily family;
		try { family = e.Font == null ? FontFamily.GenericSansSerif : new FontFamily(e.Font); }
		catch (ArgumentException) { family = FontFamily.GenericSansSerif; }
		// CAD text height is the capital height, about 0.72 of the font's em.
		using var font = new Font(family, (float)(pixels / 0.72), GraphicsUnit.Pixel);
		float ascent = font.Size * family.GetCellAscent(FontStyle.Regular) / family.GetEmHeight(FontStyle.Regular);
		GraphicsState state = g.Save();
		g.TranslateTransform(at.X, at.Y);
		g.RotateTransform((float)(-e.Angle * 180 / Math.PI));
		using var brush = new SolidBrush(color);
		g.DrawString(e.Text, font, brush, 0, -ascent, StringFormat.GenericTypographic);
		g.Restore(state);
	}
}
