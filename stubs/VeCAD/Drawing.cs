// Part of the VeCAD stand-in: the drawing that the program's calls reach.
namespace VecadStub;

using System.Drawing;
using System.Windows.Forms;

public sealed class Drawing {
	private readonly Control view;
	private int cursorX, cursorY;

	public Drawing(Control view) {
		this.view = view;
	}

	public void Update() {
		view.Invalidate();
	}

	internal void Paint(Graphics g) {
	}

	internal void SetCursor(int x, int y) {
		cursorX = x;
		cursorY = y;
	}

	internal void WindowToDrawing(int x, int y, out double dx, out double dy) {
		dx = x;
		dy = y;
	}
}
