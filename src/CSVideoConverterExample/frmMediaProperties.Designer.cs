namespace CSVideoConverterExample
{
    partial class frmMediaProperties
    {
        private System.Windows.Forms.PropertyGrid propertyGrid1;

        private void InitializeComponent()
        {
            this.propertyGrid1 = new System.Windows.Forms.PropertyGrid();
            this.SuspendLayout();
            // 
            // propertyGrid1
            // 
            this.propertyGrid1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.propertyGrid1.Location = new System.Drawing.Point(0, 0);
            this.propertyGrid1.Name = "propertyGrid1";
            this.propertyGrid1.Size = new System.Drawing.Size(800, 450);
            this.propertyGrid1.TabIndex = 87;
            // 
            // frmMediaProperties
            // 
            this.ClientSize = new System.Drawing.Size(800, 450);
            this.Controls.Add(this.propertyGrid1);
            this.Name = "frmMediaProperties";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Media File Properties";
            this.ResumeLayout(false);
        }
    }
}
