/*
 * Small framed box that shows a help text over the form; ucWarning places it above its icon on
 * hover and hides it when the mouse leaves. The box takes the size of its text.
 */
using System.Drawing;
using System.Windows.Forms;

namespace TALDERA
{
    public class ucTooltip : UserControl
    {
        private System.ComponentModel.IContainer components = null;
        private Label label1;

        public ucTooltip()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Text shown in the box; the box is resized around it.
        /// </summary>
        public string text
        {
            get { return label1.Text; }
            set
            {
                label1.Text = value;
                this.Size = new Size(label1.PreferredWidth + 12, label1.PreferredHeight + 10);
            }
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
            this.label1 = new System.Windows.Forms.Label();
            this.SuspendLayout();
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.ForeColor = System.Drawing.Color.Navy;
            this.label1.Location = new System.Drawing.Point(5, 4);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(0, 13);
            this.label1.TabIndex = 0;
            // 
            // ucTooltip
            // 
            this.BackColor = System.Drawing.Color.LightYellow;
            this.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.Controls.Add(this.label1);
            this.Name = "ucTooltip";
            this.Size = new System.Drawing.Size(150, 40);
            this.TabStop = false;
            this.Visible = false;
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
