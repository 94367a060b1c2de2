using System.Drawing;
using System.Windows.Forms;

namespace CSVideoConverter
{
    /// <summary>
    /// The preview user control; its Preview box is handed to VideoConverter.SetPicView.
    /// </summary>
    public class VideoPreviewWF : UserControl
    {
        public PictureBox Preview { get; } = new PictureBox { Dock = DockStyle.Fill, BackColor = Color.Black };

        public VideoPreviewWF()
        {
            Controls.Add(Preview);
        }
    }
}

namespace CSPicPreview
{
    /// <summary>
    /// The older name of the preview control.
    /// </summary>
    public class PreviewWF : CSVideoConverter.VideoPreviewWF { }
}
