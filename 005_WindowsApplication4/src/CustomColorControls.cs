/*
 * Two controls derived from the standard CheckBox and RadioButton draw a coloured mark over the
 * box or circle when checked. Each constructor subscribes its own Paint handler, so the mark is
 * drawn on top of the normal painting. The handler picks a top-left point for the mark from
 * CheckAlign and the control's size, then DrawCheck strokes a fixed set of short lines in
 * CheckColor. Assigning CheckColor repaints the control.
 */
using System.Drawing;
using System.Windows.Forms;

namespace WindowsApplication4
{	
	public partial class CustomColorCheckBox : CheckBox
    {
        private Color checkColor;

        public CustomColorCheckBox()
        {
            // The colour is copied from ForeColor once, so later ForeColor changes do not affect
            // the mark.
            checkColor = this.ForeColor;
            this.Paint += PaintHandler;
        }

        public Color CheckColor
        {
            get { return checkColor; }
            set
            {
                checkColor = value;
                // Invalidate queues a repaint; without it the old mark would stay until something
                // else redraws the control.
                Invalidate();
            }
        }
        private void PaintHandler(object sender, PaintEventArgs pe)
        {
            // When unchecked, only the base drawing shows.
            if (this.Checked)
            {
                Point mPoint = new Point();
                // The nine branches cover every ContentAlignment value. Integer division applies,
                // so for Height 20 and MiddleLeft the mark starts at (3, 20/2 - 4) = (3, 6). The
                // tick spans 7 pixels, so Width - 11 places its right edge at Width - 5.
                if (this.CheckAlign == ContentAlignment.BottomCenter) { mPoint.X = this.Width / 2 - 4; mPoint.Y = this.Height - 11; }
                if (this.CheckAlign == ContentAlignment.BottomLeft) { mPoint.X = 3; mPoint.Y = this.Height - 11; }
                if (this.CheckAlign == ContentAlignment.BottomRight) { mPoint.X = this.Width - 11; mPoint.Y = this.Height - 11; }
                if (this.CheckAlign == ContentAlignment.MiddleCenter) { mPoint.X = this.Width / 2 - 4; mPoint.Y = this.Height / 2 - 4; }
                if (this.CheckAlign == ContentAlignment.MiddleLeft) { mPoint.X = 3; mPoint.Y = this.Height / 2 - 4; }
                if (this.CheckAlign == ContentAlignment.MiddleRight) { mPoint.X = this.Width - 11; mPoint.Y = this.Height / 2 - 4; }
                if (this.CheckAlign == ContentAlignment.TopCenter) { mPoint.X = this.Width / 2 - 4; mPoint.Y = 3; }
                if (this.CheckAlign == ContentAlignment.TopLeft) { mPoint.X = 3; mPoint.Y = 3; }
                if (this.CheckAlign == ContentAlignment.TopRight) { mPoint.X = this.Width - 11; mPoint.Y = 3; }

                DrawCheck(pe.Graphics, checkColor, mPoint);
            }
        }
        public void DrawCheck(Graphics g, Color c, Point pt)
        {
            // The pen is disposed after each paint.
            using (Pen p = new Pen(c))
            {
                // The first three lines form a three-pixel-thick short stroke from (0,2..4) to
                // (2,4..6). The last three rise from (3,3..5) to (6,0..2), so the tick fits a 7x7
                // square at pt.
                g.DrawLine(p, pt.X, pt.Y + 2, pt.X + 2, pt.Y + 4);
                g.DrawLine(p, pt.X, pt.Y + 3, pt.X + 2, pt.Y + 5);
                g.DrawLine(p, pt.X, pt.Y + 4, pt.X + 2, pt.Y + 6);
                g.DrawLine(p, pt.X + 3, pt.Y + 3, pt.X + 6, pt.Y + 0);
                g.DrawLine(p, pt.X + 3, pt.Y + 4, pt.X + 6, pt.Y + 1);
                g.DrawLine(p, pt.X + 3, pt.Y + 5, pt.X + 6, pt.Y + 2);
            }
        }
	}	

	public partial class CustomColorRadioButton : RadioButton
    {
        private Color checkColor;

        public CustomColorRadioButton()
        {
            checkColor = this.ForeColor;
            this.Paint += PaintHandler;
        }

        public Color CheckColor
        {
            get { return checkColor; }
            set
            {
                checkColor = value;
                Invalidate();
            }
        }
        private void PaintHandler(object sender, PaintEventArgs pe)
        {
            if (this.Checked)
            {
                Point mPoint = new Point();
                // The dot is 4 pixels wide, hence the different offsets from the checkbox. For
                // Height 20 and MiddleLeft it starts at (4, 20/2 - 3) = (4, 7).
                if (this.CheckAlign == ContentAlignment.BottomCenter) { mPoint.X = this.Width / 2 - 3; mPoint.Y = this.Height - 9; }
                if (this.CheckAlign == ContentAlignment.BottomLeft) { mPoint.X = 4; mPoint.Y = this.Height - 9; }
                if (this.CheckAlign == ContentAlignment.BottomRight) { mPoint.X = this.Width - 9; mPoint.Y = this.Height - 9; }
                if (this.CheckAlign == ContentAlignment.MiddleCenter) { mPoint.X = this.Width / 2 - 3; mPoint.Y = this.Height / 2 - 3; }
                if (this.CheckAlign == ContentAlignment.MiddleLeft) { mPoint.X = 4; mPoint.Y = this.Height / 2 - 3; }
                if (this.CheckAlign == ContentAlignment.MiddleRight) { mPoint.X = this.Width - 9; mPoint.Y = this.Height / 2 - 3; }
                if (this.CheckAlign == ContentAlignment.TopCenter) { mPoint.X = this.Width / 2 - 3; mPoint.Y = 4; }
                if (this.CheckAlign == ContentAlignment.TopLeft) { mPoint.X = 4; mPoint.Y = 4; }
                if (this.CheckAlign == ContentAlignment.TopRight) { mPoint.X = this.Width - 9; mPoint.Y = 4; }

                DrawCheck(pe.Graphics, checkColor, mPoint);
            }
        }
        public void DrawCheck(Graphics g, Color c, Point pt)
        {
            using (Pen p = new Pen(c))
            {
                // Two horizontal rows and two vertical columns cross to fill a 4x4 block minus its
                // corners, roughly a round dot.
                g.DrawLine(p, pt.X, pt.Y + 1, pt.X + 3, pt.Y + 1);
                g.DrawLine(p, pt.X, pt.Y + 2, pt.X + 3, pt.Y + 2);
                g.DrawLine(p, pt.X + 1, pt.Y, pt.X + 1, pt.Y + 3);
                g.DrawLine(p, pt.X + 2, pt.Y, pt.X + 2, pt.Y + 3);
            }
        }
	}

}
