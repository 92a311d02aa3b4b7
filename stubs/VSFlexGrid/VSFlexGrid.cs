// Stand-in for the VSFlexGrid ActiveX control, a Windows OCX that can't be had here. It is a plain
// grid window that holds cells and draws their text, with the members that the program reaches
// through the wrapper (Row, Col, Text, FontName, FontSize). The wrapper makes it by its ProgId, as
// CreateObject does, and reaches its members by name, as through IDispatch. Row 0 and column 0 are
// the fixed captions; the cells grow to hold what is written.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace VSFlexGridStandIn
{
    [ProgId("VSFlex8L.VSFlexGrid")]
    public class VSFlexGrid : Control
    {
        private readonly List<List<string>> cells = new List<List<string>>();
        private int row;
        private int col;

        public VSFlexGrid()
        {
            SetStyle(ControlStyles.ResizeRedraw, true);
            BackColor = SystemColors.Window;
        }

        public int Row
        {
            get { return row; }
            set { row = value; }
        }

        public int Col
        {
            get { return col; }
            set { col = value; }
        }

        /// <summary>The text of the current cell (Row, Col).</summary>
        public new string Text
        {
            get { return row < cells.Count && col < cells[row].Count ? cells[row][col] : ""; }
            set
            {
                while (cells.Count <= row) cells.Add(new List<string>());
                while (cells[row].Count <= col) cells[row].Add("");
                cells[row][col] = value ?? "";
                Invalidate();
            }
        }

        public string FontName
        {
            get { return Font.Name; }
            set { Font = new Font(value, Font.Size); }
        }

        public float FontSize
        {
            get { return Font.Size; }
            set { Font = new Font(Font.FontFamily, value); }
        }

        protected override void OnEnabledChanged(EventArgs e)
        {
            base.OnEnabledChanged(e);
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int cols = 2;
            foreach (List<string> r in cells) cols = Math.Max(cols, r.Count);
            int rowHeight = Font.Height + 4;
            int firstWidth = ClientSize.Width * 2 / 5;
            int otherWidth = (ClientSize.Width - firstWidth) / Math.Max(1, cols - 1);
            Color text = Enabled ? ForeColor : SystemColors.GrayText;
            for (int r = 0; r < cells.Count; r++)
            {
                int x = 0;
                for (int c = 0; c < cols; c++)
                {
                    int width = c == 0 ? firstWidth : otherWidth;
                    Rectangle cell = new Rectangle(x, r * rowHeight, width, rowHeight);
                    if (r == 0 || c == 0) e.Graphics.FillRectangle(SystemBrushes.Control, cell);
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, cell);
                    string value = c < cells[r].Count ? cells[r][c] : "";
                    TextRenderer.DrawText(e.Graphics, value, Font, Rectangle.Inflate(cell, -3, 0), text,
                        TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine);
                    x += width;
                }
            }
        }
    }
}
