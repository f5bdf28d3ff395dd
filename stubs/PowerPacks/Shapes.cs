// Stand-in for Microsoft.VisualBasic.PowerPacks (Shape, LineShape, ShapeContainer), which is not
// to be had here. Only what the program's designers set: a container control that paints the
// lines added to it.
namespace Microsoft.VisualBasic.PowerPacks;

using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

public abstract class Shape {
	public string Name { get; set; } = "";
	public ShapeContainer Parent { get; internal set; }

	internal abstract void Draw(Graphics g, Color color);
}

public class LineShape : Shape {
	private int x1, y1, x2, y2;

	public int X1 { get => x1; set { x1 = value; Parent?.Invalidate(); } }
	public int Y1 { get => y1; set { y1 = value; Parent?.Invalidate(); } }
	public int X2 { get => x2; set { x2 = value; Parent?.Invalidate(); } }
	public int Y2 { get => y2; set { y2 = value; Parent?.Invalidate(); } }

	internal override void Draw(Graphics g, Color color) {
		using var pen = new Pen(color);
		g.DrawLine(pen, x1, y1, x2, y2);
	}
}

public class ShapeCollection : List<Shape> {
	private readonly ShapeContainer owner;

	internal ShapeCollection(ShapeContainer owner) {
		this.owner = owner;
	}

	public new void AddRange(IEnumerable<Shape> shapes) {
		foreach (var shape in shapes) {
			shape.Parent = owner;
			Add(shape);
		}
		owner.Invalidate();
	}
}

public class ShapeContainer : UserControl {
	public ShapeContainer() {
		Shapes = new ShapeCollection(this);
	}

	public ShapeCollection Shapes { get; }

	protected override void OnPaint(PaintEventArgs e) {
		base.OnPaint(e);
		foreach (var shape in Shapes)
			shape.Draw(e.Graphics, ForeColor);
	}
}
