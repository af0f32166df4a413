/*
 * One printed page of volet 2. ucPageDeuxItemsContainer stacks as many of these as the notary
 * blocks need and moves the ucD1, ucD2 and ucD1PlusD2 blocks onto them below the page header;
 * setNumPage writes "n/total" into the header. The page is its own reference frame for printing.
 */
namespace TALDERA
{
    public class ucPageDeuxItem : ucPage
    {
        private System.ComponentModel.IContainer components = null;
        public ucPageDeuxHeader ucPageDeuxHeader1;

        public ucPageDeuxItem()
        {
            InitializeComponent();
        }

        public void setNumPage(string s)
        {
            ucPageDeuxHeader1.setNumPage(s);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.ucPageDeuxHeader1 = new TALDERA.ucPageDeuxHeader();
            this.SuspendLayout();
            // 
            // ucPageDeuxHeader1
            // 
            this.ucPageDeuxHeader1.Location = new System.Drawing.Point(0, 0);
            this.ucPageDeuxHeader1.Margin = new System.Windows.Forms.Padding(0);
            this.ucPageDeuxHeader1.Name = "ucPageDeuxHeader1";
            this.ucPageDeuxHeader1.Size = new System.Drawing.Size(966, 211);
            this.ucPageDeuxHeader1.TabIndex = 0;
            // 
            // ucPageDeuxItem
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.ucPageDeuxHeader1);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "ucPageDeuxItem";
            this.Size = new System.Drawing.Size(966, 1367);
            this.ResumeLayout(false);
        }
    }
}
