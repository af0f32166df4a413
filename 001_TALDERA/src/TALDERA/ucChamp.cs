/*
 * Implements one form field as a user control that stacks five panels, each hosting a single
 * editor: a text box, a drop-down list, a date mask, a six-digit code mask and a general masked
 * box. Only the panel matching typeChamp is visible. All editors share the same key, text-change,
 * enter, leave and validating handlers, and getOrSetValue and getUcControl route every read, write
 * and highlight to the editor the current type selects. Typed input passes through KeyPress (case
 * folding, character filtering, Enter or Tab navigation), then TextChanged (rollback when too wide
 * or too long), then Validating (date, required and format checks, then valueValidateEvent
 * subscribers). Assign typeChamp, and mask for Masked fields, before writing values, because the
 * type decides which editor receives them.
 */
#region Référencement de bibliothèques statiques
using System;
using System.Windows.Forms;
using System.Drawing;
using System.Data;
using System.Collections.Generic;
#endregion

namespace TALDERA
{
    /// <summary>
    /// Classe représentant un champs quelle qu'il soit : texte, liste, date, montant, autre masque...
    /// </summary>
    public class ucChamp : System.Windows.Forms.UserControl
    {
        /// <summary>
        /// Each of the five editor panels holds exactly one child editor; ucChampPanel_Resize lays
        /// out Controls[0] of the panel and depends on that one-child layout.
        /// </summary>
        private System.Windows.Forms.Panel paneltb;
        private System.Windows.Forms.Panel panelcb;
        public System.Windows.Forms.ComboBox comboBox1;
        public System.Windows.Forms.TextBox textBox1;
        private System.Windows.Forms.Panel panelDate;
        private System.Windows.Forms.MaskedTextBox maskedTextBox1;
        private System.Windows.Forms.Panel panelNoLORROZA;
        private System.Windows.Forms.MaskedTextBox maskedTextBox2;
        private System.Windows.Forms.Panel panelMaskTextBox;
        private System.Windows.Forms.MaskedTextBox maskedTextBox;
        /// <summary>
        /// panel1 starts hidden and only serves as the designer home of label1; doShowHideLabel
        /// moves label1 onto whichever editor panel is active.
        /// </summary>
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Label label1;
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.ToolTip toolTip1;
        /// <summary>
        /// Small white panel with label2, which draws image 0 of imageList1; it starts hidden.
        /// </summary>
        private System.Windows.Forms.Panel panelWarning;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.ImageList imageList1;

        /// <summary>
        /// Field kinds and their editors: Texte and TexteMultiligne use textBox1, Liste uses
        /// comboBox1, Date uses maskedTextBox1, noLORROZA uses maskedTextBox2, and Montant, Masked and
        /// Nombre all share maskedTextBox.
        /// </summary>
        public enum typeChampEnum
        {
            Texte,
            TexteMultiligne,
            Liste,
            Date,
            noLORROZA,
            Montant,
            Masked,
            Nombre
        }
        private typeChampEnum prop_typeChamp = typeChampEnum.Texte;
        /// <summary>
        /// When true, a focused list re-opens its drop-down on every paint and text change.
        /// </summary>
        private bool prop_alwaysDropped = false;

        /// <summary>
        /// Names the background shades the couleurDeFond setter maps to concrete colours; the
        /// chosen colour then spreads to every editor through ucChamp_BackColorChanged.
        /// </summary>
        public enum couleurDeFondEnum
        {
            blanc,
            clair,
            foncé,
            foncé2,
            rouge
        }
        private couleurDeFondEnum prop_couleurDeFond = couleurDeFondEnum.blanc;

        public enum attributLORROZAEnum
        {
            inconnu,
            S,
            SO,
            IA,
            IAM,

        }
        private attributLORROZAEnum prop_attributLORROZA = attributLORROZAEnum.inconnu;

        /// <summary>
        /// True when the last key was Enter or Tab outside a multi-line field; validateOnProperties
        /// runs its checks only while it is set, so leaving a field with the mouse skips them.
        /// ucChamp_Enter clears it, and so does the required-field branch of validatingError.
        /// </summary>
        public bool bTabKey = false;

        /// <summary>
        /// KeyPress folds each typed character to upper or lower case according to this setting;
        /// normale leaves characters unchanged.
        /// </summary>
        public enum casseEnum
        {
            normale,
            majuscule,
            minuscule
        };
        private casseEnum prop_casse = casseEnum.normale;

        public delegate void valueChangeEventHandler(ucChamp ucChamp);
        public delegate void focusChangeEventHandler(ucChamp ucChamp, bool bFocus);
        /// <summary>
        /// Subscribers receive the field's RG_Validation string and can veto the value by setting
        /// bCancel to true, which cancels the Validating event and keeps focus in the field.
        /// </summary>
        public delegate void valueValidateEventHandler(ucChamp ucChamp, string RG_Validation, ref bool bCancel);

        private string prop_codeChamp;
        private string prop_codeChampXML;
        private string prop_mask;
        private string[] prop_Liste;
        private System.Windows.Forms.HorizontalAlignment prop_textAlignment;
        private bool prop_required;
        private string prop_rg;
        private System.Windows.Forms.Label prop_label;

        /// <summary>
        /// Zero means no length limit; TextChanged compares the formatted value against it.
        /// </summary>
        private int prop_maxLength = 0;
        private bool prop_inputLimitedToWidth = true;
        /// <summary>
        /// Snapshot of the last accepted raw value and caret. TextChanged writes it back when new
        /// input breaks the width or length limit.
        /// </summary>
        string sLastValue = "";
        int iLastSelectionStart = 0;
        int iLastSelectionLength = 0;
        /// <summary>
        /// Re-entry guard: a rollback writes text, which raises TextChanged again, and this flag
        /// makes that nested call return at once.
        /// </summary>
        private bool bInTextChangedEvent = false;

        /// <summary>
        /// Re-entry guard for ucChamp_Paint, which refreshes textBox1 while painting.
        /// </summary>
        private bool bInPaint = false;
        /// <summary>
        /// SetFocusNext validates the field itself, then clears this flag while moving focus, so
        /// the Validating raised by that move returns early.
        /// </summary>
        private bool bValidatingEnabled = true;
        private string[] prop_HelpText;
        private ucWarning prop_ucWarning;

        /// <summary>
        /// When true, a Montant or Nombre value that converts to zero is shown as an empty box, and
        /// the required message omits the hint about typing zero.
        /// </summary>
        private bool prop_BlancSiZero = false;

        private bool prop_hidden = false;
        private bool prop_includeToGetData = true;
        private bool prop_border = false;
        private System.Drawing.Color prop_borderColor = System.Drawing.Color.Black;

        /// <summary>
        /// Scroll position of the third ancestor, captured on Enter; ucChamp_Paint writes it back
        /// once when bRestoreAutoScrollPosition is true.
        /// </summary>
        private System.Drawing.Point oriAutoScrollPosition = new Point();
        private bool bRestoreAutoScrollPosition = false;
        public bool bHilited = false;

        private bool prop_Locked = false;

        /// <summary>
        /// External help label whose visibility follows this control each time it becomes visible.
        /// </summary>
        private System.Windows.Forms.Label _lblHelp = null;

        public bool wasHilited = false;
        public bool isHilited = false;

        private string prop_libLORROZA = "";

