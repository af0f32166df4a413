/*
 * A Windows Forms control for one repeatable D2 block. It stacks three parts: a title strip, a
 * panel of ucChamp fields and an ucAddRemove bar. SetUp positions them, and the bItemVisible
 * setter switches between the real fields and a single placeholder text. Clicks on the bar are
 * passed on through actionClickEvent with this block as the sender. InitSuivantRegime and
 * EnableFields enable some amount fields or force them to a formatted zero, and they raise
 * value-changed after each forced value. SetRef marks continuation blocks and rewords the add
 * link.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace TALDERA
{
    public partial class ucD2 : ucPage
    {

        #region DESIGN
        /// <summary>
        /// Nettoyage des ressources utilisées.
        /// </summary>
        /// <param name="disposing">true si les ressources managées doivent être supprimées ; sinon, false.</param>
        protected override void Dispose( bool disposing )
            {
            if( disposing && ( components != null ) )
                {
                components.Dispose();
                }
            base.Dispose( disposing );
            }

        #region Code généré par le Concepteur de composants

        /// <summary>
        /// Méthode requise pour la prise en charge du concepteur - ne modifiez pas
        /// le contenu de cette méthode avec l'éditeur de code.
        /// </summary>
        private void InitializeComponent()
        {

            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucD2));
            this.panelTitreD2 = new System.Windows.Forms.Panel();
            this.ucChampSuite = new TALDERA.ucChamp();
            this.panelItemD2 = new System.Windows.Forms.Panel();
            this.ucChampHideItem = new TALDERA.ucChamp();
            this.ucChamp7 = new TALDERA.ucChamp();
            this.ucChamp8 = new TALDERA.ucChamp();
            this.ucChamp10 = new TALDERA.ucChamp();
            this.ucChamp9 = new TALDERA.ucChamp();
            this.ucChamp13 = new TALDERA.ucChamp();
            this.ucChamp14 = new TALDERA.ucChamp();
            this.ucChamp17 = new TALDERA.ucChamp();
            this.ucChamp6 = new TALDERA.ucChamp();
            this.ucChamp5 = new TALDERA.ucChamp();
            this.ucChamp4 = new TALDERA.ucChamp();
            this.ucChamp12 = new TALDERA.ucChamp();
            this.ucChamp11 = new TALDERA.ucChamp();
            this.ucChamp1 = new TALDERA.ucChamp();
            this.ucChamp3 = new TALDERA.ucChamp();
            this.ucChamp2 = new TALDERA.ucChamp();
            this.ucAddRemove1 = new TALDERA.ucAddRemove();
            this.panelTitreD2.SuspendLayout();
            this.panelItemD2.SuspendLayout();
            this.SuspendLayout();
            // 
            // panelTitreD2
            // 
            this.panelTitreD2.BackColor = System.Drawing.Color.White;
            this.panelTitreD2.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panelTitreD2.BackgroundImage")));
            this.panelTitreD2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.panelTitreD2.Controls.Add(this.ucChampSuite);
            this.panelTitreD2.Location = new System.Drawing.Point(0, 0);
            this.panelTitreD2.Name = "panelTitreD2";
            this.panelTitreD2.Size = new System.Drawing.Size(966, 58);
            this.panelTitreD2.TabIndex = 0;
            // 
            // ucChampSuite
            // 
            this.ucChampSuite.alwaysDropped = false;
            this.ucChampSuite.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChampSuite.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChampSuite.BackColor = System.Drawing.Color.White;
            this.ucChampSuite.blancSiZero = false;
            this.ucChampSuite.border = false;
            this.ucChampSuite.borderColor = System.Drawing.Color.Black;
            this.ucChampSuite.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChampSuite.codeChamp = "";
            this.ucChampSuite.codeChampXML = "";
            this.ucChampSuite.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChampSuite.Enabled = false;
            this.ucChampSuite.Font = new System.Drawing.Font("Verdana", 6.75F, System.Drawing.FontStyle.Bold);
            this.ucChampSuite.ForeColor = System.Drawing.Color.Black;
            this.ucChampSuite.helpText = null;
            this.ucChampSuite.hidden = false;
            this.ucChampSuite.includeToGetFormData = true;
            this.ucChampSuite.inputLimitedToWidth = false;
            this.ucChampSuite.label = null;
            this.ucChampSuite.libLORROZA = "";
            this.ucChampSuite.listItems = null;
            this.ucChampSuite.Location = new System.Drawing.Point(563, 32);
            this.ucChampSuite.Margin = new System.Windows.Forms.Padding(0);
            this.ucChampSuite.mask = null;
            this.ucChampSuite.maxLength = 0;
            this.ucChampSuite.Name = "ucChampSuite";
            this.ucChampSuite.required = false;
            this.ucChampSuite.RG_Validation = null;
            this.ucChampSuite.Size = new System.Drawing.Size(72, 23);
            this.ucChampSuite.TabIndex = 22;
            this.ucChampSuite.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChampSuite.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChampSuite.ucWarning = null;
            // 
            // panelItemD2
            // 
            this.panelItemD2.BackColor = System.Drawing.Color.White;
            this.panelItemD2.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panelItemD2.BackgroundImage")));
            this.panelItemD2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.panelItemD2.Controls.Add(this.ucChampHideItem);
            this.panelItemD2.Controls.Add(this.ucChamp7);
            this.panelItemD2.Controls.Add(this.ucChamp8);
            this.panelItemD2.Controls.Add(this.ucChamp10);
            this.panelItemD2.Controls.Add(this.ucChamp9);
            this.panelItemD2.Controls.Add(this.ucChamp13);
            this.panelItemD2.Controls.Add(this.ucChamp14);
            this.panelItemD2.Controls.Add(this.ucChamp17);
            this.panelItemD2.Controls.Add(this.ucChamp6);
            this.panelItemD2.Controls.Add(this.ucChamp5);
            this.panelItemD2.Controls.Add(this.ucChamp4);
            this.panelItemD2.Controls.Add(this.ucChamp12);
            this.panelItemD2.Controls.Add(this.ucChamp11);
            this.panelItemD2.Controls.Add(this.ucChamp1);
            this.panelItemD2.Controls.Add(this.ucChamp3);
            this.panelItemD2.Controls.Add(this.ucChamp2);
            this.panelItemD2.Location = new System.Drawing.Point(0, 70);
            this.panelItemD2.Name = "panelItemD2";
            this.panelItemD2.Size = new System.Drawing.Size(966, 355);
            this.panelItemD2.TabIndex = 1;
            this.panelItemD2.Paint += new System.Windows.Forms.PaintEventHandler(this.panelItemD2_Paint);
            // 
            // ucChampHideItem
            // 
            this.ucChampHideItem.alwaysDropped = false;
            this.ucChampHideItem.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChampHideItem.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChampHideItem.BackColor = System.Drawing.Color.White;
            this.ucChampHideItem.blancSiZero = false;
            this.ucChampHideItem.border = false;
            this.ucChampHideItem.borderColor = System.Drawing.Color.Black;
            this.ucChampHideItem.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChampHideItem.codeChamp = "";
            this.ucChampHideItem.codeChampXML = "";
            this.ucChampHideItem.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChampHideItem.Enabled = false;
            this.ucChampHideItem.Font = new System.Drawing.Font("Arial", 11.25F, System.Drawing.FontStyle.Bold);
            this.ucChampHideItem.ForeColor = System.Drawing.Color.Black;
            this.ucChampHideItem.helpText = null;
            this.ucChampHideItem.hidden = false;
            this.ucChampHideItem.includeToGetFormData = true;
            this.ucChampHideItem.inputLimitedToWidth = false;
            this.ucChampHideItem.label = null;
            this.ucChampHideItem.libLORROZA = "";
            this.ucChampHideItem.listItems = null;
            this.ucChampHideItem.Location = new System.Drawing.Point(47, 10);
            this.ucChampHideItem.Margin = new System.Windows.Forms.Padding(0);
            this.ucChampHideItem.mask = null;
            this.ucChampHideItem.maxLength = 0;
            this.ucChampHideItem.Name = "ucChampHideItem";
            this.ucChampHideItem.required = false;
            this.ucChampHideItem.RG_Validation = null;
            this.ucChampHideItem.Size = new System.Drawing.Size(169, 31);
            this.ucChampHideItem.TabIndex = 39;
            this.ucChampHideItem.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChampHideItem.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChampHideItem.ucWarning = null;
            // 
            // ucChamp7
            // 
            this.ucChamp7.alwaysDropped = false;
            this.ucChamp7.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp7.blancSiZero = false;
            this.ucChamp7.border = false;
            this.ucChamp7.borderColor = System.Drawing.Color.Black;
            this.ucChamp7.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp7.codeChamp = "d2.remunerationnotairesel";
            this.ucChamp7.codeChampXML = "d2.remunerationnotaireassocieensel";
            this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp7.helpText = null;
            this.ucChamp7.hidden = false;
            this.ucChamp7.includeToGetFormData = true;
            this.ucChamp7.inputLimitedToWidth = true;
            this.ucChamp7.label = null;
            this.ucChamp7.libLORROZA = "Rémunération du notaire associé en SEL";
            this.ucChamp7.listItems = null;
            this.ucChamp7.Location = new System.Drawing.Point(800, 308);
            this.ucChamp7.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp7.mask = null;
            this.ucChamp7.maxLength = 0;
            this.ucChamp7.Name = "ucChamp7";
            this.ucChamp7.required = true;
            this.ucChamp7.RG_Validation = "";
            this.ucChamp7.Size = new System.Drawing.Size(118, 25);
            this.ucChamp7.TabIndex = 37;
            this.ucChamp7.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp7.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp7.ucWarning = null;
            // 
            // ucChamp8
            // 
            this.ucChamp8.alwaysDropped = false;
            this.ucChamp8.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp8.blancSiZero = false;
            this.ucChamp8.border = false;
            this.ucChamp8.borderColor = System.Drawing.Color.Black;
            this.ucChamp8.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp8.codeChamp = "d2.beneficedistribuable";
            this.ucChamp8.codeChampXML = "d2.beneficedistribuablealassocie";
            this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp8.helpText = null;
            this.ucChamp8.hidden = false;
            this.ucChamp8.includeToGetFormData = true;
            this.ucChamp8.inputLimitedToWidth = true;
            this.ucChamp8.label = null;
            this.ucChamp8.libLORROZA = "Bénéfice distribuable à l\'associé (société soumise à l\'IS uniquement)";
            this.ucChamp8.listItems = null;
            this.ucChamp8.Location = new System.Drawing.Point(800, 267);
            this.ucChamp8.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp8.mask = null;
            this.ucChamp8.maxLength = 0;
            this.ucChamp8.Name = "ucChamp8";
            this.ucChamp8.required = true;
            this.ucChamp8.RG_Validation = "";
            this.ucChamp8.Size = new System.Drawing.Size(118, 25);
            this.ucChamp8.TabIndex = 36;
            this.ucChamp8.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp8.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp8.ucWarning = null;
            // 
            // ucChamp10
            // 
            this.ucChamp10.alwaysDropped = false;
            this.ucChamp10.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp10.blancSiZero = false;
            this.ucChamp10.border = false;
            this.ucChamp10.borderColor = System.Drawing.Color.Black;
            this.ucChamp10.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp10.codeChamp = "d2.interetsdesemprunts";
            this.ucChamp10.codeChampXML = "d2.interetsdesempruntsprofessionnelsassocie";
            this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp10.helpText = null;
            this.ucChamp10.hidden = false;
            this.ucChamp10.includeToGetFormData = true;
            this.ucChamp10.inputLimitedToWidth = true;
            this.ucChamp10.label = null;
            this.ucChamp10.libLORROZA = "Intérêts des emprunts professionnels de l\'associé (non supportés par l\'office)";
            this.ucChamp10.listItems = null;
            this.ucChamp10.Location = new System.Drawing.Point(800, 224);
            this.ucChamp10.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp10.mask = null;
            this.ucChamp10.maxLength = 0;
            this.ucChamp10.Name = "ucChamp10";
            this.ucChamp10.required = true;
            this.ucChamp10.RG_Validation = "";
            this.ucChamp10.Size = new System.Drawing.Size(118, 25);
            this.ucChamp10.TabIndex = 35;
            this.ucChamp10.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp10.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp10.ucWarning = null;
            // 
            // ucChamp9
            // 
            this.ucChamp9.alwaysDropped = false;
            this.ucChamp9.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp9.blancSiZero = false;
            this.ucChamp9.border = false;
            this.ucChamp9.borderColor = System.Drawing.Color.Black;
            this.ucChamp9.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp9.codeChamp = "d2.capitalrembourse";
            this.ucChamp9.codeChampXML = "d2.capitalremboursedanslannee";
            this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp9.helpText = null;
            this.ucChamp9.hidden = false;
            this.ucChamp9.includeToGetFormData = true;
            this.ucChamp9.inputLimitedToWidth = true;
            this.ucChamp9.label = null;
            this.ucChamp9.libLORROZA = "Capital remboursé dans l\'année";
            this.ucChamp9.listItems = null;
            this.ucChamp9.Location = new System.Drawing.Point(340, 308);
            this.ucChamp9.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp9.mask = null;
            this.ucChamp9.maxLength = 0;
            this.ucChamp9.Name = "ucChamp9";
            this.ucChamp9.required = true;
            this.ucChamp9.RG_Validation = "";
            this.ucChamp9.Size = new System.Drawing.Size(118, 25);
            this.ucChamp9.TabIndex = 34;
            this.ucChamp9.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp9.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp9.ucWarning = null;
            // 
            // ucChamp13
            // 
            this.ucChamp13.alwaysDropped = false;
            this.ucChamp13.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp13.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp13.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp13.blancSiZero = false;
            this.ucChamp13.border = false;
            this.ucChamp13.borderColor = System.Drawing.Color.Black;
            this.ucChamp13.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp13.codeChamp = "d2.cotisationssocialesnotaire";
            this.ucChamp13.codeChampXML = "d2.cotisationssocialesnotaire";
            this.ucChamp13.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp13.helpText = null;
            this.ucChamp13.hidden = false;
            this.ucChamp13.includeToGetFormData = true;
            this.ucChamp13.inputLimitedToWidth = true;
            this.ucChamp13.label = null;
            this.ucChamp13.libLORROZA = "Cotisations sociales du notaire";
            this.ucChamp13.listItems = null;
            this.ucChamp13.Location = new System.Drawing.Point(340, 267);
            this.ucChamp13.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp13.mask = null;
            this.ucChamp13.maxLength = 0;
            this.ucChamp13.Name = "ucChamp13";
            this.ucChamp13.required = true;
            this.ucChamp13.RG_Validation = "";
            this.ucChamp13.Size = new System.Drawing.Size(118, 25);
            this.ucChamp13.TabIndex = 33;
            this.ucChamp13.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp13.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp13.ucWarning = null;
            // 
            // ucChamp14
            // 
            this.ucChamp14.alwaysDropped = false;
            this.ucChamp14.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp14.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp14.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp14.blancSiZero = false;
            this.ucChamp14.border = false;
            this.ucChamp14.borderColor = System.Drawing.Color.Black;
            this.ucChamp14.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp14.codeChamp = "d2.benefperte";
            this.ucChamp14.codeChampXML = "d2.quotepartbeneficeouperte";
            this.ucChamp14.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp14.helpText = null;
            this.ucChamp14.hidden = false;
            this.ucChamp14.includeToGetFormData = true;
            this.ucChamp14.inputLimitedToWidth = true;
            this.ucChamp14.label = null;
            this.ucChamp14.libLORROZA = "Quote part bénéfice ou perte (sauf société soumise à l\'IS)";
            this.ucChamp14.listItems = null;
            this.ucChamp14.Location = new System.Drawing.Point(340, 225);
            this.ucChamp14.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp14.mask = null;
            this.ucChamp14.maxLength = 0;
            this.ucChamp14.Name = "ucChamp14";
            this.ucChamp14.required = true;
            this.ucChamp14.RG_Validation = "";
            this.ucChamp14.Size = new System.Drawing.Size(118, 25);
            this.ucChamp14.TabIndex = 32;
            this.ucChamp14.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp14.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp14.ucWarning = null;
            // 
            // ucChamp17
            // 
            this.ucChamp17.alwaysDropped = false;
            this.ucChamp17.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp17.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp17.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp17.blancSiZero = false;
            this.ucChamp17.border = false;
            this.ucChamp17.borderColor = System.Drawing.Color.Black;
            this.ucChamp17.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp17.codeChamp = "d2.nbparts";
            this.ucChamp17.codeChampXML = "d2.nombrepartsoudactionsclotureexercice";
            this.ucChamp17.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp17.helpText = new string[] {
        "Pour le cas où un notaire est porteur de part d\'un office dans lequel il n\'a j" +
            "amais exercé"};
            this.ucChamp17.hidden = false;
            this.ucChamp17.includeToGetFormData = true;
            this.ucChamp17.inputLimitedToWidth = true;
            this.ucChamp17.label = null;
            this.ucChamp17.libLORROZA = "Nb de parts ou d\'actions à la date de la clôture de l\'exercice comptable";
            this.ucChamp17.listItems = null;
            this.ucChamp17.Location = new System.Drawing.Point(746, 146);
            this.ucChamp17.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp17.mask = null;
            this.ucChamp17.maxLength = 10;
            this.ucChamp17.Name = "ucChamp17";
            this.ucChamp17.required = true;
            this.ucChamp17.RG_Validation = "";
            this.ucChamp17.Size = new System.Drawing.Size(127, 27);
            this.ucChamp17.TabIndex = 31;
            this.ucChamp17.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp17.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp17.ucWarning = null;
            // 
            // ucChamp6
            // 
            this.ucChamp6.alwaysDropped = false;
            this.ucChamp6.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp6.blancSiZero = false;
            this.ucChamp6.border = false;
            this.ucChamp6.borderColor = System.Drawing.Color.Black;
            this.ucChamp6.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp6.codeChamp = "d2.codeLORROZA";
            this.ucChamp6.codeChampXML = "d2.codenotaireinterneaucsn";
            this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp6.helpText = null;
            this.ucChamp6.hidden = false;
            this.ucChamp6.includeToGetFormData = true;
            this.ucChamp6.inputLimitedToWidth = true;
            this.ucChamp6.label = null;
            this.ucChamp6.libLORROZA = "Code notaire Interne au LORROZA";
            this.ucChamp6.listItems = null;
            this.ucChamp6.Location = new System.Drawing.Point(493, 146);
            this.ucChamp6.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp6.mask = null;
            this.ucChamp6.maxLength = 0;
            this.ucChamp6.Name = "ucChamp6";
            this.ucChamp6.required = false;
            this.ucChamp6.RG_Validation = null;
            this.ucChamp6.Size = new System.Drawing.Size(150, 27);
            this.ucChamp6.TabIndex = 30;
            this.ucChamp6.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp6.typeChamp = TALDERA.ucChamp.typeChampEnum.noLORROZA;
            this.ucChamp6.ucWarning = null;
            // 
            // ucChamp5
            // 
            this.ucChamp5.alwaysDropped = false;
            this.ucChamp5.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp5.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp5.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp5.blancSiZero = false;
            this.ucChamp5.border = false;
            this.ucChamp5.borderColor = System.Drawing.Color.Black;
            this.ucChamp5.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp5.codeChamp = "d2.qualite";
            this.ucChamp5.codeChampXML = "d2.profession";
            this.ucChamp5.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp5.helpText = null;
            this.ucChamp5.hidden = false;
            this.ucChamp5.includeToGetFormData = true;
            this.ucChamp5.inputLimitedToWidth = true;
            this.ucChamp5.label = null;
            this.ucChamp5.libLORROZA = "Qualité";
            this.ucChamp5.listItems = null;
            this.ucChamp5.Location = new System.Drawing.Point(274, 146);
            this.ucChamp5.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp5.mask = null;
            this.ucChamp5.maxLength = 0;
            this.ucChamp5.Name = "ucChamp5";
            this.ucChamp5.required = false;
            this.ucChamp5.RG_Validation = null;
            this.ucChamp5.Size = new System.Drawing.Size(200, 27);
            this.ucChamp5.TabIndex = 29;
            this.ucChamp5.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp5.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp5.ucWarning = null;
            // 
            // ucChamp4
            // 
            this.ucChamp4.alwaysDropped = false;
            this.ucChamp4.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp4.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp4.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp4.blancSiZero = false;
            this.ucChamp4.border = false;
            this.ucChamp4.borderColor = System.Drawing.Color.Black;
            this.ucChamp4.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp4.codeChamp = "d2.pays";
            this.ucChamp4.codeChampXML = "d2.pays";
            this.ucChamp4.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp4.helpText = null;
            this.ucChamp4.hidden = false;
            this.ucChamp4.includeToGetFormData = true;
            this.ucChamp4.inputLimitedToWidth = true;
            this.ucChamp4.label = null;
            this.ucChamp4.libLORROZA = "Pays (si différent de la France)";
            this.ucChamp4.listItems = null;
            this.ucChamp4.Location = new System.Drawing.Point(765, 84);
            this.ucChamp4.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp4.mask = null;
            this.ucChamp4.maxLength = 0;
            this.ucChamp4.Name = "ucChamp4";
            this.ucChamp4.required = false;
            this.ucChamp4.RG_Validation = null;
            this.ucChamp4.Size = new System.Drawing.Size(153, 27);
            this.ucChamp4.TabIndex = 28;
            this.ucChamp4.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp4.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp4.ucWarning = null;
            // 
            // ucChamp12
            // 
            this.ucChamp12.alwaysDropped = false;
            this.ucChamp12.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp12.blancSiZero = false;
            this.ucChamp12.border = false;
            this.ucChamp12.borderColor = System.Drawing.Color.Black;
            this.ucChamp12.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp12.codeChamp = "d2.localite";
            this.ucChamp12.codeChampXML = "d2.localite";
            this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp12.helpText = null;
            this.ucChamp12.hidden = false;
            this.ucChamp12.includeToGetFormData = true;
            this.ucChamp12.inputLimitedToWidth = true;
            this.ucChamp12.label = null;
            this.ucChamp12.libLORROZA = "Localité";
            this.ucChamp12.listItems = null;
            this.ucChamp12.Location = new System.Drawing.Point(358, 84);
            this.ucChamp12.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp12.mask = null;
            this.ucChamp12.maxLength = 0;
            this.ucChamp12.Name = "ucChamp12";
            this.ucChamp12.required = false;
            this.ucChamp12.RG_Validation = null;
            this.ucChamp12.Size = new System.Drawing.Size(222, 27);
            this.ucChamp12.TabIndex = 27;
            this.ucChamp12.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp12.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp12.ucWarning = null;
            // 
            // ucChamp11
            // 
            this.ucChamp11.alwaysDropped = false;
            this.ucChamp11.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp11.blancSiZero = false;
            this.ucChamp11.border = false;
            this.ucChamp11.borderColor = System.Drawing.Color.Black;
            this.ucChamp11.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp11.codeChamp = "d2.cp";
            this.ucChamp11.codeChampXML = "d2.codepostal";
            this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp11.helpText = null;
            this.ucChamp11.hidden = false;
            this.ucChamp11.includeToGetFormData = true;
            this.ucChamp11.inputLimitedToWidth = true;
            this.ucChamp11.label = null;
            this.ucChamp11.libLORROZA = "Code postal";
            this.ucChamp11.listItems = null;
            this.ucChamp11.Location = new System.Drawing.Point(275, 83);
            this.ucChamp11.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp11.mask = "";
            this.ucChamp11.maxLength = 5;
            this.ucChamp11.Name = "ucChamp11";
            this.ucChamp11.required = false;
            this.ucChamp11.RG_Validation = null;
            this.ucChamp11.Size = new System.Drawing.Size(70, 27);
            this.ucChamp11.TabIndex = 26;
            this.ucChamp11.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp11.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp11.ucWarning = null;
            // 
            // ucChamp1
            // 
            this.ucChamp1.alwaysDropped = false;
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp1.blancSiZero = false;
            this.ucChamp1.border = false;
            this.ucChamp1.borderColor = System.Drawing.Color.Black;
            this.ucChamp1.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp1.codeChamp = "d2.adresse";
            this.ucChamp1.codeChampXML = "d2.adresse";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp1.helpText = null;
            this.ucChamp1.hidden = false;
            this.ucChamp1.includeToGetFormData = true;
            this.ucChamp1.inputLimitedToWidth = true;
            this.ucChamp1.label = null;
            this.ucChamp1.libLORROZA = "Adresse";
            this.ucChamp1.listItems = null;
            this.ucChamp1.Location = new System.Drawing.Point(274, 50);
            this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp1.mask = null;
            this.ucChamp1.maxLength = 0;
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.required = false;
            this.ucChamp1.RG_Validation = null;
            this.ucChamp1.Size = new System.Drawing.Size(644, 25);
            this.ucChamp1.TabIndex = 25;
            this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp1.ucWarning = null;
            // 
            // ucChamp3
            // 
            this.ucChamp3.alwaysDropped = false;
            this.ucChamp3.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp3.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp3.blancSiZero = false;
            this.ucChamp3.border = false;
            this.ucChamp3.borderColor = System.Drawing.Color.Black;
            this.ucChamp3.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp3.codeChamp = "d2.prenom";
            this.ucChamp3.codeChampXML = "d2.prenom";
            this.ucChamp3.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp3.helpText = null;
            this.ucChamp3.hidden = false;
            this.ucChamp3.includeToGetFormData = true;
            this.ucChamp3.inputLimitedToWidth = true;
            this.ucChamp3.label = null;
            this.ucChamp3.libLORROZA = "Prénom";
            this.ucChamp3.listItems = null;
            this.ucChamp3.Location = new System.Drawing.Point(588, 16);
            this.ucChamp3.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp3.mask = null;
            this.ucChamp3.maxLength = 0;
            this.ucChamp3.Name = "ucChamp3";
            this.ucChamp3.required = true;
            this.ucChamp3.RG_Validation = null;
            this.ucChamp3.Size = new System.Drawing.Size(330, 25);
            this.ucChamp3.TabIndex = 24;
            this.ucChamp3.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp3.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp3.ucWarning = null;
            // 
            // ucChamp2
            // 
            this.ucChamp2.alwaysDropped = false;
            this.ucChamp2.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp2.blancSiZero = false;
            this.ucChamp2.border = false;
            this.ucChamp2.borderColor = System.Drawing.Color.Black;
            this.ucChamp2.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp2.codeChamp = "d2.nom";
            this.ucChamp2.codeChampXML = "d2.nom";
            this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold);
            this.ucChamp2.helpText = null;
            this.ucChamp2.hidden = false;
            this.ucChamp2.includeToGetFormData = true;
            this.ucChamp2.inputLimitedToWidth = true;
            this.ucChamp2.label = null;
            this.ucChamp2.libLORROZA = "Nom";
            this.ucChamp2.listItems = null;
            this.ucChamp2.Location = new System.Drawing.Point(274, 16);
            this.ucChamp2.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp2.mask = null;
            this.ucChamp2.maxLength = 0;
            this.ucChamp2.Name = "ucChamp2";
            this.ucChamp2.required = true;
            this.ucChamp2.RG_Validation = null;
            this.ucChamp2.Size = new System.Drawing.Size(302, 25);
            this.ucChamp2.TabIndex = 23;
            this.ucChamp2.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp2.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp2.ucWarning = null;
            // 
            // ucAddRemove1
            // 
            this.ucAddRemove1.BackColor = System.Drawing.Color.White;
            this.ucAddRemove1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
            this.ucAddRemove1.lblComplement = "D2";
            this.ucAddRemove1.Location = new System.Drawing.Point(2, 430);
            this.ucAddRemove1.Margin = new System.Windows.Forms.Padding(0);
            this.ucAddRemove1.Name = "ucAddRemove1";
            this.ucAddRemove1.Size = new System.Drawing.Size(966, 30);
            this.ucAddRemove1.TabIndex = 28;
            this.ucAddRemove1.actionClickEvent += new TALDERA.ucAddRemove.actionClickEventHandler(this.ucAddRemove1_actionClickEvent);
            // 
            // ucD2
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.ucAddRemove1);
            this.Controls.Add(this.panelItemD2);
            this.Controls.Add(this.panelTitreD2);
            this.Margin = new System.Windows.Forms.Padding(4, 5, 4, 5);
            this.Name = "ucD2";
            this.Size = new System.Drawing.Size(969, 460);
            this.panelTitreD2.ResumeLayout(false);
            this.panelItemD2.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.Panel panelTitreD2;
        private System.Windows.Forms.Panel panelItemD2;
        private ucAddRemove ucAddRemove1;
        private ucChamp ucChampSuite;
        private ucChamp ucChamp1;
        private ucChamp ucChamp12;
        private ucChamp ucChamp11;
        private ucChamp ucChamp4;
        private ucChamp ucChamp5;
        private ucChamp ucChamp17;
        private ucChamp ucChamp7;
        private ucChamp ucChamp8;
        private ucChamp ucChamp10;
        private ucChamp ucChamp9;
        private ucChamp ucChamp13;
        private ucChamp ucChamp14;
        private ucChamp ucChampHideItem;
        public ucChamp ucChamp3;
        public ucChamp ucChamp2;
        public ucChamp ucChamp6;
        #endregion
        /// <summary>
        /// Defaults to true, so the constructor's SetUp places the item panel under the title
        /// strip.
        /// </summary>
        private bool _TitleVisible = true;
        public delegate void actionClickEventHandler(ucD2 ucD2, int iAction);
        public event actionClickEventHandler actionClickEvent;
        /// <summary>
        /// The ucD2 argument is not used, and the sender passed to subscribers is always this
        /// control.
        /// </summary>
        protected virtual void fireActionClickEvent(ucD2 ucD2, int iAction)
        {
            // Fire the actionClickEvent event
            if (actionClickEvent != null)
                actionClickEvent(this, iAction);
        }
        /// <summary>
        /// Holds the "n/total" reference last given to SetRef.
        /// </summary>
        private string sRef = "";
        private bool _bItemVisible = false;
        /// <summary>
        /// While true, EnableFields returns at once and leaves ucChamp10 as it is.
        /// </summary>
        public bool bSuspendEnableAction = false;

        public ucD2()
        { // constructeur
            InitializeComponent();
            // SetUp must run after InitializeComponent because it reads panel positions and sizes.
            // Setting bItemVisible to false then hides every field behind the placeholder, so a
            // new block starts empty.
            SetUp();
            bItemVisible = false;

        }
        public void FocusTitre()
        {
            panelTitreD2.Focus();
        }
        public void FocusFirst()
        {
            if (ucChamp2.hidden) FocusTitre(); else ucChamp2.Focus();
        }

        public void SetUp()
        {
            // With the designer sizes, the title strip at Top 0 with height 58 puts the item panel
            // at 58 and the bar at 58 + 355 = 413.
            if (TitleVisible)
            {
                panelItemD2.Top = panelTitreD2.Top + panelTitreD2.Height;
            }
            else
            {
                panelItemD2.Top = 0;
            }
            ucAddRemove1.Top = panelItemD2.Top + panelItemD2.Height;
        }

        public bool bItemVisible
        {
            get { return _bItemVisible; }
            // The setter always reruns ShowHideItem, even for an unchanged value, so setting false
            // again clears the field values again.
            set { ShowHideItem(value); }
        }
        public void InitSuivantRegime(string sRegime, enumStatusDAP status)
        {
            // A null regime returns before anything is changed.
            if (sRegime == null) return;
            if (global.data.AppDAP.fDAP.isINDIV())
            {
                ucChamp10.Enabled = false;
                ucChamp10.setValue(global.FormatMontant((0).ToString()));
                ucChamp10.RaiseEventValueChanged();
            }
            else
            {
                // A disabled field that still holds the forced zero is blanked before it is
                // enabled. A different disabled value is kept.
                if (!ucChamp10.Enabled && ucChamp10.getValue() == global.FormatMontant("0"))
                {
                    ucChamp10.setValue("");
                    ucChamp10.RaiseEventValueChanged();
                }
                ucChamp10.Enabled = true;
            }
            // These two fields are exclusive on regime "IS". For example, regime "IS" with a
            // status other than sentDAP enables ucChamp8 and zeroes ucChamp14. Once the status is
            // sentDAP, both fields are disabled and keep their values.
            ucChamp14.Enabled = (sRegime != "IS" && status != enumStatusDAP.sentDAP);
            ucChamp8.Enabled = (sRegime == "IS" && status != enumStatusDAP.sentDAP);
            if (status != enumStatusDAP.sentDAP)
            {
                if (!ucChamp8.Enabled)
                {
                    ucChamp8.setValue(global.FormatMontant((0).ToString()));
                    ucChamp8.RaiseEventValueChanged();
                }
                if (!ucChamp14.Enabled)
                {
                    ucChamp14.setValue(global.FormatMontant((0).ToString()));
                    ucChamp14.RaiseEventValueChanged();
                }
            }
        }
        public void EnableAll()
        {
            ucChamp10.Enabled = true;
        }

        public void EnableFields()
        {
            if (bSuspendEnableAction) return;
            bool enabled = true;
            // Any of these three fDAP conditions forces ucChamp10 to a formatted zero and disables
            // it.
            if (global.data.AppDAP.fDAP.isAlsaceMoselle() || global.data.AppDAP.fDAP.isINDIV() || global.data.AppDAP.fDAP.isSDN())
            {
                ucChamp10.setValue(global.FormatMontant((0).ToString()));
                ucChamp10.RaiseEventValueChanged();
                enabled = false;
            }
            else
            {
                // enabled is still true at this point, so only the field's current disabled state
                // decides whether it is blanked.
                if (!ucChamp10.Enabled && enabled)
                {
                    ucChamp10.setValue("");
                    ucChamp10.RaiseEventValueChanged();
                }
            }
            ucChamp10.Enabled = enabled;
        }

        public bool TitleVisible
        {
            get { return _TitleVisible; }
            set
            {
                // The visibility and layout below are reapplied even when the value does not
                // change.
                if (value != _TitleVisible)
                {
                    _TitleVisible = value;
                }
                panelTitreD2.Visible = _TitleVisible;
                SetUp();
            }
        }

        private void ucAddRemove1_actionClickEvent(ucAddRemove ucAddRemove, int iAction)
        {
            fireActionClickEvent(this, iAction);
        }

        public void ActionShowHide(int iAction, bool bVisible)
        {
            ucAddRemove1.ActionShowHide(iAction, bVisible);
        }

        public void SetRef(string sRef)
        {
            this.sRef = sRef;
            // SetRef expects "n/total". Only references starting with "1/" clear the "(suite)"
            // marker, so "2/3" shows it.
            if (!sRef.StartsWith("1/")) ucChampSuite.setValue("(suite)");
            else ucChampSuite.setValue("");
            string[] s = sRef.Split(new char[1] { '/' });
            // The last block (n equals total, for example "3/3") reads "Ajouter un notaire au",
            // and any other block reads "Insérer un notaire dans le". A reference without '/'
            // makes s[1] throw.
            if (s[0] == s[1])
                ucAddRemove1.lnkAction1.Text = ucAddRemove1.lnkAction1.Text.Replace("Insérer un notaire dans le", "Ajouter un notaire au");
            else
                ucAddRemove1.lnkAction1.Text = ucAddRemove1.lnkAction1.Text.Replace("Ajouter un notaire au", "Insérer un notaire dans le");
        }



        private void ShowHideItem(bool bVisible)
        {
            // The placeholder becomes a multiline text sized to fill the item panel.
            ucChampHideItem.typeChamp = ucChamp.typeChampEnum.TexteMultiligne;
            ucChampHideItem.textBox1.Text = "Cliquez ci-dessous dans 'Ajouter un notaire au cadre D2' afin de compléter les coordonnées et la répartition du résultat et de certaines charges des notaires n'exerçant pas temporairement ou n'exerçant plus dans l'office au cours de l'année.";
            ucChampHideItem.Width = panelItemD2.Width - 90;
            ucChampHideItem.Height = panelItemD2.Height - 5;
            ucChampHideItem.Location = new Point(50, 0);
            // When hiding, the placeholder is shown before the loop clears the fields; its final
            // state is set after the loop.
            if (!bVisible)
                ucChampHideItem.Visible = !bVisible;
            this.Refresh();
            // Every ucChamp that GetControlsUcChamp returns, except the placeholder, gets its
            // hidden flag and visibility set. When hiding, its value is also cleared, so hiding a
            // block discards its data.
            List<ucChamp> list = global.GetControlsUcChamp(this);
            for (int i = 0; i < list.Count; i++)
            {
                if (list[i] != ucChampHideItem)
                {
                    list[i].hidden = !bVisible;
                    list[i].Visible = bVisible;
                    if (!bVisible) list[i].setValue("");
                }
            }
            ucChampHideItem.Visible = !bVisible;
            ucChampHideItem.hidden = bVisible;
            _bItemVisible = bVisible;
            this.Refresh();
            // The bar's action 2 is shown only while the fields are visible.
            ActionShowHide(2, bVisible);
        }

        private void panelItemD2_Paint(object sender, PaintEventArgs e)
        {

        }

    }
}
