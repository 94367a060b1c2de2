using System.Windows.Forms;
using CSMediaProperties;
using CSVideoConverter;

namespace CSVideoConverterExample
{
    public partial class frmMediaProperties : Form
    {
        public frmMediaProperties()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Async void, so callers cannot await it: control returns at the first await while the
        /// file is still opening.
        /// </summary>
        public async void LoadMediaFile(string MediaFile)
        {
            using (var MyVideoConverter = new VideoConverter("UserName", "RegKey", ""))
            {
                MediaProperties MyMediaProperties = await MyVideoConverter.Open(MediaFile);
                // A null Format is treated as a file that cannot be opened.
                if (MyMediaProperties.Format == null)
                {
                    MessageBox.Show("Cannot open media file");
                    return;
                }
                propertyGrid1.SelectedObject = MyMediaProperties;
                propertyGrid1.ExpandAllGridItems();
            }
        }
    }
}
