/*
 * The status lines of one notary in a D1 block of page two: each line holds a status chosen from
 * the list, and the start and end dates of the period it covers. nStatut lines are shown; the
 * others stay hidden and empty. The fields carry two names: the checks read
 * d1[i].statuts[j].statut / .datedeb / .datefin (codeChamp), the export reads
 * d1[i].lesstatuts[j].Value / .datedebutperiode / .datefin (codeChampXML). The d1 prefix is
 * renumbered by ucPageDeuxItemsContainer like every field of the block. Every line exists from
 * the start, so the page and the form wire and register its fields once.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace TALDERA
{
    public class ucStatut : UserControl
    {
        /// <summary>
        /// Values of one status line, read as text from its fields.
        /// </summary>
        public class cStatut
        {
            public string sStatus = "";
            public string sDateDeb = "";
            public string sDateFin = "";
        }

        private const int iMaxStatut = 10;
        private const int iLineHeight = 29;
        private System.ComponentModel.IContainer components = null;
        private int _nStatut = 1;

        public List<ucChamp> lstCombo = new List<ucChamp>();
        public List<ucChamp> lstDateDeb = new List<ucChamp>();
        public List<ucChamp> lstDateFin = new List<ucChamp>();

        public delegate void statutChangedEventHandler();
        public event statutChangedEventHandler statutChangedEvent;
        public delegate void statutCountChangedEventHandler(int nStatut);
        public event statutCountChangedEventHandler statutCountChangedEvent;

        public ucStatut()
        {
            InitializeComponent();
            for (int i = 0; i < iMaxStatut; i++) AddLine(i);
            ShowLines();
        }

        protected virtual void fireStatutChangedEvent()
        {
            if (statutChangedEvent != null) statutChangedEvent();
        }

        protected virtual void fireStatutCountChangedEvent(int nStatut)
        {
            if (statutCountChangedEvent != null) statutCountChangedEvent(nStatut);
        }

        /// <summary>
        /// Number of lines shown, from 1 to 10. Lines that are hidden again are emptied, so no
        /// value of theirs stays in the form's data.
        /// </summary>
        public int nStatut
        {
            get { return _nStatut; }
            set
            {
                int n = Math.Max(1, Math.Min(iMaxStatut, value));
                if (n == _nStatut) return;
                for (int i = n; i < _nStatut; i++)
                {
                    foreach (ucChamp uc in new ucChamp[] { lstCombo[i], lstDateDeb[i], lstDateFin[i] })
                    {
                        uc.setValue("");
                        uc.RaiseEventValueChanged();
                    }
                }
                _nStatut = n;
                ShowLines();
                fireStatutCountChangedEvent(_nStatut);
            }
        }

        public cStatut firstStatus
        {
            get { return GetStatus(0); }
        }

        public cStatut lastStatus
        {
            get { return GetStatus(_nStatut - 1); }
        }

        /// <summary>
        /// Start date field of the first line.
        /// </summary>
        public ucChamp ucDateDeb
        {
            get { return lstDateDeb[0]; }
        }

        public void SetFocusLastLine()
        {
            lstCombo[_nStatut - 1].Focus();
        }

        private cStatut GetStatus(int i)
        {
            cStatut st = new cStatut();
            st.sStatus = lstCombo[i].getValue();
            st.sDateDeb = lstDateDeb[i].getValue();
            st.sDateFin = lstDateFin[i].getValue();
            return st;
        }

        private void ShowLines()
        {
            for (int i = 0; i < iMaxStatut; i++)
            {
                bool b = i < _nStatut;
                lstCombo[i].Visible = b; lstCombo[i].hidden = !b;
                lstDateDeb[i].Visible = b; lstDateDeb[i].hidden = !b;
                lstDateFin[i].Visible = b; lstDateFin[i].hidden = !b;
            }
            this.Height = _nStatut * iLineHeight;
        }

        private void AddLine(int i)
        {
            string sNum = "[" + (i + 1).ToString() + "].";
            int iTop = i * iLineHeight;

            ucChamp ucCombo = NewChamp("d1.statuts" + sNum + "statut", "d1.lesstatuts" + sNum + "Value", ucChamp.typeChampEnum.Liste, new Point(0, iTop), new Size(249, 27));
            ucCombo.listItems = new string[] {
        "",
        "Notaire individuel",
        "Notaire associé en SCP",
        "Notaire associé salarié",
        "PDG, DG ou Gérant de SEL",
        "Notaire salarié non associé"};
            ucCombo.libLORROZA = "Statut";
            ucChamp ucDeb = NewChamp("d1.statuts" + sNum + "datedeb", "d1.lesstatuts" + sNum + "datedebutperiode", ucChamp.typeChampEnum.Date, new Point(255, iTop), new Size(120, 27));
            ucDeb.libLORROZA = "Date de début";
            ucChamp ucFin = NewChamp("d1.statuts" + sNum + "datefin", "d1.lesstatuts" + sNum + "datefin", ucChamp.typeChampEnum.Date, new Point(385, iTop), new Size(120, 27));
            ucFin.libLORROZA = "Date de fin";

            lstCombo.Add(ucCombo);
            lstDateDeb.Add(ucDeb);
            lstDateFin.Add(ucFin);
            this.Controls.Add(ucCombo);
            this.Controls.Add(ucDeb);
            this.Controls.Add(ucFin);
        }

        private ucChamp NewChamp(string sCode, string sCodeXML, ucChamp.typeChampEnum type, Point location, Size size)
        {
            ucChamp uc = new ucChamp();
            uc.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            uc.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            uc.couleurDeFond = ucChamp.couleurDeFondEnum.clair;
            uc.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            uc.codeChamp = sCode;
            uc.codeChampXML = sCodeXML;
            uc.Location = location;
            uc.Margin = new System.Windows.Forms.Padding(0);
            uc.Size = size;
            uc.TabIndex = this.Controls.Count;
            uc.textAlignment = HorizontalAlignment.Left;
            uc.typeChamp = type;
            uc.valueChangedEvent += new ucChamp.valueChangeEventHandler(ucChampLine_valueChangedEvent);
            return uc;
        }

        private void ucChampLine_valueChangedEvent(ucChamp ucChamp)
        {
            fireStatutChangedEvent();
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
            this.SuspendLayout();
            // 
            // ucStatut
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Name = "ucStatut";
            this.Size = new System.Drawing.Size(509, 29);
            this.ResumeLayout(false);
        }
    }
}
