// Stand-in for the web browser ActiveX control (AxSHDocVw.AxWebBrowser), which cannot run without
// COM. It is a plain Windows Forms control that shows the address it was last sent to.
using System.Drawing;
using System.Windows.Forms;

namespace AxSHDocVw
{
    public class AxWebBrowser : Control
    {
        public AxWebBrowser()
        {
            BackColor = Color.White;
        }

        /// <summary>Opens the page at URL: the control shows that address.</summary>
        public void Navigate(string URL)
        {
            Text = URL;
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);
        }
    }
}