        /// <summary>
        /// Sets typeChamp through its property so only the text panel shows. All panels are then
        /// docked Fill, replacing the designer's Top docking, so the visible panel covers the whole
        /// control. The explicit resize calls position each editor before the first real layout.
        /// </summary>
        public ucChamp()
        {
            // This call is required by the Windows Form Designer.
            InitializeComponent();
            typeChamp = typeChampEnum.Texte;
            // Writes the field rather than the property, so no colour is applied here; BackColor
            // keeps the designer value until couleurDeFond is assigned.
            prop_couleurDeFond = couleurDeFondEnum.clair;

            // Add any initialization after the InitializeComponent() call
            panelcb.Dock = DockStyle.Fill;
            paneltb.Dock = DockStyle.Fill;
            panelDate.Dock = DockStyle.Fill;
            panelNoLORROZA.Dock = DockStyle.Fill;
            panelMaskTextBox.Dock = DockStyle.Fill;
            panel1.Visible = false;

            ucChampPanel_Resize(paneltb, new EventArgs());
            ucChampPanel_Resize(panelcb, new EventArgs());
            ucChampPanel_Resize(panelDate, new EventArgs());
            ucChampPanel_Resize(panelNoLORROZA, new EventArgs());
            ucChampPanel_Resize(panelMaskTextBox, new EventArgs());

            // The designer cannot attach MouseWheel, so the handler is hooked up in code.
            comboBox1.MouseWheel += new MouseEventHandler(comboBox1_MouseWheel);

        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code
        /// <summary>
        /// Every editor is wired to the same shared handlers. AutoValidate is
        /// EnablePreventFocusChange, so a cancelled Validating keeps focus inside the editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucChamp));
            this.paneltb = new System.Windows.Forms.Panel();
            this.textBox1 = new System.Windows.Forms.TextBox();
            this.panelcb = new System.Windows.Forms.Panel();
            this.comboBox1 = new System.Windows.Forms.ComboBox();
            this.panelDate = new System.Windows.Forms.Panel();
            this.maskedTextBox1 = new System.Windows.Forms.MaskedTextBox();
            this.panelNoLORROZA = new System.Windows.Forms.Panel();
            this.maskedTextBox2 = new System.Windows.Forms.MaskedTextBox();
            this.panelMaskTextBox = new System.Windows.Forms.Panel();
            this.maskedTextBox = new System.Windows.Forms.MaskedTextBox();
            this.panel1 = new System.Windows.Forms.Panel();
            this.label1 = new System.Windows.Forms.Label();
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.panelWarning = new System.Windows.Forms.Panel();
            this.label2 = new System.Windows.Forms.Label();
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.paneltb.SuspendLayout();
            this.panelcb.SuspendLayout();
            this.panelDate.SuspendLayout();
            this.panelNoLORROZA.SuspendLayout();
            this.panelMaskTextBox.SuspendLayout();
            this.panel1.SuspendLayout();
            this.panelWarning.SuspendLayout();
            this.SuspendLayout();
            // 
            // paneltb
            // 
            this.paneltb.Controls.Add(this.textBox1);
            this.paneltb.Dock = System.Windows.Forms.DockStyle.Top;
            this.paneltb.Location = new System.Drawing.Point(0, 0);
            this.paneltb.Name = "paneltb";
            this.paneltb.Size = new System.Drawing.Size(126, 27);
            this.paneltb.TabIndex = 0;
            this.paneltb.Paint += new System.Windows.Forms.PaintEventHandler(this.ucChamp_Paint);
            this.paneltb.Resize += new System.EventHandler(this.ucChampPanel_Resize);
            this.paneltb.SizeChanged += new System.EventHandler(this.ucChampPanel_SizeChanged);
            // 
            // textBox1
            // 
            this.textBox1.AcceptsReturn = true;
            this.textBox1.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.textBox1.BackColor = System.Drawing.SystemColors.Window;
            this.textBox1.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.textBox1.Font = new System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.textBox1.Location = new System.Drawing.Point(5, 3);
            this.textBox1.Name = "textBox1";
            this.textBox1.Size = new System.Drawing.Size(116, 16);
            this.textBox1.TabIndex = 0;
            this.textBox1.TextChanged += new System.EventHandler(this.ucChamp_TextChanged);
            this.textBox1.PreviewKeyDown += new System.Windows.Forms.PreviewKeyDownEventHandler(this.ucChamp_PreviewKeyDown);
            this.textBox1.KeyDown += new System.Windows.Forms.KeyEventHandler(this.ucChamp_KeyDown);
            this.textBox1.Leave += new System.EventHandler(this.ucChamp_Leave);
            this.textBox1.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.ucChamp_KeyPress);
            this.textBox1.Enter += new System.EventHandler(this.ucChamp_Enter);
            this.textBox1.Validating += new System.ComponentModel.CancelEventHandler(this.ucChamp_Validating);
            // 
            // panelcb
            // 
            this.panelcb.BackColor = System.Drawing.Color.Transparent;
            this.panelcb.Controls.Add(this.comboBox1);
            this.panelcb.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelcb.Location = new System.Drawing.Point(0, 27);
            this.panelcb.Name = "panelcb";
            this.panelcb.Size = new System.Drawing.Size(126, 32);
            this.panelcb.TabIndex = 1;
            this.panelcb.Paint += new System.Windows.Forms.PaintEventHandler(this.ucChamp_Paint);
            this.panelcb.Resize += new System.EventHandler(this.ucChampPanel_Resize);
            this.panelcb.SizeChanged += new System.EventHandler(this.ucChampPanel_SizeChanged);
            // 
            // comboBox1
            // 
            this.comboBox1.BackColor = System.Drawing.Color.White;
            this.comboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.comboBox1.Font = new System.Drawing.Font("Verdana", 9.75F);
            this.comboBox1.ForeColor = System.Drawing.SystemColors.WindowText;
            this.comboBox1.FormattingEnabled = true;
            this.comboBox1.Location = new System.Drawing.Point(5, 3);
            this.comboBox1.Name = "comboBox1";
            this.comboBox1.Size = new System.Drawing.Size(114, 24);
            this.comboBox1.TabIndex = 0;
            this.comboBox1.Validating += new System.ComponentModel.CancelEventHandler(this.ucChamp_Validating);
            this.comboBox1.SelectedIndexChanged += new System.EventHandler(this.ucChamp_TextChanged);
            this.comboBox1.Leave += new System.EventHandler(this.ucChamp_Leave);
            this.comboBox1.Enter += new System.EventHandler(this.ucChamp_Enter);
            this.comboBox1.PreviewKeyDown += new System.Windows.Forms.PreviewKeyDownEventHandler(this.ucChamp_PreviewKeyDown);
            this.comboBox1.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.ucChamp_KeyPress);
            this.comboBox1.KeyDown += new System.Windows.Forms.KeyEventHandler(this.ucChamp_KeyDown);
            this.comboBox1.TextChanged += new System.EventHandler(this.ucChamp_TextChanged);
            // 
            // panelDate
            // 
            this.panelDate.Controls.Add(this.maskedTextBox1);
            this.panelDate.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelDate.Location = new System.Drawing.Point(0, 59);
            this.panelDate.Name = "panelDate";
            this.panelDate.Size = new System.Drawing.Size(126, 27);
            this.panelDate.TabIndex = 2;
            this.panelDate.Paint += new System.Windows.Forms.PaintEventHandler(this.ucChamp_Paint);
            this.panelDate.Resize += new System.EventHandler(this.ucChampPanel_Resize);
            this.panelDate.SizeChanged += new System.EventHandler(this.ucChampPanel_SizeChanged);
            // 
            // maskedTextBox1
            // 
            this.maskedTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.maskedTextBox1.Culture = new System.Globalization.CultureInfo("fr-FR");
            this.maskedTextBox1.Location = new System.Drawing.Point(12, 4);
            this.maskedTextBox1.Mask = "00/00/0000";
            this.maskedTextBox1.Name = "maskedTextBox1";
            this.maskedTextBox1.Size = new System.Drawing.Size(106, 13);
            this.maskedTextBox1.TabIndex = 1;
            this.maskedTextBox1.ValidatingType = typeof(System.DateTime);
            this.maskedTextBox1.KeyDown += new System.Windows.Forms.KeyEventHandler(this.ucChamp_KeyDown);
            this.maskedTextBox1.Validating += new System.ComponentModel.CancelEventHandler(this.ucChamp_Validating);
            this.maskedTextBox1.Leave += new System.EventHandler(this.ucChamp_Leave);
            this.maskedTextBox1.Enter += new System.EventHandler(this.ucChamp_Enter);
            this.maskedTextBox1.PreviewKeyDown += new System.Windows.Forms.PreviewKeyDownEventHandler(this.ucChamp_PreviewKeyDown);
            this.maskedTextBox1.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.ucChamp_KeyPress);
            this.maskedTextBox1.TextChanged += new System.EventHandler(this.ucChamp_TextChanged);
            // 
            // panelNoLORROZA
            // 
            this.panelNoLORROZA.Controls.Add(this.maskedTextBox2);
            this.panelNoLORROZA.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelNoLORROZA.Location = new System.Drawing.Point(0, 86);
            this.panelNoLORROZA.Name = "panelNoLORROZA";
            this.panelNoLORROZA.Size = new System.Drawing.Size(126, 27);
            this.panelNoLORROZA.TabIndex = 3;
            this.panelNoLORROZA.Paint += new System.Windows.Forms.PaintEventHandler(this.ucChamp_Paint);
            this.panelNoLORROZA.Resize += new System.EventHandler(this.ucChampPanel_Resize);
            this.panelNoLORROZA.SizeChanged += new System.EventHandler(this.ucChampPanel_SizeChanged);
            // 
            // maskedTextBox2
            // 
            this.maskedTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.maskedTextBox2.Culture = new System.Globalization.CultureInfo("fr-FR");
            this.maskedTextBox2.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.maskedTextBox2.Location = new System.Drawing.Point(12, 4);
            this.maskedTextBox2.Mask = "0    0    0    0    0    0";
            this.maskedTextBox2.Name = "maskedTextBox2";
            this.maskedTextBox2.Size = new System.Drawing.Size(106, 15);
            this.maskedTextBox2.TabIndex = 1;
            this.maskedTextBox2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals;
            this.maskedTextBox2.KeyDown += new System.Windows.Forms.KeyEventHandler(this.ucChamp_KeyDown);
            this.maskedTextBox2.Validating += new System.ComponentModel.CancelEventHandler(this.ucChamp_Validating);
            this.maskedTextBox2.Leave += new System.EventHandler(this.ucChamp_Leave);
            this.maskedTextBox2.Enter += new System.EventHandler(this.ucChamp_Enter);
            this.maskedTextBox2.PreviewKeyDown += new System.Windows.Forms.PreviewKeyDownEventHandler(this.ucChamp_PreviewKeyDown);
            this.maskedTextBox2.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.ucChamp_KeyPress);
            this.maskedTextBox2.TextChanged += new System.EventHandler(this.ucChamp_TextChanged);
            // 
            // panelMaskTextBox
            // 
            this.panelMaskTextBox.Controls.Add(this.maskedTextBox);
            this.panelMaskTextBox.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelMaskTextBox.Location = new System.Drawing.Point(0, 113);
            this.panelMaskTextBox.Name = "panelMaskTextBox";
            this.panelMaskTextBox.Size = new System.Drawing.Size(126, 27);
            this.panelMaskTextBox.TabIndex = 4;
            this.panelMaskTextBox.Paint += new System.Windows.Forms.PaintEventHandler(this.ucChamp_Paint);
            this.panelMaskTextBox.Resize += new System.EventHandler(this.ucChampPanel_Resize);
            this.panelMaskTextBox.SizeChanged += new System.EventHandler(this.ucChampPanel_SizeChanged);
            // 
            // maskedTextBox
            // 
            this.maskedTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.maskedTextBox.Culture = new System.Globalization.CultureInfo("fr-FR");
            this.maskedTextBox.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.maskedTextBox.Location = new System.Drawing.Point(12, 4);
            this.maskedTextBox.Name = "maskedTextBox";
            this.maskedTextBox.Size = new System.Drawing.Size(106, 15);
            this.maskedTextBox.TabIndex = 1;
            this.maskedTextBox.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals;
            this.maskedTextBox.KeyDown += new System.Windows.Forms.KeyEventHandler(this.ucChamp_KeyDown);
            this.maskedTextBox.Validating += new System.ComponentModel.CancelEventHandler(this.ucChamp_Validating);
            this.maskedTextBox.Leave += new System.EventHandler(this.ucChamp_Leave);
            this.maskedTextBox.Enter += new System.EventHandler(this.ucChamp_Enter);
            this.maskedTextBox.PreviewKeyDown += new System.Windows.Forms.PreviewKeyDownEventHandler(this.ucChamp_PreviewKeyDown);
            this.maskedTextBox.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.ucChamp_KeyPress);
            this.maskedTextBox.TextChanged += new System.EventHandler(this.ucChamp_TextChanged);
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.label1);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Top;
            this.panel1.Location = new System.Drawing.Point(0, 140);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(126, 27);
            this.panel1.TabIndex = 5;
            // 
            // label1
            // 
            this.label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft;
            this.label1.Location = new System.Drawing.Point(0, 0);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(126, 27);
            this.label1.TabIndex = 0;
            this.label1.Text = "d1_notaire_QuotPartBeneficePerte";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // toolTip1
            // 
            this.toolTip1.IsBalloon = true;
            this.toolTip1.ShowAlways = true;
            this.toolTip1.Popup += new System.Windows.Forms.PopupEventHandler(this.toolTip1_Popup);
            // 
            // panelWarning
            // 
            this.panelWarning.BackColor = System.Drawing.Color.White;
            this.panelWarning.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
            this.panelWarning.Controls.Add(this.label2);
            this.panelWarning.Location = new System.Drawing.Point(46, 216);
            this.panelWarning.Name = "panelWarning";
            this.panelWarning.Size = new System.Drawing.Size(20, 20);
            this.panelWarning.TabIndex = 17;
            this.panelWarning.Visible = false;
            // 
            // label2
            // 
            this.label2.ImageIndex = 0;
            this.label2.ImageList = this.imageList1;
            this.label2.Location = new System.Drawing.Point(0, 0);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(20, 20);
            this.label2.TabIndex = 0;
            this.label2.MouseLeave += new System.EventHandler(this.label2_MouseLeave);
            this.label2.MouseHover += new System.EventHandler(this.label2_MouseHover);
            // 
            // imageList1
            // 
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.Fuchsia;
            this.imageList1.Images.SetKeyName(0, "Information.bmp");
            this.imageList1.Images.SetKeyName(1, "Help.bmp");
            // 
            // ucChamp
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.BackColor = System.Drawing.Color.Fuchsia;
            this.Controls.Add(this.panelWarning);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.panelMaskTextBox);
            this.Controls.Add(this.panelNoLORROZA);
            this.Controls.Add(this.panelDate);
            this.Controls.Add(this.panelcb);
            this.Controls.Add(this.paneltb);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "ucChamp";
            this.Size = new System.Drawing.Size(126, 300);
            this.Load += new System.EventHandler(this.ucChamp_Load);
            this.VisibleChanged += new System.EventHandler(this.ucChamp_VisibleChanged);
            this.BackColorChanged += new System.EventHandler(this.ucChamp_BackColorChanged);
            this.Enter += new System.EventHandler(this.ucChamp_Focus);
            this.paneltb.ResumeLayout(false);
            this.paneltb.PerformLayout();
            this.panelcb.ResumeLayout(false);
            this.panelDate.ResumeLayout(false);
            this.panelDate.PerformLayout();
            this.panelNoLORROZA.ResumeLayout(false);
            this.panelNoLORROZA.PerformLayout();
            this.panelMaskTextBox.ResumeLayout(false);
            this.panelMaskTextBox.PerformLayout();
            this.panel1.ResumeLayout(false);
            this.panelWarning.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        #endregion

        /// <summary>
        /// WinForms passes HandledMouseEventArgs for wheel events. Marking the event handled stops
        /// the list from moving its selection, so scrolling the form over a list never changes its
        /// value.
        /// </summary>
        private void comboBox1_MouseWheel(object sender, MouseEventArgs e)
        {
            ((HandledMouseEventArgs)e).Handled = true;
        }

        /// <summary>
        /// Stores the help label that ucChamp_VisibleChanged shows alongside this field.
        /// </summary>
        public void SetLblHelp(Label lbl)
        {
            _lblHelp = lbl;
        }

        /// <summary>
        /// Overlays the field code on the active panel, or removes the overlay. Showing stashes the
        /// previous Size, Location and Enabled in the Tag slots of label1, textBox1 and
        /// maskedTextBox1, enables the control and widens it to fit the code. Hiding restores from
        /// those tags only if label1.Tag has been set. Showing twice overwrites the stash with the
        /// already widened size.
        /// </summary>
        public void doShowHideLabel(bool bVisible)
        {
            // A field without a code is left untouched; the label is neither shown nor hidden.
            if (codeChamp == null || codeChamp.Trim() == "") return;
            switch (typeChamp)
            {
                case typeChampEnum.Texte:
                case typeChampEnum.TexteMultiligne:
                    label1.Parent = textBox1.Parent;
                    break;
                case typeChampEnum.Date:
                    label1.Parent = maskedTextBox1.Parent;
                    break;
                case typeChampEnum.noLORROZA:
                    label1.Parent = maskedTextBox2.Parent;
                    break;
                case typeChampEnum.Montant:
                case typeChampEnum.Masked:
                case typeChampEnum.Nombre:
                    label1.Parent = maskedTextBox.Parent;
                    break;
                case typeChampEnum.Liste:
                    label1.Parent = comboBox1.Parent;
                    break;
                default:
                    break;
            }
            label1.Text = codeChamp;
            // Total codes carry an expression after the first equals sign; only the part before it
            // is shown, so "TOT_A=B+C" displays as "TOT_A".
            if (label1.Text.StartsWith("TOT_") && label1.Text.Contains("="))
                label1.Text = label1.Text.Substring(0, label1.Text.IndexOf("="));

            int dx = 0;
            if (bVisible)
            {
                label1.Tag = this.Size;
                textBox1.Tag = this.Location;
                maskedTextBox1.Tag = this.Enabled;
                this.Enabled = true;
                if (codeChampXML != "" && codeChampXML != null) toolTip1.SetToolTip(label1, "CodeChamp : " + codeChamp + "\r\nXML : " + codeChampXML );
                else toolTip1.SetToolTip(label1, "CodeChamp : " + codeChamp + "\r\nXML : non-défini");

                // Example: with a width of 126 and a code that measures 200 pixels, w2 is 205; if
                // that exceeds label1's width, the control becomes 210 wide.
                int w = Width;
                int w2 = TextRenderer.MeasureText(label1.Text, label1.Font).Width + 5;
                if (w2 > label1.Width)
                {
                    this.Width = w2 + 5;
                }
                this.label1.Size = this.Size;

                this.label1.Font = new Font(label1.Font.Name, 7, System.Drawing.FontStyle.Regular);

                // Moves the control left by the growth so the text edge stays put. Growing from
                // 126 to 210 shifts a right-aligned field 84 pixels left and a centred one 42
                // pixels left.
                if (textAlignment == HorizontalAlignment.Right)
                {
                    dx = this.Width - w;
                    this.Left -= dx;
                }
                if (textAlignment == HorizontalAlignment.Center)
                {
                    dx = (this.Width - w) / 2;
                    this.Left -= dx;
                }



                label1.Location = new Point(0, 0);
                label1.ForeColor = System.Drawing.Color.Black;
                label1.BorderStyle = BorderStyle.FixedSingle;
                label1.BringToFront();
            }
            else
            {
                if (label1.Tag != null)
                {
                    this.Enabled = (bool)maskedTextBox1.Tag;
                    this.Size = (Size)label1.Tag;
                    this.Location = (Point)textBox1.Tag;
                }
            }

            label1.Visible = bVisible;

            this.Refresh();
        }

        public event valueChangeEventHandler valueChangedEvent;
        /// <summary>
        /// Always passes this control to subscribers; the ucChamp parameter is ignored. The focus
        /// and validate raisers below behave the same way.
        /// </summary>
        protected virtual void fireValueChangedEvent(ucChamp ucChamp)
        {
            if (valueChangedEvent != null)
            {
                valueChangedEvent(this);
            }
        }

        public event focusChangeEventHandler focusChangeEvent;
        protected virtual void fireFocusChangeEvent(ucChamp ucChamp, bool bFocus)
        {
            if (focusChangeEvent != null)
            {
                focusChangeEvent(this, bFocus);
            }
        }

        public event valueValidateEventHandler valueValidateEvent;
        protected virtual void fireValueValidateEvent(ucChamp ucChamp, string RG_Validation, ref bool bCancel)
        {
            if (valueValidateEvent != null)
            {
                valueValidateEvent(this, RG_Validation, ref bCancel);
            }
        }

        /// <summary>
        /// Writes through getOrSetValue, so type-specific formatting applies: amounts are
        /// formatted, zeros may be blanked and list values are matched to items.
        /// </summary>
        public void setValue(string sValue)
        {
            getOrSetValue(0, sValue);
        }

        /// <summary>
        /// Reads trimmed text. For Montant and Nombre the read also reformats the editor's
        /// displayed text.
        /// </summary>
        public string getValue()
        {
            return getOrSetValue(1, "");
        }

        /// <summary>
        /// indic 0 writes sValue into the active editor, and any other value reads from it; both
        /// paths return sValue, possibly reformatted.
        /// </summary>
        private string getOrSetValue(int indic, string sValue)
        {
            return getOrSetValue(indic, sValue, false);
        }

        /// <summary>
        /// With bNoFormat true, a read returns the editor's raw text. Otherwise it trims, and for
        /// Montant and Nombre it reformats the editor in place. The return value is the written or
        /// read string.
        /// </summary>
        private string getOrSetValue(int indic, string sValue, bool bNoFormat)
        {
            switch (typeChamp)
            {
                case typeChampEnum.noLORROZA:
                    if (indic == 0) { maskedTextBox2.Text = sValue; }
                    else
                    {
                        if (bNoFormat) sValue = maskedTextBox2.Text;
                        else sValue = maskedTextBox2.Text.Trim();
                        // Spaces are removed from the six-digit code before it is returned, in
                        // both raw and trimmed reads.
                        sValue = sValue.Replace(" ", "");
                    }
                    break;
                case typeChampEnum.Date:
                    if (indic == 0) { maskedTextBox1.Text = sValue; }
                    else
                    {
                        if (bNoFormat) sValue = maskedTextBox1.Text;
                        else sValue = maskedTextBox1.Text.Trim();
                    }
                    break;
                case typeChampEnum.Texte:
                case typeChampEnum.TexteMultiligne:
                    if (indic == 0)
                    {
                        textBox1.Text = sValue;
                        // When codeChampXML is "codecsn", the text is replaced by the number from
                        // global.StringToDecimal, padded to six digits; a value of 42 is shown as
                        // "000042".
                        if (codeChampXML == "codecsn")
                            textBox1.Text = global.StringToDecimal(sValue).ToString("000000");
                    }
                    else
                    {
                        if (bNoFormat) sValue = textBox1.Text;
                        else sValue = textBox1.Text.Trim();
                    }
                    break;
                case typeChampEnum.Montant:
                case typeChampEnum.Nombre:
                    if (indic == 0)
                    {
                        // Only Montant values are passed through global.FormatMontant on write; an
                        // empty string is left as is.
                        if (typeChamp == typeChampEnum.Montant)
                        {
                            if (sValue != "")
                                sValue = global.FormatMontant(sValue);

                        }
                        // A zero value is blanked only when blancSiZero is set. Otherwise zero
                        // stays visible, and validatingError depends on that to tell zero apart
                        // from missing.
                        if ((typeChamp == typeChampEnum.Montant || typeChamp == typeChampEnum.Nombre) && global.StringToDecimal(sValue) == 0 && prop_BlancSiZero) sValue = "";
                        maskedTextBox.Text = sValue;
                    }
                    else
                    {
                        if (bNoFormat) sValue = maskedTextBox.Text;
                        else
                        {
                            // A formatted read has a side effect: the displayed text is rewritten
                            // with the formatted value and may be blanked if it is zero, so
                            // getValue also normalises what the user sees.
                            sValue = maskedTextBox.Text;
                            if (sValue != "")
                            {
                                if (typeChamp == typeChampEnum.Montant)
                                    maskedTextBox.Text = global.FormatMontant(maskedTextBox.Text.Trim());
                                else
                                    maskedTextBox.Text = global.FormatNombre(maskedTextBox.Text.Trim());
                                if ((typeChamp == typeChampEnum.Montant || typeChamp == typeChampEnum.Nombre) && global.StringToDecimal(maskedTextBox.Text) == 0 && prop_BlancSiZero) maskedTextBox.Text = "";
                                sValue = maskedTextBox.Text;
                            }
                        }
                    }
                    break;
                case typeChampEnum.Masked:
                    if (indic == 0) maskedTextBox.Text = sValue;
                    else
                    {
                        if(bNoFormat) sValue = maskedTextBox.Text;
                        else
                        {
                            sValue = maskedTextBox.Text.Trim();
                        }
                    }
                    break;
                case typeChampEnum.Liste:
                    if (indic == 0)
                    {
                        // Matching ignores case. The loop does not stop at the first hit, so if
                        // two items match, the last one is selected.
                        for (int i = 0; i < comboBox1.Items.Count; i++)
                        {
                            if (comboBox1.Items[i].ToString().ToLower() == sValue.ToLower())
                            {
                                if (comboBox1.SelectedIndex != i) comboBox1.SelectedIndex = i;
                            }
                        }
                        // Falls back to the first item only when nothing is selected; a value with
                        // no match leaves an existing selection unchanged.
                        if (comboBox1.SelectedIndex == -1 && comboBox1.Items.Count > 0) comboBox1.SelectedIndex = 0;
                    }
                    else sValue = comboBox1.Text;
                    break;
                default: break;
            }

            return sValue;
        }

        /// <summary>
        /// Paints the active editor yellow when hilited and enabled, and otherwise restores the
        /// control's BackColor. bHilited is set before ucWarning.ToolTipUpdate so the tooltip sees
        /// the new state.
        /// </summary>
        public void warningHilite(bool bHilite)
        {
            Color coul = this.BackColor;
            if (bHilite && Enabled)
            {
                coul = Color.Yellow;
            }

            Control c = getUcControl();
            if (c != null) c.BackColor = coul;

            bHilited = bHilite;
            if (this.ucWarning != null) this.ucWarning.ToolTipUpdate();
            isHilited = bHilite;
        }

        public bool includeToGetFormData
        {
            get { return prop_includeToGetData; }
            set { prop_includeToGetData = value; }
        }
        public bool hidden
        {
            get { return prop_hidden; }
            set { prop_hidden = value; }
        }
        public bool border
        {
            get { return prop_border; }
            set { prop_border = value; }
        }
        /// <summary>
        /// Locking disables each editor but not the user control itself, so Enabled checks
        /// elsewhere (highlighting, required validation) still see the field as enabled.
        /// </summary>
        public bool Locked
        {
            get { return prop_Locked; }
            set
            {
                prop_Locked = value;
                textBox1.Enabled = !prop_Locked;
                maskedTextBox1.Enabled = !prop_Locked;
                maskedTextBox2.Enabled = !prop_Locked;
                maskedTextBox.Enabled = !prop_Locked;
                comboBox1.Enabled = !prop_Locked;
                if (this.ucWarning != null) this.ucWarning.Visible = !prop_Locked;
            }
        }
        public System.Drawing.Color borderColor
        {
            get { return prop_borderColor; }
            set { prop_borderColor = value; }
        }

        public bool blancSiZero
        {
            get { return prop_BlancSiZero; }
            set { prop_BlancSiZero = value; }
        }

        public attributLORROZAEnum attributLORROZA
        {
            get { return prop_attributLORROZA; }
            set { prop_attributLORROZA = value; }
        }
        /// <summary>
        /// Assigning BackColor raises ucChamp_BackColorChanged, which copies the colour to all five
        /// editors.
        /// </summary>
        public couleurDeFondEnum couleurDeFond
        {
            get { return prop_couleurDeFond; }
            set
            {
                prop_couleurDeFond = value;
                switch (prop_couleurDeFond)
                {
                    case couleurDeFondEnum.blanc:
                        BackColor = Color.White;
                        break;
                    case couleurDeFondEnum.clair:
                        BackColor = Color.FromArgb(234, 239, 248);
                        break;
                    case couleurDeFondEnum.foncé:
                        BackColor = Color.FromArgb(224, 231, 245);
                        break;
                    case couleurDeFondEnum.foncé2:
                        BackColor = Color.FromArgb(210, 229, 246);
                        break;
                    case couleurDeFondEnum.rouge:
                        BackColor = Color.Red;
                        break;
                }

            }
        }

        /// <summary>
        /// Applies to the four text editors; the list has no text alignment and is left unchanged.
        /// </summary>
        public HorizontalAlignment textAlignment
        {
            get { return prop_textAlignment; }
            set
            {
                prop_textAlignment = value;
                textBox1.TextAlign = prop_textAlignment;
                maskedTextBox1.TextAlign = prop_textAlignment;
                maskedTextBox2.TextAlign = prop_textAlignment;
                maskedTextBox.TextAlign = prop_textAlignment;
            }
        }

        public string libLORROZA
        {
            get { return prop_libLORROZA; }
            set { prop_libLORROZA = value; }
        }

        /// <summary>
        /// Only positive values reach the editors. Setting zero or less clears the TextChanged
        /// limit but leaves each editor's previous MaxLength in place.
        /// </summary>
        public int maxLength
        {
            get { return prop_maxLength; }
            set
            {
                prop_maxLength = value;
                if (prop_maxLength > 0)
                {
                    textBox1.MaxLength = prop_maxLength;
                    maskedTextBox1.MaxLength = prop_maxLength;
                    maskedTextBox2.MaxLength = prop_maxLength;
                    maskedTextBox.MaxLength = prop_maxLength;
                    comboBox1.MaxLength = prop_maxLength;
                }
            }
        }
        public casseEnum casse
        {
            get { return prop_casse; }
            set
            {
                prop_casse = value;
            }
        }

        public bool alwaysDropped
        {
            get { return prop_alwaysDropped; }
            set
            {
                prop_alwaysDropped = value;
            }
        }

        public bool inputLimitedToWidth
        {
            get { return prop_inputLimitedToWidth; }
            set
            {
                prop_inputLimitedToWidth = value;
            }
        }
        /// <summary>
        /// Never returns null: an unset code reads as an empty string.
        /// </summary>
        public string codeChamp
        {
            get
            {
                if (prop_codeChamp == null) return "";
                else return prop_codeChamp;
            }
            set { prop_codeChamp = value; }
        }

        public string codeChampXML
        {
            get
            {
                if (prop_codeChampXML == null) return "";
                else return prop_codeChampXML;
            }
            set { prop_codeChampXML = value; }
        }

        public string[] helpText
        {
            get { return prop_HelpText; }
            set { prop_HelpText = value; }
        }

        public string RG_Validation
        {
            get { return prop_rg; }
            set { prop_rg = value; }
        }

        public System.Windows.Forms.Label label
        {
            get { return prop_label; }
            set { prop_label = value; }
        }

        public ucWarning ucWarning
        {
            get { return prop_ucWarning; }
            set { prop_ucWarning = value; }
        }

        /// <summary>
        /// Applies the mask to the six-digit code editor straight away. The general masked box
        /// copies prop_mask only when typeChamp is set to Masked, so assign mask first. Setting
        /// typeChamp to noLORROZA later replaces this mask.
        /// </summary>
        public string mask
        {
            get { return prop_mask; }
            set
            {
                prop_mask = value;
                maskedTextBox2.Mask = prop_mask;
            }
        }
        /// <summary>
        /// Clears and refills the list in array order; a null array leaves it empty. The first item
        /// is selected whenever the list is filled.
        /// </summary>
        public string[] listItems
        {
            get { return prop_Liste; }
            set
            {
                prop_Liste = value;
                comboBox1.Items.Clear();
                if (prop_Liste != null)
                {
                    for (int i = 0; i < prop_Liste.GetLength(0); i++)
                    {
                        comboBox1.Items.Add(prop_Liste[i]);
                    }
                    if (comboBox1.SelectedIndex == -1 && comboBox1.Items.Count > 0) comboBox1.SelectedIndex = 0;
                }
            }
        }
        public bool required
        {
            get { return prop_required; }
            set { prop_required = value; }
        }
        /// <summary>
        /// Each branch shows exactly one panel and hides the rest. Any value not handled
        /// explicitly, including Texte, becomes a single-line text field.
        /// </summary>
        public typeChampEnum typeChamp
        {
            get { return prop_typeChamp; }
            set
            {
                switch (value)
                {
                    case typeChampEnum.noLORROZA:
                        prop_typeChamp = value;

                        paneltb.Visible = false;
                        panelDate.Visible = false;
                        panelcb.Visible = false;
                        panelNoLORROZA.Visible = true;
                        panelMaskTextBox.Visible = false;
                        // The noLORROZA type forces its own six-digit mask, replacing any mask set
                        // earlier through the mask property.
                        maskedTextBox2.Mask = "0 0 0 0 0 0";
                        maskedTextBox2.PromptChar = '_';
                        maskedTextBox2.AsciiOnly = false;
                        break;
                    case typeChampEnum.Liste:
                        prop_typeChamp = value;
                        paneltb.Visible = false;
                        panelDate.Visible = false;
                        panelcb.Visible = true;
                        panelNoLORROZA.Visible = false;
                        panelMaskTextBox.Visible = false;
                        break;
                    case typeChampEnum.Date:
                        prop_typeChamp = value;
                        paneltb.Visible = false;
                        panelcb.Visible = false;
                        panelDate.Visible = true;
                        panelNoLORROZA.Visible = false;
                        panelMaskTextBox.Visible = false;
                        break;
                    case typeChampEnum.Montant:
                    case typeChampEnum.Nombre:
                        // An empty mask turns the masked box into free text; KeyPress then
                        // restricts the characters allowed for amounts and numbers.
                        maskedTextBox.Mask = "";
                        maskedTextBox.PromptChar = '_';
                        prop_typeChamp = value;
                        panelcb.Visible = false;
                        panelDate.Visible = false;
                        paneltb.Visible = false;
                        panelNoLORROZA.Visible = false;
                        panelMaskTextBox.Visible = true;
                        break;
                    case typeChampEnum.Masked:
                        maskedTextBox.Mask = prop_mask;
                        maskedTextBox.PromptChar = '_';
                        // Mono's Mask setter resets the text format the designer set.
                        maskedTextBox.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals;
                        prop_typeChamp = typeChampEnum.Masked;
                        panelcb.Visible = false;
                        panelDate.Visible = false;
                        paneltb.Visible = false;
                        panelNoLORROZA.Visible = false;
                        panelMaskTextBox.Visible = true;
                        break;
                    case typeChampEnum.TexteMultiligne:
                        prop_typeChamp = typeChampEnum.TexteMultiligne;
                        textBox1.Multiline = true;
                        panelMaskTextBox.Visible = false;
                        panelcb.Visible = false;
                        panelDate.Visible = false;
                        paneltb.Visible = true;
                        panelNoLORROZA.Visible = false;
                        break;
                    default:
                        prop_typeChamp = typeChampEnum.Texte;
                        textBox1.Multiline = false;
                        panelMaskTextBox.Visible = false;
                        panelcb.Visible = false;
                        panelDate.Visible = false;
                        paneltb.Visible = true;
                        panelNoLORROZA.Visible = false;
                        break;
                }

            }
        }

        /// <summary>
        /// Returns the displayed text of the active editor. A Date is re-parsed and re-emitted as
        /// dd/MM/yyyy, and any parse failure yields an empty string.
        /// </summary>
        public override string ToString()
        {
            string sValue = "";
            switch (typeChamp)
            {
                case typeChampEnum.Date:
                    try
                    {
                        sValue = Convert.ToDateTime(maskedTextBox1.Text).ToString("dd/MM/yyyy");
                    }
                    catch
                    {
                        sValue = "";
                    }
                    break;
                case typeChampEnum.Liste:
                    sValue = comboBox1.Text;
                    break;
                case typeChampEnum.noLORROZA:
                    sValue = maskedTextBox2.Text;
                    break;
                case typeChampEnum.Montant:
                case typeChampEnum.Nombre:
                    sValue = maskedTextBox.Text;
                    break;
                case typeChampEnum.Masked:
                    sValue = maskedTextBox.Text;
                    break;
                default:
                    sValue = textBox1.Text;
                    break;
            }
            return sValue;
        }


        /// <summary>
        /// Keeps every editor, visible or not, in the same colour as the control so switching types
        /// needs no recolouring.
        /// </summary>
        private void ucChamp_BackColorChanged(object sender, System.EventArgs e)
        {
            textBox1.BackColor = BackColor;
            comboBox1.BackColor = BackColor;
            maskedTextBox1.BackColor = BackColor;
            maskedTextBox2.BackColor = BackColor;
            maskedTextBox.BackColor = BackColor;
        }

        /// <summary>
        /// The control must sit three levels below a ScrollableControl, or the cast fails. A
        /// single-pixel border marks focus unless a permanent border is set, and masked boxes
        /// select their whole content so typing replaces it.
        /// </summary>
        private void ucChamp_Enter(object sender, System.EventArgs e)
        {
            oriAutoScrollPosition = ((ScrollableControl)this.Parent.Parent.Parent).AutoScrollPosition;
            if (!prop_border)
            {
                this.BorderStyle = BorderStyle.FixedSingle;
            }

            if (sender is MaskedTextBox) ((MaskedTextBox)sender).SelectAll();

            // Clearing the flag means the property checks run only if the field is later left with
            // Enter or Tab.
            bTabKey = false;
            fireFocusChangeEvent(this, true);
        }


        private void ucChamp_Leave(object sender, System.EventArgs e)
        {
            this.BorderStyle = BorderStyle.None;
            // Lists report their value on leave as well as on each text change.
            if (typeChamp == typeChampEnum.Liste) fireValueChangedEvent(this);
            fireFocusChangeEvent(this, false);

            // global.bRefresh is a one-shot request: it is cleared before the form refreshes, so
            // only one field acts on it.
            if (global.bRefresh)
            {
                global.bRefresh = false;
                FindForm().Refresh();
            }

        }

        /// <summary>
        /// Centres the panel's editor. Example: in a 126-by-27 panel, a 16-pixel-high text box gets
        /// Top 5, Width 121 and Left 2. The list is pinned at (1,1), and a multi-line box fills the
        /// control's height minus 8. When a label is set, the editor moves right by the label width
        /// plus 7 and shrinks by the label width plus 10. A non-null sender must be a Panel.
        /// </summary>
        private void ucChampPanel_Resize(object sender, System.EventArgs e)
        {
            if (sender != null && ((Panel)sender).Controls.Count > 0)
            {
                Control textBox = ((Panel)sender).Controls[0];
                int dy = ((Panel)sender).Height - textBox.Height;
                textBox.Top = dy / 2;
                int Width = ((Panel)sender).Width;
                textBox.Width = Width - 5;
                int dx = Width - textBox.Width;
                textBox.Left = dx / 2;
                if (textBox is System.Windows.Forms.ComboBox)
                {
                    textBox.Top = 1;
                    textBox.Left = 1;
                    textBox.Width = this.Width - 3;
                }
                if (prop_typeChamp == typeChampEnum.TexteMultiligne)
                {
                    textBox.Top = 4;
                    textBox.Left = 2;
                    textBox.Height = this.Height - 8;
                }
                // redimensionne pour le label
                if (label != null)
                {
                    textBox.Dock = DockStyle.None;
                    textBox.Width = textBox.Width - label.Width - 10;
                    textBox.Left = textBox.Left + label.Width + 7;
                }
            }
        }

        private void ucChampPanel_SizeChanged(object sender, System.EventArgs e)
        {
            ucChampPanel_Resize(sender, e);
        }

        /// <summary>
        /// Editors take the control's font at load, so a font set on the control before it loads
        /// applies to all of them.
        /// </summary>
        private void ucChamp_Load(object sender, System.EventArgs e)
        {
            textBox1.Font = Font;
            comboBox1.Font = Font;
            maskedTextBox1.Font = Font;
            maskedTextBox2.Font = Font;
            maskedTextBox.Font = Font;
            label1.Font = new Font("Verdana", 7, System.Drawing.FontStyle.Regular);
            label1.ForeColor = System.Drawing.Color.Gray;
        }

        /// <summary>
        /// Runs for every editor and for SetFocusNext's manual call. A date counts as blank once
        /// its slashes and spaces are removed, and a blank date passes; any other text must parse
        /// with Convert.ToDateTime or the event is cancelled with an error message.
        /// </summary>
        private void ucChamp_Validating(object sender, System.ComponentModel.CancelEventArgs e)
        {
            if (!bValidatingEnabled) return;

            if (sender == maskedTextBox1)
            {
                try
                {
                    string s = maskedTextBox1.Text.Replace("/", "").Trim();
                    if (s != "")
                    {
                        DateTime dt = Convert.ToDateTime(maskedTextBox1.Text);
                    }
                }
                catch
                {
                    e.Cancel = true;
                }
                if (e.Cancel) global.ErreurSaisie("Date invalide !", this);
            }

            // Checks run in order: property rules, then subscriber vetoes; the value-changed event
            // fires only when both pass.
            if (!e.Cancel)
            {
                bool bCancel = !validateOnProperties();
                if (!bCancel) fireValueValidateEvent(this, prop_rg, ref bCancel);
                e.Cancel = bCancel;
                if (!bCancel) fireValueChangedEvent(this);
            }

        }
        public void RaiseEventValueChanged()
        {
            fireValueChangedEvent(this);
        }

        /// <summary>
        /// Returns an empty string when the raw value passes, and otherwise the message to show.
        /// sTypeErr is set to "FICEN" only for a code absent from global.lstNoLORROZA.
        /// </summary>
        public string validatingError(ref string sTypeErr)
        {
            string sError = "";
            string sValue = "";
            sValue = getOrSetValue(1, sValue, true);

            // Fields whose code matches d1[...].codeLORROZA must equal the first six characters of an
            // entry in global.lstNoLORROZA. An empty list skips the check, and each entry needs at
            // least six characters for Substring to work.
            if (codeChamp.StartsWith("d1[") && codeChamp.EndsWith("].codeLORROZA") && sValue != "")
            {
                List<string> lstCodeLORROZA = new List<string>();
                for (int i = 0; i < global.lstNoLORROZA.Count; i++)
                {
                    lstCodeLORROZA.Add(global.lstNoLORROZA[i].ToString().Trim().Substring(0, 6));
                }
                if (!lstCodeLORROZA.Contains(sValue) && lstCodeLORROZA.Count > 0)
                {
                    sTypeErr = "FICEN";
                    string s = "";
                    for (int i = 0; i < global.lstNoLORROZA.Count; i++)
                    {
                        if (s != "") s += ", ";
                        s += global.lstNoLORROZA[i].Substring(0, 6).Trim();
                    }
                    return "!le numéro " + sValue + " ne fait pas partie des codes LORROZA des notaires référencés dans le FICEN pour l'office !" + "\r\nLe(s) code(s) LORROZA référencé(s) dans le FICEN est (sont) : " + s +".";
                }
            }

            // The && binds tighter than ||, so this reads (required, or a list whose text starts
            // with "<") and Enabled. A list placeholder starting with "<" is therefore treated as
            // empty even on optional fields.
            if ((required || typeChamp == typeChampEnum.Liste && sValue.StartsWith("<")) && Enabled)
            {
                bTabKey = false;
                // Removes the mask literals so an untouched date mask reads as empty and triggers
                // the required message.
                if(typeChamp == typeChampEnum.Date) sValue = sValue.Replace("/","").Replace(" ","");
                if (sValue == "" || (typeChamp == typeChampEnum.Liste && sValue.StartsWith("<")))
                {
                    sError = "Ce champ est obligatoire !";

                    if ((typeChamp == typeChampEnum.Montant || typeChamp == typeChampEnum.Nombre) && !blancSiZero) 
                        sError += "\r\n(saisir le chiffre zéro pour une valeur nulle).";
                    return sError;
                }

                // Re-reads with formatting, which for Montant and Nombre also rewrites the
                // displayed value.
                sValue = getOrSetValue(1, sValue);
                // Counts the 9 and 0 positions of the mask. With a mask of "00-00" the count is 4;
                // because the box excludes literals, "12-34" reads as "1234" and passes, while
                // "12-3" fails.
                if (typeChamp == typeChampEnum.Masked)
                {
                    int v9 = 0;
                    for (int i = 0; i < mask.Length; i++)
                    {
                        if (mask.Substring(i, 1) == "9" || mask.Substring(i, 1) == "0") v9++;
                    }
                    if (v9 > 0)
                    {
                        if (sValue.Length != v9)
                        {
                            sError = "Ce champ doit contenir " + v9.ToString() + " chiffres !";
                            return sError;
                        }
                    }
                }
            }
            return "";
        }

        /// <summary>
        /// Runs only after Enter or Tab. Non-code fields show the error from validatingError and
        /// return false, which cancels Validating.
        /// </summary>
        private bool validateOnProperties()
        {
            string sError = "";
            if (bTabKey)
            {
                string str = "";
                sError = validatingError(ref str);

                if (typeChamp == typeChampEnum.noLORROZA)
                {
                    string sNoLORROZA = "";
                    sNoLORROZA = getOrSetValue(1, sNoLORROZA, true);
                    // The raw code must equal itself rewritten as a six-digit number: "012345"
                    // passes, while "12345" or a code with prompt characters does not, and the
                    // message is shown.
                    if (sNoLORROZA != global.StringToLong(sNoLORROZA).ToString("000000"))
                    {
                        sError = "Le code interne au LORROZA doit contenir 6 chiffres !";
                        sError += "\r\n\r\nAu besoin, prenez contact avec votre Chambre départementale ou avec le LORROZA.";
                        global.ErreurSaisie(sError, this);
                        return true;
                    }
                }
                else
                {
                    // The field coded siege_loc also needs at least three characters in textBox1.
                    if (sError == "" && prop_codeChamp == "siege_loc" && textBox1.Text.Length < 3)
                    {
                        sError = "Ce champ doit contenir au moins 3 caractères !";
                    }

                    if (sError != "")
                    {
                        global.ErreurSaisie(sError, this);
                        return false;
                    }
                }


            }
            return true;
        }

        /// <summary>
        /// Draws the label prefix with " :" at the clip rectangle, one pixel inward when there is
        /// no focus border. A rectangle in borderColor is drawn only for bordered fields that are
        /// not required, shrunk by one pixel so its right and bottom edges fall inside the control.
        /// </summary>
        private void ucChamp_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
        {
            if (bInPaint) return;
            bInPaint = true;

            if (label != null)
            {
                Rectangle R = e.ClipRectangle;
                if (BorderStyle == BorderStyle.None) { R.Y += 1; R.X += 1; }
                e.Graphics.DrawString(label.Text + " :", label.Font, Brushes.Black, R);
            }

            if (prop_border || prop_required)
            {
                if (prop_required)
                {
                }
                else
                {
                    Rectangle rec = new Rectangle(0, 0, this.Width, this.Height);
                    rec.Width = rec.Width - 1;
                    rec.Height = rec.Height - 1;
                    using (Pen pen = new Pen(prop_borderColor))
                    {
                        e.Graphics.DrawRectangle(pen, rec);
                    }
                    textBox1.Refresh();
                }
            }

            if (bRestoreAutoScrollPosition)
            {
                bRestoreAutoScrollPosition = false;
                ((ScrollableControl)this.Parent.Parent.Parent).AutoScrollPosition = oriAutoScrollPosition;
            }
            // Keeps a focused list open while alwaysDropped is set.
            if (prop_typeChamp == typeChampEnum.Liste && comboBox1.Focused && alwaysDropped) comboBox1.DroppedDown = true;
            bInPaint = false;
        }

        /// <summary>
        /// Key codes 9 and 13 are Tab and Enter. Multi-line fields leave the flag untouched so
        /// Enter can insert a line break.
        /// </summary>
        private void ucChamp_PreviewKeyDown(object sender, System.Windows.Forms.PreviewKeyDownEventArgs e)
        {
            if (!(prop_typeChamp == typeChampEnum.TexteMultiligne))
            {
                bTabKey = (e.KeyValue == 9) || (e.KeyValue == 13);
            }

        }

        /// <summary>
        /// Walks the tree depth-first and returns every visible ucChamp. It does not descend into a
        /// ucChamp, and a hidden container is skipped along with all its children.
        /// </summary>
        private List<Control> GetAllControls(Control aCtl)
        {
            List<Control> ctrlList = new List<Control>();

            for (int i = 0; i < aCtl.Controls.Count; i++)
            {
                if (aCtl.Controls[i].Visible)
                {
                    if (aCtl.Controls[i].Controls.Count > 0 && !(aCtl.Controls[i] is ucChamp))
                    {

                        List<Control> ac = GetAllControls(aCtl.Controls[i]);
                        for (int j = 0; j < ac.Count; j++) ctrlList.Add(ac[j]);

                    }
                    else
                    {
                        if (aCtl.Controls[i] is ucChamp)
                        {
                            ctrlList.Add(aCtl.Controls[i]);
                        }
                    }
                }
            }

            return ctrlList;
        }


        /// <summary>
        /// Steps the TabIndex by one in the chosen direction, for at most 100 steps, and returns
        /// the first enabled ucChamp in list order that has that index; it returns null when none
        /// is found.
        /// </summary>
        private Control FindNextControl(Control whichControl, Boolean bPrevious)
        {
            List<Control> ctrlList = GetAllControls(this.FindForm());
            Control next = null;
            int nextIndex = whichControl.TabIndex;
            int bonus = 1;
            if (bPrevious) bonus = -1;
            int test = 0;
            while (next == null && test < 100)
            {
                nextIndex += bonus;
                test++;
                for (int bTestCtlInContainer = 1; bTestCtlInContainer <= 2; bTestCtlInContainer++) //Pour tester l'accès du contrôle aussi au containeur (ex:D1_96 pour 2°notaire) 
                {
                    for (int i = 0; (i < ctrlList.Count && next == null); i++)
                    {
                        if (ctrlList[i].TabIndex == nextIndex && ctrlList[i].Enabled)
                        {
                            next = ctrlList[i];
                            break;
                        }
                    }
                    if (bTestCtlInContainer == 1 && next != null)
                        if (next.Parent != whichControl.Parent) next = null;
                }
            }
            return next;
        }



        /// <summary>
        /// Validates the current field first, with validation enabled. If that passes, validation
        /// is switched off during the focus move so the resulting Validating events return early,
        /// then switched back on. A failed check keeps focus on this field.
        /// </summary>
        private void SetFocusNext(Control whichControl, Boolean bPrevious)
        {
            bValidatingEnabled = true;
            System.ComponentModel.CancelEventArgs e = new System.ComponentModel.CancelEventArgs();
            ucChamp_Validating(whichControl, e);
            if (!e.Cancel)
            {
                bValidatingEnabled = false;
                // Moves forward unless Shift is held, visiting tab stops only, including nested
                // controls and wrapping around the form.
                FindForm().SelectNextControl(whichControl, !bPrevious, true, true, true);

                Control nextControl = FindForm().ActiveControl;
                bValidatingEnabled = true;
                bValidatingEnabled = false;

                if (nextControl != null)
                {
                    nextControl.Select();
                    nextControl.Focus();
                }
                else this.Focus();

                bValidatingEnabled = true;
            }
            else this.Focus();

        }

        /// <summary>
        /// Order matters: case folding happens before the Enter and Tab test, and navigation
        /// returns before the numeric filters run.
        /// </summary>
        private void ucChamp_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
        {
            switch (casse)
            {
                case casseEnum.majuscule: e.KeyChar = char.Parse(e.KeyChar.ToString().ToUpper()); break;
                case casseEnum.minuscule: e.KeyChar = char.Parse(e.KeyChar.ToString().ToLower()); break;
            }

            Control c;
            if (e.KeyChar == (char)13 || e.KeyChar == (char)9)
            {
                if (!(prop_typeChamp == typeChampEnum.TexteMultiligne))
                {
                    // Swallows the key so single-line editors do not beep or insert it, then marks
                    // the exit as a keyboard exit for validateOnProperties.
                    e.Handled = true;
                    bTabKey = true;
                    if (prop_typeChamp == typeChampEnum.noLORROZA)
                    {
                        c = null;
                        try
                        {
                            // For code fields, the grandparent is expected to be a ucD1 whose
                            // listBox1 is hidden before moving on; any cast failure is ignored.
                            c = ((ucD1)this.Parent.Parent).listBox1;
                            c.Visible = false;
                        }
                        catch { }
                    }


                    SetFocusNext(this, (ModifierKeys & Keys.Shift) == Keys.Shift);
                    return;
                }
            }

            // Either decimal separator is typed as a comma, so "12.5" is entered as "12,5".
            if (typeChamp == typeChampEnum.Montant && (e.KeyChar == ',' || e.KeyChar == '.'))
            {
                e.KeyChar = ',';
            }

            // Montant accepts digits, space, comma, period and minus, and Nombre accepts digits
            // and space; backspace (8) always passes, and everything else is dropped.
            if (typeChamp == typeChampEnum.Montant && "0123456789 ,.-".IndexOf(e.KeyChar) == -1 && e.KeyChar != (char)8) e.Handled = true;
            if (typeChamp == typeChampEnum.Nombre && "0123456789 ".IndexOf(e.KeyChar) == -1 && e.KeyChar != (char)8) e.Handled = true;
        }


        private void ucChamp_TextChanged(object sender, System.EventArgs e)
        {
            if (bInTextChangedEvent) return;
            if (prop_typeChamp == typeChampEnum.Liste && comboBox1.Focused && alwaysDropped) comboBox1.DroppedDown = true;
            // Fields with neither limit skip all further work, except lists, which still reach the
            // value-changed event at the end.
            if (!inputLimitedToWidth && maxLength == 0 && typeChamp != typeChampEnum.Liste) return;

            bInTextChangedEvent = true;


            string val = "";
            // The raw text is checked twice: as typed (val2) and, for amounts and numbers, as it
            // would be formatted (val). Either one being too wide triggers a rollback.
            val = getOrSetValue(1, val, true);
            if (sender != null && val.Trim() != "")
            {
                string val2 = val;
                if (typeChamp == typeChampEnum.Montant) val = global.FormatMontant(maskedTextBox.Text.Trim());
                if (typeChamp == typeChampEnum.Nombre) val = global.FormatNombre(maskedTextBox.Text.Trim());

                if (inputLimitedToWidth)
                {
                    // The allowed width is the editor's width plus
                    // global.convertToDisplaySize(this, 7).
                    if (TextRenderer.MeasureText(val, this.Font).Width > ((Control)sender).Width + global.convertToDisplaySize(this, 7)

                        || TextRenderer.MeasureText(val2, this.Font).Width > ((Control)sender).Width + global.convertToDisplaySize(this, 7)
                        )
                    {
                        // Writes the last accepted value back through getOrSetValue, which
                        // reformats amounts, and restores the caret and selection saved with it.
                        getOrSetValue(0, sLastValue);
                        if (sender is System.Windows.Forms.MaskedTextBox)
                        {
                            ((System.Windows.Forms.MaskedTextBox)sender).SelectionStart = iLastSelectionStart;
                            ((System.Windows.Forms.MaskedTextBox)sender).SelectionLength = iLastSelectionLength;
                        }
                        if (sender is System.Windows.Forms.TextBox)
                        {
                            ((System.Windows.Forms.TextBox)sender).SelectionStart = iLastSelectionStart;
                            ((System.Windows.Forms.TextBox)sender).SelectionLength = iLastSelectionLength;
                        }
                        System.Media.SystemSounds.Beep.Play();
                    }
                }

                // Example: with maxLength 5, typing a sixth digit into "12345" makes val six
                // characters long, so the box reverts to "12345" and beeps.
                if (maxLength > 0 && val.Length > maxLength)
                {
                    getOrSetValue(0, sLastValue);
                    if (sender is System.Windows.Forms.MaskedTextBox)
                    {
                        ((System.Windows.Forms.MaskedTextBox)sender).SelectionStart = iLastSelectionStart;
                        ((System.Windows.Forms.MaskedTextBox)sender).SelectionLength = iLastSelectionLength;
                    }
                    if (sender is System.Windows.Forms.TextBox)
                    {
                        ((System.Windows.Forms.TextBox)sender).SelectionStart = iLastSelectionStart;
                        ((System.Windows.Forms.TextBox)sender).SelectionLength = iLastSelectionLength;
                    }
                    System.Media.SystemSounds.Beep.Play();
                }

                // The snapshot is taken after any rollback, so it always holds accepted text. A
                // blank value skips this block, so clearing the field leaves the previous snapshot
                // in place.
                sLastValue = getOrSetValue(1, sLastValue, true);
                if (sender is System.Windows.Forms.TextBox)
                {
                    iLastSelectionStart = ((System.Windows.Forms.TextBox)sender).SelectionStart;
                    iLastSelectionLength = ((System.Windows.Forms.TextBox)sender).SelectionLength;
                }
                if (sender is System.Windows.Forms.MaskedTextBox)
                {
                    iLastSelectionStart = ((System.Windows.Forms.MaskedTextBox)sender).SelectionStart;
                    iLastSelectionLength = ((System.Windows.Forms.MaskedTextBox)sender).SelectionLength;
                }
            }

            bInTextChangedEvent = false;
            // Lists report every selection or text change to subscribers.
            if (typeChamp == typeChampEnum.Liste) fireValueChangedEvent(this);
        }

        /// <summary>
        /// Maps the current type to its editor. The default branch returns textBox1, so the result
        /// is never null.
        /// </summary>
        private Control getUcControl()
        {
            Control c = null;
            switch (typeChamp)
            {
                case typeChampEnum.Date:
                    c = maskedTextBox1;
                    break;
                case typeChampEnum.Liste:
                    c = comboBox1;
                    break;
                case typeChampEnum.noLORROZA:
                    c = maskedTextBox2;
                    break;
                case typeChampEnum.Montant:
                case typeChampEnum.Nombre:
                    c = maskedTextBox;
                    break;
                case typeChampEnum.Masked:
                    c = maskedTextBox;
                    break;
                default:
                    c = textBox1;
                    break;
            }
            return c;
        }

        /// <summary>
        /// Entering the user control hands focus to the active editor, so tabbing into the field
        /// lands the caret in it.
        /// </summary>
        private void ucChamp_Focus(object sender, System.EventArgs e)
        {
            Control c = getUcControl();
            if (c != null)
            {
                c.Focus();
            }
        }

        /// <summary>
        /// Panels may be resized while the control is hidden, so each editor is laid out again when
        /// the control becomes visible; the help label is shown with it.
        /// </summary>
        private void ucChamp_VisibleChanged(object sender, System.EventArgs e)
        {
            if (((Control)sender).Visible)
            {

                if (this._lblHelp != null) _lblHelp.Visible = this.Visible;

                ucChampPanel_Resize(paneltb, new EventArgs());
                ucChampPanel_Resize(panelcb, new EventArgs());
                ucChampPanel_Resize(panelDate, new EventArgs());
                ucChampPanel_Resize(panelNoLORROZA, new EventArgs());
                ucChampPanel_Resize(panelMaskTextBox, new EventArgs());
            }
        }

        private void label2_MouseHover(object sender, System.EventArgs e)
        {
        }

        private void label2_MouseLeave(object sender, System.EventArgs e)
        {
        }

        /// <summary>
        /// Only label1, the field-code overlay, may show a balloon tooltip; popups for any other
        /// control are cancelled.
        /// </summary>
        private void toolTip1_Popup(object sender, PopupEventArgs e)
        {
            if (e.AssociatedControl.Name != "label1") e.Cancel = true;
        }

        private void ucChamp_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
        }

    }
}
