/*
 * Checks the VeCAD control wrapper end to end: a shown, initialized control forwards calls and
 * turns a mouse release into a MouseUpEvent, while an uninitialized one refuses calls, a missing
 * member fails by name, and a disposed one raises nothing.
 */
namespace AxVecad.Tests;

using System;
using System.ComponentModel;
using System.Windows.Forms;
using AxVECAD_OCXLib;
using Xunit;

public class AxVecadTests {
	/// <summary>
	/// Exposes the protected OnMouseUp so a test can raise a release without real input.
	/// </summary>
	private sealed class ClickableVecad : AxVECAD_OCXLib.AxVecad {
		public void Release(MouseButtons button, int x, int y) => OnMouseUp(new MouseEventArgs(button, 1, x, y, 0));
	}

	[Fact]
	public void ShownControlForwardsCallsAndRaisesMouseUp() {
		using var form = new Form();
		var vecad = new ClickableVecad { Width = 200, Height = 100 };
		((ISupportInitialize)vecad).BeginInit();
		form.Controls.Add(vecad);
		((ISupportInitialize)vecad).EndInit();
		form.Show();
		Application.DoEvents();

		vecad.Update();
		_DVecadEvents_MouseUpEvent seen = null;
		vecad.MouseUpEvent += (sender, e) => seen = e;
		vecad.Release(MouseButtons.Right, 30, 40);

		Assert.NotNull(seen);
		// RaiseMouse maps MouseButtons.Right to VeCAD's button number 2.
		Assert.Equal(2, seen.button);
		Assert.Equal(30, seen.xwin);
		Assert.Equal(40, seen.ywin);
	}

	[Fact]
	public void GuardDispatchAndDetach() {
		var idle = new AxVECAD_OCXLib.AxVecad();
		Assert.Throws<AxHost.InvalidActiveXStateException>(() => idle.Update());

		var vecad = new ClickableVecad();
		((ISupportInitialize)vecad).BeginInit();
		((ISupportInitialize)vecad).EndInit();
		var missing = Assert.Throws<NotSupportedException>(() => vecad.AboutBox());
		Assert.Contains("AboutBox", missing.Message);

		_DVecadEvents_MouseUpEvent seen = null;
		vecad.MouseUpEvent += (sender, e) => seen = e;
		vecad.Dispose();
		// Dispose ran after EndInit had attached the control, so this release is expected to reach
		// no handler.
		vecad.Release(MouseButtons.Left, 1, 1);
		Assert.Null(seen);
	}
}
