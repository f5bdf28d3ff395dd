// Stand-in for the VeCAD ActiveX control and for the System.Windows.Forms.AxHost that hosts it.
// Mono's AxHost cannot host anything off Windows, so AxVecad derives from this plain WinForms
// control. It mirrors what the wrapper and the designers use of AxHost; GetOcx hands out a
// _DVecad whose calls reach the stand-in's Drawing by member name, as IDispatch would.
namespace VecadStub;

using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Runtime.Remoting;
using System.Windows.Forms;
using VECAD_OCXLib;

public class VecadHost : Control, ISupportInitialize {
	public delegate void AboutBoxDelegate();

	private readonly List<_DVecadEvents> sinks = new List<_DVecadEvents>();
	private AboutBoxDelegate aboutBoxDelegate;
	private bool attached;

	internal Drawing Drawing { get; }

	protected VecadHost(string clsid) {
		Drawing = new Drawing(this);
		DoubleBuffered = true;
		BackColor = System.Drawing.Color.White;
	}

	protected void SetAboutBoxDelegate(AboutBoxDelegate d) {
		aboutBoxDelegate = d;
	}

	[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
	public AxHost.State OcxState { get; set; }

	public void BeginInit() {
	}

	/// <summary>Attaches the control and connects the event sink at once, as a shown AxHost would.</summary>
	public void EndInit() {
		if (attached) return;
		attached = true;
		AttachInterfaces();
		CreateSink();
	}

	protected virtual void AttachInterfaces() {
	}

	protected virtual void CreateSink() {
	}

	protected virtual void DetachSink() {
	}

	protected override void Dispose(bool disposing) {
		if (disposing && attached) {
			attached = false;
			DetachSink();
		}
		base.Dispose(disposing);
	}

	public object GetOcx() {
		return new DispatchProxy(this, Drawing).GetTransparentProxy();
	}

	protected override void OnPaint(PaintEventArgs e) {
		base.OnPaint(e);
		Drawing.Paint(e.Graphics);
	}

	protected override void OnMouseUp(MouseEventArgs e) {
		base.OnMouseUp(e);
		RaiseMouse(e, (sink, b, x, y, dx, dy) => sink.MouseUp(b, 0, x, y, dx, dy, 0.0));
	}

	protected override void OnMouseDoubleClick(MouseEventArgs e) {
		base.OnMouseDoubleClick(e);
		RaiseMouse(e, (sink, b, x, y, dx, dy) => sink.MouseDblClk(b, 0, x, y, dx, dy, 0.0));
	}

	private void RaiseMouse(MouseEventArgs e, Action<_DVecadEvents, int, int, int, double, double> raise) {
		// VeCAD numbers the buttons 1 for left and 2 for right.
		int button = e.Button == MouseButtons.Right ? 2 : e.Button == MouseButtons.Middle ? 4 : 1;
		Drawing.SetCursor(e.X, e.Y);
		Drawing.WindowToDrawing(e.X, e.Y, out double dx, out double dy);
		foreach (_DVecadEvents sink in sinks.ToArray()) {
			raise(sink, button, e.X, e.Y, dx, dy);
		}
	}

	/// <summary>Connects an event sink to the control that the given _DVecad belongs to.</summary>
	public class ConnectionPointCookie {
		private VecadHost host;
		private readonly _DVecadEvents sink;

		public ConnectionPointCookie(object source, object sink, Type eventInterface) {
			if (!(sink is _DVecadEvents events) || !eventInterface.IsInstanceOfType(sink))
				throw new InvalidCastException("The sink does not implement " + eventInterface.FullName);
			this.sink = events;
			host = source as VecadHost ?? (RemotingServices.GetRealProxy(source) as DispatchProxy)?.Host
				?? throw new ArgumentException("The source is not a VeCAD control", nameof(source));
			host.sinks.Add(this.sink);
		}

		public void Disconnect() {
			host?.sinks.Remove(sink);
			host = null;
		}
	}
}
