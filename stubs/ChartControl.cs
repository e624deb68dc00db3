// Stand-in for the chart ActiveX control (CLSID cf906079-727a-4a8c-b532-a34d875aa99e), which can't be
// had: a small working chart with the members the program calls. It draws its data sets as lines or
// bars on their axis ranges with their legends, shows a crosshair and the tooltip text, and raises
// MouseMove with the pointer's position in data units.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace Stubs
{
    [Guid("cf906079-727a-4a8c-b532-a34d875aa99e")]
    public class ChartControl : StubControl
    {
        private class DataSet
        {
            public string Legend;
            public Color Color = Color.Navy;
            public float Thickness = 1;
            public bool Bars;
            public readonly List<PointF> Points = new List<PointF>();
        }

        // Margins of the plot area: the program places the chart 10 above and 5 left of its panel
        // and makes it 50 taller and 25 wider, so these keep the axes inside the panel.
        private static readonly Padding Margins = new Padding(55, 25, 35, 60);
        private readonly List<DataSet> sets = new List<DataSet>();
        private readonly ToolTip tip = new ToolTip();
        private double[] range = new double[4];
        private bool yAxisSelected;
        private short crossHair;
        private Point? pointer;

        public ChartControl()
        {
            DoubleBuffered = true;
            BackColor = Color.White;
        }

        public void RegisterecGraph(ref string S)
        {
        }

        public void SetCrossHair(ref short Style)
        {
            crossHair = Style;
            Invalidate();
        }

        public void SetTooltip(ref string Tooltip)
        {
            if (tip.GetToolTip(this) != Tooltip) tip.SetToolTip(this, Tooltip);
        }

        public short SelectXaxis(ref short Index)
        {
            yAxisSelected = false;
            return Index;
        }

        public short SelectYaxis(ref short Index)
        {
            yAxisSelected = true;
            return Index;
        }

        public double get_AxisValue2()
        {
            return Ranges()[yAxisSelected ? 3 : 1];
        }

        public void Reset()
        {
            sets.Clear();
            range = new double[4];
            Invalidate();
        }

        public void NewGraph(ref string GraphName, ref double x1, ref double x2, ref double y1, ref double y2)
        {
            sets.Clear();
            range = new[] { x1, x2, y1, y2 };
        }

        public void NewDataSet(ref string Legend, ref bool InLegendTable)
        {
            sets.Add(new DataSet { Legend = InLegendTable ? Legend : null });
        }

        public void DataLine(ref int Color, ref short Thickness, ref short Style)
        {
            if (Color != -1) sets.Last().Color = ColorTranslator.FromOle(Color);
            sets.Last().Thickness = Thickness;
        }

        /// <summary>Of the symbol style, the stand-in keeps whether the data set is drawn as bars from
        /// the base, and their colour.</summary>
        public void SymbolStyle(ref short Symbol, ref float Size, ref int Color1, ref int Color2, ref short EdgeThickness, ref bool Bar3D, ref float BarOffset, ref bool BarShadow, ref bool Stacked, ref bool BarBase, ref double BarBaseValue, ref bool ShowErrorBar, ref string TextFont, ref int ErrorBarColor)
        {
            sets.Last().Bars = BarBase;
            if (Color1 != -1) sets.Last().Color = ColorTranslator.FromOle(Color1);
        }

        public void AddDataPoint(ref double X, ref double Y, ref double E, ref short DataSet, ref string DataID)
        {
            (DataSet > 0 ? sets[DataSet - 1] : sets.Last()).Points.Add(new PointF((float)X, (float)Y));
        }

        public void RefreshCurrentGraph()
        {
            Invalidate();
        }

        /// <summary>The X and Y ranges; a range left at 0..0 fits the data.</summary>
        private double[] Ranges()
        {
            var r = (double[])range.Clone();
            var points = sets.SelectMany(s => s.Points).ToList();
            if (r[0] == 0 && r[1] == 0 && points.Count > 0)
            {
                r[0] = points.Min(p => p.X) - 1;
                r[1] = points.Max(p => p.X) + 1;
            }
            if (r[2] == 0 && r[3] == 0 && points.Count > 0)
            {
                r[2] = Math.Min(0, points.Min(p => p.Y));
                r[3] = points.Max(p => p.Y);
                double pad = (r[3] - r[2]) * 0.05;
                r[3] += pad;
                if (r[2] < 0) r[2] -= pad;
            }
            if (r[1] <= r[0]) r[1] = r[0] + 1;
            if (r[3] <= r[2]) r[3] = r[2] + 1;
            return r;
        }

        private Rectangle PlotArea
        {
            get
            {
                var c = ClientRectangle;
                return new Rectangle(c.Left + Margins.Left, c.Top + Margins.Top,
                    Math.Max(1, c.Width - Margins.Horizontal), Math.Max(1, c.Height - Margins.Vertical));
            }
        }

        private PointF ToPixels(double[] r, double x, double y)
        {
            var a = PlotArea;
            return new PointF((float)(a.Left + (x - r[0]) / (r[1] - r[0]) * a.Width),
                              (float)(a.Bottom - (y - r[2]) / (r[3] - r[2]) * a.Height));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            double[] r = Ranges();
            Rectangle a = PlotArea;
            g.DrawRectangle(Pens.Gray, a);
            using (var font = new Font(Font.FontFamily, 7))
            {
                for (int i = 0; i <= 4; i++)
                {
                    double y = r[2] + (r[3] - r[2]) * i / 4;
                    float py = ToPixels(r, r[0], y).Y;
                    g.DrawLine(Pens.Gainsboro, a.Left, py, a.Right, py);
                    g.DrawString(y.ToString("0.###"), font, Brushes.Black, 2, py - 6);
                    double x = r[0] + (r[1] - r[0]) * i / 4;
                    g.DrawString(x.ToString("0.#"), font, Brushes.Black, ToPixels(r, x, r[2]).X - 8, a.Bottom + 3);
                }
                float zero = ToPixels(r, r[0], 0).Y;
                if (zero > a.Top && zero < a.Bottom) g.DrawLine(Pens.Gray, a.Left, zero, a.Right, zero);
                float legendY = a.Top + 2;
                g.SetClip(a);
                foreach (DataSet set in sets)
                {
                    using (var pen = new Pen(set.Color, set.Thickness))
                    using (var brush = new SolidBrush(set.Color))
                    {
                        var pixels = set.Points.Select(p => ToPixels(r, p.X, p.Y)).ToArray();
                        if (set.Bars)
                        {
                            float width = Math.Max(1, (float)(a.Width / (r[1] - r[0]) * 0.6));
                            float baseY = Math.Min(Math.Max(zero, a.Top), a.Bottom);
                            foreach (PointF p in pixels)
                                g.FillRectangle(brush, p.X - width / 2, Math.Min(p.Y, baseY), width, Math.Abs(baseY - p.Y));
                        }
                        else if (pixels.Length > 1)
                            g.DrawLines(pen, pixels);
                        if (set.Legend != null)
                        {
                            g.DrawString(set.Legend, font, brush, a.Left + 4, legendY);
                            legendY += 11;
                        }
                    }
                }
                g.ResetClip();
            }
            if (crossHair != 0 && pointer.HasValue && a.Contains(pointer.Value))
            {
                using (var pen = new Pen(Color.DimGray) { DashStyle = DashStyle.Dash })
                {
                    g.DrawLine(pen, a.Left, pointer.Value.Y, a.Right, pointer.Value.Y);
                    g.DrawLine(pen, pointer.Value.X, a.Top, pointer.Value.X, a.Bottom);
                }
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            pointer = e.Location;
            double[] r = Ranges();
            Rectangle a = PlotArea;
            double x = r[0] + (double)(e.X - a.Left) / a.Width * (r[1] - r[0]);
            double y = r[2] + (double)(a.Bottom - e.Y) / a.Height * (r[3] - r[2]);
            if (crossHair != 0) Invalidate();
            Raise("MouseMove", x, y);
        }
    }
}
