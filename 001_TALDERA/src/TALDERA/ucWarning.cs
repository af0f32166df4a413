/*
 * Shows a 20x20 flag icon next to a form field and keeps a message about where the field's value
 * comes from. Setting infoOrigine rebuilds that message and stores it on an internal ToolTip. That
 * ToolTip's own popup is always cancelled, so hovering shows the text in a separate ucTooltip
 * placed on the parent form instead. Clicks on the icon or on the control raise clickEvent with
 * this instance. The wording depends on ucChamp's bHilited value, so ToolTipUpdate must be called
 * after that value changes.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace TALDERA
{
    public class ucWarning : UserControl
    {
        #region Variables privées
        //------------------------------------------------------
        // Variables privées
        //------------------------------------------------------
        ucChamp _ucChamp = null;
        string _infoOrigine = "";
        string _infoTitle = "";
        ucTooltip ucTootip1 = null;
        //------------------------------------------------------
        #endregion Variables privées
        #region Interface Publique

        //------------------------------------------------------
        // Interface Publique
        //------------------------------------------------------
        public string infoTitle
        {
            get { return _infoTitle; }
            set { _infoTitle=value; }
        }

        public string infoOrigine
        {
            get { return _infoOrigine; }
            set 
            {
                _infoOrigine = value;
                // A null or empty value is still stored, but the previous tooltip text (at first
                // the designer's default) stays in place.
                if (_infoOrigine != null && _infoOrigine!="")
                {                    
                    string msgInfo="";
                    // With no ucChamp assigned, or when bHilited is false, the "value comes from"
                    // wording is used.
                    if(ucChamp!=null && ucChamp.bHilited)
                    {
                        msgInfo = "La valeur actuelle de ce champ diffère de celle provenant " + _infoOrigine + ".\r\nCliquez pour plus d'informations...";
                    }
                    else
                    {
                        
                        msgInfo = "La valeur de ce champ provient " + _infoOrigine + ",\r\nmais peut être modifiée manuellement. Cliquez pour plus d'informations...";
                    }
                    // The text is stored against label2 only, which is where label2_MouseHover
                    // reads it back.
                    toolTip1.SetToolTip(label2, msgInfo);               
                }
            }
        }
        public void ToolTipUpdate()
        {
            // Reassigning the same value reruns the setter, which picks the message again from the
            // current bHilited state.
            infoOrigine = _infoOrigine;
        }

        public ucChamp ucChamp
        {
            get { return _ucChamp; }
            set { _ucChamp = value; }
        }

        public delegate void clickEventHandler(ucWarning ucWarning);
        public event clickEventHandler clickEvent;
        /// <summary>
        /// The parameter is ignored and the event always passes this instance; the null check skips
        /// raising it when nobody has subscribed.
        /// </summary>
        protected virtual void fireClickEvent(ucWarning ucWarning)
        {
            if (clickEvent != null)
                clickEvent(this);
        }
        //------------------------------------------------------
        #endregion interface publique
        #region constructeur
        //------------------------------------------------------
        // constructeur
        //------------------------------------------------------
        public ucWarning()
        {
            InitializeComponent();
        }
        //------------------------------------------------------
        #endregion constructeur
        #region Internal
        //------------------------------------------------------
        // Internal
        //------------------------------------------------------
        private void ucWarning_Click(object sender, EventArgs e)
        {
            fireClickEvent(this);
        }
        private void ucWarning_Resize(object sender, EventArgs e)
        {
            // Keeps the icon centred, so a 30x30 control with the 20x20 label gives Top = Left =
            // 5.
            label2.Top = (Height - label2.Height) / 2;
            label2.Left = (Width - label2.Width) / 2;
        }
        private void toolTip1_Popup(object sender, PopupEventArgs e)
        {            
            // Cancelling every popup means the balloon never appears, and toolTip1 only holds the
            // text.
            e.Cancel = true;            
        }
        private void label2_MouseHover(object sender, EventArgs e)
        {
            // Created once on first hover and reused afterwards.
            if (ucTootip1 == null)
            {
                ucTootip1 = new ucTooltip();
            }            
            ucTootip1.text = toolTip1.GetToolTip(label2);
            // The point is taken in screen coordinates, then converted to form coordinates because
            // the tooltip is parented to the form.
            Point p = this.PointToScreen(Point.Empty);            
            ucTootip1.Parent = FindForm();
            p = FindForm().PointToClient(p);
            // Lines up the tooltip's right edge with this control's right edge, 10 px above it;
            // for example, p = (300, 200), a 150x40 tooltip and Width 20 give (170, 150).
            ucTootip1.Location = new Point(p.X - ucTootip1.Width+this.Width, p.Y - ucTootip1.Height - 10);
            // Only the left edge is clamped; the top and right edges are not.
            if (ucTootip1.Location.X < 0) ucTootip1.Location = new Point(0, ucTootip1.Location.Y);
            ucTootip1.Show();
            // Draws the tooltip above sibling controls on the form.
            ucTootip1.BringToFront();            
        }
        private void label2_MouseLeave(object sender, EventArgs e)
        {
            // Hides without disposing, so the next hover reuses the same instance.
            if(ucTootip1!=null)ucTootip1.Visible = false;
        }
        //------------------------------------------------------
        #endregion Internal
        #region Windows Form Designer
        //-----------------------------------------------------
        // Windows Form Designer
        //------------------------------------------------------
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucWarning));
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.label2 = new System.Windows.Forms.Label();
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.SuspendLayout();
            // 
            // imageList1
            // 
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.Fuchsia;
            this.imageList1.Images.SetKeyName(0, "Information.bmp");
            this.imageList1.Images.SetKeyName(1, "Help.bmp");
            this.imageList1.Images.SetKeyName(2, "Refresh.bmp");
            this.imageList1.Images.SetKeyName(3, "Flag_blue.bmp");
            this.imageList1.Images.SetKeyName(4, "Flag_red.bmp");
            // 
            // label2
            // 
            this.label2.ImageIndex = 4;
            this.label2.ImageList = this.imageList1;
            this.label2.Location = new System.Drawing.Point(0, 0);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(20, 20);
            this.label2.TabIndex = 0;
            this.toolTip1.SetToolTip(this.label2, "La valeur de champ provient de la comptabilité, mais peut être modifiée manuellem" +
                    "ent. Cliquez pour plus d\'informations.");
            this.label2.MouseLeave += new System.EventHandler(this.label2_MouseLeave);
            this.label2.Click += new System.EventHandler(this.ucWarning_Click);
            this.label2.MouseHover += new System.EventHandler(this.label2_MouseHover);
            // 
            // toolTip1
            // 
            this.toolTip1.IsBalloon = true;
            this.toolTip1.ShowAlways = true;
            this.toolTip1.Popup += new System.Windows.Forms.PopupEventHandler(this.toolTip1_Popup);
            // 
            // ucWarning
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.label2);
            this.Name = "ucWarning";
            this.Size = new System.Drawing.Size(20, 20);
            this.MouseLeave += new System.EventHandler(this.label2_MouseLeave);
            this.Click += new System.EventHandler(this.ucWarning_Click);
            this.Resize += new System.EventHandler(this.ucWarning_Resize);
            this.MouseHover += new System.EventHandler(this.label2_MouseHover);
            this.ResumeLayout(false);
        }
        private System.Windows.Forms.ImageList imageList1;
        private Label label2;
        private ToolTip toolTip1;
        private System.ComponentModel.IContainer components = null;
        //------------------------------------------------------
        #endregion Windows Form Designer
    }
}
