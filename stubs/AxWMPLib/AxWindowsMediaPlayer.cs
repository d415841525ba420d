// Stand-in for the media player ActiveX control (AxWMPLib.AxWindowsMediaPlayer), which cannot run
// without COM. It is a plain Windows Forms control: setting URL opens that media, which here means
// the control keeps it as the playing item and shows its address.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace WMPLib
{
    public interface IWMPMedia
    {
        string sourceURL { get; }
    }

    public interface IWMPControls
    {
        IWMPMedia currentItem { get; }
    }
}

namespace AxWMPLib
{
    public class AxWindowsMediaPlayer : Control, ISupportInitialize, WMPLib.IWMPControls, WMPLib.IWMPMedia
    {
        private string url = "";

        public AxWindowsMediaPlayer()
        {
            BackColor = Color.Black;
            ForeColor = Color.White;
        }

        public AxHost.State OcxState { get; set; }

        /// <summary>The media to play; setting it opens that media.</summary>
        public string URL
        {
            get { return url; }
            set
            {
                url = value ?? "";
                Text = url;
                Invalidate();
            }
        }

        public WMPLib.IWMPControls Ctlcontrols
        {
            get { return this; }
        }

        WMPLib.IWMPMedia WMPLib.IWMPControls.currentItem
        {
            get { return this; }
        }

        string WMPLib.IWMPMedia.sourceURL
        {
            get { return url; }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            TextRenderer.DrawText(e.Graphics, url, Font, ClientRectangle, ForeColor,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);
        }
    }
}
