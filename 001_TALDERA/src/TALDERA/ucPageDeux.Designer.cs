using System;
using System.Windows.Forms;
using System.Drawing;

namespace TALDERA
{
    public class ucPageDeux : ucPage
    {
        public delegate void notaireCountChangedEventHandler(Int32 nD1, Int32 nD2);
        public event notaireCountChangedEventHandler notaireCountChangedEvent;
        protected virtual void fireNotaireCountChangedEvent(Int32 nD1, Int32 nD2)
        {
            if (notaireCountChangedEvent != null)
            {
                notaireCountChangedEvent(nD1, nD2);
            }
        }

        public delegate void pageCountChangedEventHandler(Int32 pageCount);
        public event pageCountChangedEventHandler pageCountChangedEvent;
        protected virtual void firePageCountChangedEvent(Int32 pageCount)
        {
            if (pageCountChangedEvent != null)
            {
                pageCountChangedEvent(pageCount);
            }
        }

        public delegate void statutCountChangedEventHandler(ucD1 ucD1, Int32 nStatut);
        public event statutCountChangedEventHandler statutCountChangedEvent;
        protected virtual void fireStatutCountChangedEvent(ucD1 ucD1, Int32 nStatut)
        {
            if (statutCountChangedEvent != null)
            {
                statutCountChangedEvent(ucD1, nStatut);
            }
        }

        public ucPageDeux()
        {
            InitializeComponent();

            ucPageDeuxItemsContainer1.pageCountChangedEvent += new ucPageDeuxItemsContainer.pageCountChangedEventHandler(ucPageDeuxItemsContainer1_pageCountChangedEvent);
            ucPageDeuxItemsContainer1.notaireCountChangedEvent += new ucPageDeuxItemsContainer.notaireCountChangedEventHandler(ucPageDeuxItemsContainer1_notaireCountChangedEvent);
            ucPageDeuxItemsContainer1.statutCountChangedEvent += new ucPageDeuxItemsContainer.statutCountChangedEventHandler(ucPageDeuxItemsContainer1_statutCountChangedEvent);
            ucPageDeuxItemsContainer1.valueChangedEvent += new ucPageDeuxItemsContainer.valueChangeEventHandler(ucPageDeuxItemsContainer1_valueChangedEvent);
            ucPageDeuxItemsContainer1.valueValidateEvent += new ucPageDeuxItemsContainer.valueValidateEventHandler(ucPageDeuxItemsContainer1_valueValidateEvent);
            ucPageDeuxItemsContainer1.focusChangeEvent += new ucPageDeuxItemsContainer.focusChangeEventHandler(ucPageDeuxItemsContainer1_focusChangeEvent);

            ucPageDeuxItemsContainer1.D2Count = 0;
            fireNotaireCountChangedEvent(ucPageDeuxItemsContainer1.D1Count, ucPageDeuxItemsContainer1.D2Count);
            for (Int32 i = 0; i < ucPageDeuxItemsContainer1.D1Count; i++)
                fireStatutCountChangedEvent(ucPageDeuxItemsContainer1.ucD1List[i], ucPageDeuxItemsContainer1.ucD1List[i].ucStatut1.nStatut);
        }
        private void ucPageDeuxItemsContainer1_focusChangeEvent(ucChamp ucChamp, bool bFocus)
        {
            this.fireFocusChangeEvent(ucChamp, bFocus);
        }

        private void ucPageDeuxItemsContainer1_valueValidateEvent(ucChamp ucChamp, string RG_Validation, ref bool bCancel)
        {
            this.fireValueValidateEvent(ucChamp, RG_Validation, ref bCancel);
        }

        private void ucPageDeuxItemsContainer1_valueChangedEvent(ucChamp ucChamp)
        {
            this.fireValueChangedEvent(ucChamp);
        }

        private void ucPageDeuxItemsContainer1_statutCountChangedEvent(ucD1 ucD1, Int32 nStatut)
        {
            this.fireStatutCountChangedEvent(ucD1, nStatut);
        }

        private void ucPageDeuxItemsContainer1_notaireCountChangedEvent(Int32 nD1, Int32 nD2)
        {
            this.fireNotaireCountChangedEvent(nD1, nD2);
        }

        private void ucPageDeuxItemsContainer1_pageCountChangedEvent(Int32 pageCount)
        {
            this.firePageCountChangedEvent(pageCount);
        }

        private void ucPageDeuxItemsContainer1_Load(object sender, EventArgs e)
        {
        }

        #region Code généré par le Concepteur de composants

        /// <summary> 
        /// Variable nécessaire au concepteur.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary> 
        /// Nettoyage des ressources utilisées.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary> 
        /// Méthode requise pour la prise en charge du concepteur - ne modifiez pas 
        /// le contenu de cette méthode avec l'éditeur de code.
        /// </summary>
        private void InitializeComponent()
        {
            this.ucPageDeuxItemsContainer1 = new TALDERA.ucPageDeuxItemsContainer();
            this.SuspendLayout();
            // 
            // ucPageDeuxItemsContainer1
            // 
            this.ucPageDeuxItemsContainer1.AutoScroll = true;
            this.ucPageDeuxItemsContainer1.BackColor = System.Drawing.Color.Gray;
            this.ucPageDeuxItemsContainer1.D1Count = 1;
            this.ucPageDeuxItemsContainer1.D2Count = 1;
            this.ucPageDeuxItemsContainer1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucPageDeuxItemsContainer1.Location = new System.Drawing.Point(0, 0);
            this.ucPageDeuxItemsContainer1.Margin = new System.Windows.Forms.Padding(5);
            this.ucPageDeuxItemsContainer1.Name = "ucPageDeuxItemsContainer1";
            this.ucPageDeuxItemsContainer1.PageCount = 1;
            this.ucPageDeuxItemsContainer1.Size = new System.Drawing.Size(1224, 678);
            this.ucPageDeuxItemsContainer1.TabIndex = 2;
            this.ucPageDeuxItemsContainer1.Load += new System.EventHandler(this.ucPageDeuxItemsContainer1_Load);
            // 
            // ucPageDeux
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(8F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.ucPageDeuxItemsContainer1);
            this.Margin = new System.Windows.Forms.Padding(5);
            this.Name = "ucPageDeux";
            this.Size = new System.Drawing.Size(1224, 678);
            this.ResumeLayout(false);

        }

        #endregion

        public ucPageDeuxItemsContainer ucPageDeuxItemsContainer1;


    }
}
