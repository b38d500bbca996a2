/*
 * Draws labelled vertical lines on a log-scaled horizontal axis, with the pen, brush and font
 * fixed at construction.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Spectrum
{
    /// <summary>
    /// グラフ作成クラス
    /// </summary>
    public class GraphPaper
    {
        private Pen pen;
        private Brush brush;
        private Font font;

        public GraphPaper(Pen p, Brush b, Font f)
        {
            this.pen = p;
            this.brush = b;
            this.font = f;
        }

        public void write(Graphics g, int a, int n, int height)
        {
            int[] k = { 20, 30, 40, 50, 70, 100 };
            // x grows with log10(a): a=100 gives (800-480)*0.8=256, and a=20 gives about
            // (520.4-480)*0.8≈32.
            int x = (int)((400 * Math.Log10(a) - 480) * 0.8);
            for (int i = 0;i < 6;i++)
            {
                // Draws only when a is one of the listed multiples of n; for example, n=10 accepts
                // 200, 300, 400, 500, 700 and 1000.
                if (a == k[i] * n)
                {
                    string str = a.ToString();
                    g.DrawString(str, font, brush, x, height-15);
                    g.DrawLine(pen, x, height, x, 0);
                }
            } 
        }
    }
}
