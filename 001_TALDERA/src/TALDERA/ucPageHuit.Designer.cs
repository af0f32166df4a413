using System;
using System.Windows.Forms;

namespace TALDERA
{
 public class ucPageHuit : ucPage
    {
     public ucPageHuit()
     {
      InitializeComponent();
     }
     protected override void Dispose(bool disposing)
     {
      if (disposing && (components != null))
      {
       components.Dispose();
      }
      base.Dispose(disposing);
     }
     #region Code généré par le Concepteur de composants

     /// <summary>
     /// Méthode requise pour la prise en charge du concepteur - ne modifiez pas
     /// le contenu de cette méthode avec l'éditeur de code.
     /// </summary>
     private void InitializeComponent()
     {
      this.components = new System.ComponentModel.Container();
      System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucPageHuit));
      this.panel2 = new System.Windows.Forms.Panel();
      this.panel1 = new System.Windows.Forms.Panel();
      this.label2 = new System.Windows.Forms.Label();
      this.ucChamp28 = new TALDERA.ucChamp();
      this.label1 = new System.Windows.Forms.Label();
      this.ucChamp27 = new TALDERA.ucChamp();
      this.ucChamp26 = new TALDERA.ucChamp();
      this.ucChamp25 = new TALDERA.ucChamp();
      this.ucChamp21 = new TALDERA.ucChamp();
      this.ucChamp20 = new TALDERA.ucChamp();
      this.ucChamp16 = new TALDERA.ucChamp();
      this.ucChamp17 = new TALDERA.ucChamp();
      this.ucChamp14 = new TALDERA.ucChamp();
      this.ucChamp12 = new TALDERA.ucChamp();
      this.ucChamp13 = new TALDERA.ucChamp();
      this.ucChamp5 = new TALDERA.ucChamp();
      this.ucChamp6 = new TALDERA.ucChamp();
      this.ucChamp2 = new TALDERA.ucChamp();
      this.ucChamp1 = new TALDERA.ucChamp();
      this.ucChamp4 = new TALDERA.ucChamp();
      this.ucChamp3 = new TALDERA.ucChamp();
      this.ucChamp7 = new TALDERA.ucChamp();
      this.ucChamp8 = new TALDERA.ucChamp();
      this.ucChamp9 = new TALDERA.ucChamp();
      this.ucChamp10 = new TALDERA.ucChamp();
      this.ucChamp11 = new TALDERA.ucChamp();
      this.ucChamp15 = new TALDERA.ucChamp();
      this.ucChamp18 = new TALDERA.ucChamp();
      this.ucChamp19 = new TALDERA.ucChamp();
      this.ucChamp22 = new TALDERA.ucChamp();
      this.ucChamp23 = new TALDERA.ucChamp();
      this.ucChamp24 = new TALDERA.ucChamp();
      this.ucChamp29 = new TALDERA.ucChamp();
      this.ucHeaderFields1 = new TALDERA.ucHeaderFields();
      this.imageList1 = new System.Windows.Forms.ImageList(this.components);
      this.panel2.SuspendLayout();
      this.panel1.SuspendLayout();
      this.SuspendLayout();
      // 
      // panel2
      // 
      this.panel2.Controls.Add(this.panel1);
      this.panel2.Location = new System.Drawing.Point(0, 20);
      this.panel2.Name = "panel2";
      this.panel2.Size = new System.Drawing.Size(966, 1388);
      this.panel2.TabIndex = 7;
      // 
      // panel1
      // 
      this.panel1.BackColor = System.Drawing.Color.White;
      this.panel1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panel1.BackgroundImage")));
      this.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
      this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
      this.panel1.Controls.Add(this.label2);
      this.panel1.Controls.Add(this.ucChamp28);
      this.panel1.Controls.Add(this.label1);
      this.panel1.Controls.Add(this.ucChamp27);
      this.panel1.Controls.Add(this.ucChamp26);
      this.panel1.Controls.Add(this.ucChamp25);
      this.panel1.Controls.Add(this.ucChamp21);
      this.panel1.Controls.Add(this.ucChamp20);
      this.panel1.Controls.Add(this.ucChamp16);
      this.panel1.Controls.Add(this.ucChamp17);
      this.panel1.Controls.Add(this.ucChamp14);
      this.panel1.Controls.Add(this.ucChamp12);
      this.panel1.Controls.Add(this.ucChamp13);
      this.panel1.Controls.Add(this.ucChamp5);
      this.panel1.Controls.Add(this.ucChamp6);
      this.panel1.Controls.Add(this.ucChamp2);
      this.panel1.Controls.Add(this.ucChamp1);
      this.panel1.Controls.Add(this.ucChamp4);
      this.panel1.Controls.Add(this.ucChamp3);
      this.panel1.Controls.Add(this.ucChamp7);
      this.panel1.Controls.Add(this.ucChamp8);
      this.panel1.Controls.Add(this.ucChamp9);
      this.panel1.Controls.Add(this.ucChamp10);
      this.panel1.Controls.Add(this.ucChamp11);
      this.panel1.Controls.Add(this.ucChamp15);
      this.panel1.Controls.Add(this.ucChamp18);
      this.panel1.Controls.Add(this.ucChamp19);
      this.panel1.Controls.Add(this.ucChamp22);
      this.panel1.Controls.Add(this.ucChamp23);
      this.panel1.Controls.Add(this.ucChamp24);
      this.panel1.Controls.Add(this.ucChamp29);
      this.panel1.Controls.Add(this.ucHeaderFields1);
      this.panel1.ForeColor = System.Drawing.Color.Black;
      this.panel1.Location = new System.Drawing.Point(0, 0);
      this.panel1.Name = "panel1";
      this.panel1.Size = new System.Drawing.Size(966, 1368);
      this.panel1.TabIndex = 0;
      // 
      // label2
      // 
      this.label2.AutoSize = true;
      this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, (System.Drawing.FontStyle.Italic | System.Drawing.FontStyle.Bold), System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.label2.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
      this.label2.Location = new System.Drawing.Point(176, 22);
      this.label2.Name = "label2";
      this.label2.Size = new System.Drawing.Size(613, 16);
      this.label2.TabIndex = 81;
      this.label2.Text = "Complétez, s\'il y a lieu, le champ \"Plus ou moins value sur cession d\'office\" en b" +
          "as de ce volet.";
      // 
      // ucChamp28
      // 
      this.ucChamp28.alwaysDropped = false;
      this.ucChamp28.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
      this.ucChamp28.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp28.BackColor = System.Drawing.Color.White;
      this.ucChamp28.blancSiZero = true;
      this.ucChamp28.border = false;
      this.ucChamp28.borderColor = System.Drawing.Color.Black;
      this.ucChamp28.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp28.codeChamp = "P96";
      this.ucChamp28.codeChampXML = "plusvalueoumoinsvaluesurcessiondoffice";
      this.ucChamp28.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
      this.ucChamp28.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp28.helpText = new string[] {
        "Si le montant saisi est négatif, il doit être inférieur ou égal, en valeur absolue" +
            ", au montant des comptes 77,",
        "Si le montant saisi est positif, il doit être inférieur ou égal au montant des co" +
            "mptes 67, en valeur absolue,",
        "Si les comptes 67 et 77 sont soldés, aucune valeur ne peut être saisie dans ce ch" +
            "amp."};
      this.ucChamp28.hidden = false;
      this.ucChamp28.includeToGetFormData = true;
      this.ucChamp28.inputLimitedToWidth = false;
      this.ucChamp28.label = null;
      this.ucChamp28.libLORROZA = "Plus-value ou moins-value sur cession d\'office";
      this.ucChamp28.listItems = null;
      this.ucChamp28.Location = new System.Drawing.Point(787, 1204);
      this.ucChamp28.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp28.mask = null;
      this.ucChamp28.maxLength = 0;
      this.ucChamp28.Name = "ucChamp28";
      this.ucChamp28.required = false;
      this.ucChamp28.RG_Validation = "";
      this.ucChamp28.Size = new System.Drawing.Size(130, 23);
      this.ucChamp28.TabIndex = 64;
      this.ucChamp28.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp28.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp28.ucWarning = null;
      // 
      // label1
      // 
      this.label1.BackColor = System.Drawing.Color.Fuchsia;
      this.label1.Location = new System.Drawing.Point(785, 1202);
      this.label1.Name = "label1";
      this.label1.Size = new System.Drawing.Size(134, 27);
      this.label1.TabIndex = 66;
      // 
      // ucChamp27
      // 
      this.ucChamp27.alwaysDropped = false;
      this.ucChamp27.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp27.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp27.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
      this.ucChamp27.blancSiZero = true;
      this.ucChamp27.border = false;
      this.ucChamp27.borderColor = System.Drawing.Color.Black;
      this.ucChamp27.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp27.codeChamp = "P95";
      this.ucChamp27.codeChampXML = "interetsempruntsprofessionnelsdesassocies";
      this.ucChamp27.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
      this.ucChamp27.Enabled = false;
      this.ucChamp27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp27.helpText = null;
      this.ucChamp27.hidden = false;
      this.ucChamp27.includeToGetFormData = true;
      this.ucChamp27.inputLimitedToWidth = false;
      this.ucChamp27.label = null;
      this.ucChamp27.libLORROZA = "";
      this.ucChamp27.listItems = null;
      this.ucChamp27.Location = new System.Drawing.Point(787, 1177);
      this.ucChamp27.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp27.mask = null;
      this.ucChamp27.maxLength = 0;
      this.ucChamp27.Name = "ucChamp27";
      this.ucChamp27.required = false;
      this.ucChamp27.RG_Validation = "";
      this.ucChamp27.Size = new System.Drawing.Size(130, 23);
      this.ucChamp27.TabIndex = 63;
      this.ucChamp27.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp27.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp27.ucWarning = null;
      // 
      // ucChamp26
      // 
      this.ucChamp26.alwaysDropped = false;
      this.ucChamp26.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp26.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp26.BackColor = System.Drawing.Color.White;
      this.ucChamp26.blancSiZero = true;
      this.ucChamp26.border = false;
      this.ucChamp26.borderColor = System.Drawing.Color.Black;
      this.ucChamp26.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp26.codeChamp = "P94=-NUM64114";
      this.ucChamp26.codeChampXML = "remunerationdesnotairesassociesensel";
      this.ucChamp26.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
      this.ucChamp26.Enabled = false;
      this.ucChamp26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp26.helpText = null;
      this.ucChamp26.hidden = false;
      this.ucChamp26.includeToGetFormData = true;
      this.ucChamp26.inputLimitedToWidth = false;
      this.ucChamp26.label = null;
      this.ucChamp26.libLORROZA = "";
      this.ucChamp26.listItems = null;
      this.ucChamp26.Location = new System.Drawing.Point(787, 1155);
      this.ucChamp26.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp26.mask = null;
      this.ucChamp26.maxLength = 0;
      this.ucChamp26.Name = "ucChamp26";
      this.ucChamp26.required = false;
      this.ucChamp26.RG_Validation = "";
      this.ucChamp26.Size = new System.Drawing.Size(130, 23);
      this.ucChamp26.TabIndex = 62;
      this.ucChamp26.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp26.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp26.ucWarning = null;
      // 
      // ucChamp25
      // 
      this.ucChamp25.alwaysDropped = false;
      this.ucChamp25.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp25.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp25.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
      this.ucChamp25.blancSiZero = true;
      this.ucChamp25.border = false;
      this.ucChamp25.borderColor = System.Drawing.Color.Black;
      this.ucChamp25.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp25.codeChamp = "P93=-(NUM695+NUM696+NUM697+NUM698+NUM699)";
      this.ucChamp25.codeChampXML = "impotssurlessocietes";
      this.ucChamp25.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
      this.ucChamp25.Enabled = false;
      this.ucChamp25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp25.helpText = null;
      this.ucChamp25.hidden = false;
      this.ucChamp25.includeToGetFormData = true;
      this.ucChamp25.inputLimitedToWidth = false;
      this.ucChamp25.label = null;
      this.ucChamp25.libLORROZA = "";
      this.ucChamp25.listItems = null;
      this.ucChamp25.Location = new System.Drawing.Point(787, 1129);
      this.ucChamp25.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp25.mask = null;
      this.ucChamp25.maxLength = 0;
      this.ucChamp25.Name = "ucChamp25";
      this.ucChamp25.required = false;
      this.ucChamp25.RG_Validation = "";
      this.ucChamp25.Size = new System.Drawing.Size(130, 23);
      this.ucChamp25.TabIndex = 61;
      this.ucChamp25.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp25.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp25.ucWarning = null;
      // 
      // ucChamp21
      // 
      this.ucChamp21.alwaysDropped = false;
      this.ucChamp21.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp21.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp21.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp21.blancSiZero = true;
      this.ucChamp21.border = false;
      this.ucChamp21.borderColor = System.Drawing.Color.Black;
      this.ucChamp21.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp21.codeChamp = "P92=-(NUM695+NUM696+NUM697+NUM698+NUM699)";
      this.ucChamp21.codeChampXML = "impotssurlessocietes8";
      this.ucChamp21.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp21.Enabled = false;
      this.ucChamp21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp21.helpText = null;
      this.ucChamp21.hidden = false;
      this.ucChamp21.includeToGetFormData = true;
      this.ucChamp21.inputLimitedToWidth = false;
      this.ucChamp21.label = null;
      this.ucChamp21.libLORROZA = "";
      this.ucChamp21.listItems = null;
      this.ucChamp21.Location = new System.Drawing.Point(787, 928);
      this.ucChamp21.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp21.mask = null;
      this.ucChamp21.maxLength = 0;
      this.ucChamp21.Name = "ucChamp21";
      this.ucChamp21.required = false;
      this.ucChamp21.RG_Validation = "";
      this.ucChamp21.Size = new System.Drawing.Size(130, 23);
      this.ucChamp21.TabIndex = 57;
      this.ucChamp21.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp21.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp21.ucWarning = null;
      // 
      // ucChamp20
      // 
      this.ucChamp20.alwaysDropped = false;
      this.ucChamp20.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp20.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp20.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp20.blancSiZero = true;
      this.ucChamp20.border = false;
      this.ucChamp20.borderColor = System.Drawing.Color.Black;
      this.ucChamp20.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp20.codeChamp = "P91=-NUM691";
      this.ucChamp20.codeChampXML = "participationdessalaries7";
      this.ucChamp20.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp20.Enabled = false;
      this.ucChamp20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp20.helpText = null;
      this.ucChamp20.hidden = false;
      this.ucChamp20.includeToGetFormData = true;
      this.ucChamp20.inputLimitedToWidth = false;
      this.ucChamp20.label = null;
      this.ucChamp20.libLORROZA = "";
      this.ucChamp20.listItems = null;
      this.ucChamp20.Location = new System.Drawing.Point(787, 898);
      this.ucChamp20.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp20.mask = null;
      this.ucChamp20.maxLength = 0;
      this.ucChamp20.Name = "ucChamp20";
      this.ucChamp20.required = false;
      this.ucChamp20.RG_Validation = "";
      this.ucChamp20.Size = new System.Drawing.Size(130, 23);
      this.ucChamp20.TabIndex = 56;
      this.ucChamp20.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp20.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp20.ucWarning = null;
      // 
      // ucChamp16
      // 
      this.ucChamp16.alwaysDropped = false;
      this.ucChamp16.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp16.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp16.BackColor = System.Drawing.Color.White;
      this.ucChamp16.blancSiZero = true;
      this.ucChamp16.border = false;
      this.ucChamp16.borderColor = System.Drawing.Color.Black;
      this.ucChamp16.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp16.codeChamp = "P90=-NUM687";
      this.ucChamp16.codeChampXML = "chargesexceptionnels.dotationsauxamortissementsetauxprovisions";
      this.ucChamp16.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
      this.ucChamp16.Enabled = false;
      this.ucChamp16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp16.helpText = null;
      this.ucChamp16.hidden = false;
      this.ucChamp16.includeToGetFormData = true;
      this.ucChamp16.inputLimitedToWidth = false;
      this.ucChamp16.label = null;
      this.ucChamp16.libLORROZA = "";
      this.ucChamp16.listItems = null;
      this.ucChamp16.Location = new System.Drawing.Point(787, 790);
      this.ucChamp16.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp16.mask = null;
      this.ucChamp16.maxLength = 0;
      this.ucChamp16.Name = "ucChamp16";
      this.ucChamp16.required = false;
      this.ucChamp16.RG_Validation = "";
      this.ucChamp16.Size = new System.Drawing.Size(130, 23);
      this.ucChamp16.TabIndex = 53;
      this.ucChamp16.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp16.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp16.ucWarning = null;
      // 
      // ucChamp17
      // 
      this.ucChamp17.alwaysDropped = false;
      this.ucChamp17.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp17.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp17.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
      this.ucChamp17.blancSiZero = true;
      this.ucChamp17.border = false;
      this.ucChamp17.borderColor = System.Drawing.Color.Black;
      this.ucChamp17.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp17.codeChamp = "P89=-NUM67";
      this.ucChamp17.codeChampXML = "chargesexceptionnels.charges";
      this.ucChamp17.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
      this.ucChamp17.Enabled = false;
      this.ucChamp17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp17.helpText = null;
      this.ucChamp17.hidden = false;
      this.ucChamp17.includeToGetFormData = true;
      this.ucChamp17.inputLimitedToWidth = false;
      this.ucChamp17.label = null;
      this.ucChamp17.libLORROZA = "";
      this.ucChamp17.listItems = null;
      this.ucChamp17.Location = new System.Drawing.Point(787, 765);
      this.ucChamp17.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp17.mask = null;
      this.ucChamp17.maxLength = 0;
      this.ucChamp17.Name = "ucChamp17";
      this.ucChamp17.required = false;
      this.ucChamp17.RG_Validation = "";
      this.ucChamp17.Size = new System.Drawing.Size(130, 23);
      this.ucChamp17.TabIndex = 52;
      this.ucChamp17.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp17.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp17.ucWarning = null;
      // 
      // ucChamp14
      // 
      this.ucChamp14.alwaysDropped = false;
      this.ucChamp14.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp14.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp14.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
      this.ucChamp14.blancSiZero = true;
      this.ucChamp14.border = false;
      this.ucChamp14.borderColor = System.Drawing.Color.Black;
      this.ucChamp14.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp14.codeChamp = "P88=NUM797";
      this.ucChamp14.codeChampXML = "produitsexceptionnels.transfertdecharges";
      this.ucChamp14.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
      this.ucChamp14.Enabled = false;
      this.ucChamp14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp14.helpText = null;
      this.ucChamp14.hidden = false;
      this.ucChamp14.includeToGetFormData = true;
      this.ucChamp14.inputLimitedToWidth = false;
      this.ucChamp14.label = null;
      this.ucChamp14.libLORROZA = "";
      this.ucChamp14.listItems = null;
      this.ucChamp14.Location = new System.Drawing.Point(787, 691);
      this.ucChamp14.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp14.mask = null;
      this.ucChamp14.maxLength = 0;
      this.ucChamp14.Name = "ucChamp14";
      this.ucChamp14.required = false;
      this.ucChamp14.RG_Validation = "";
      this.ucChamp14.Size = new System.Drawing.Size(130, 23);
      this.ucChamp14.TabIndex = 50;
      this.ucChamp14.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp14.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp14.ucWarning = null;
      // 
      // ucChamp12
      // 
      this.ucChamp12.alwaysDropped = false;
      this.ucChamp12.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp12.BackColor = System.Drawing.Color.White;
      this.ucChamp12.blancSiZero = true;
      this.ucChamp12.border = false;
      this.ucChamp12.borderColor = System.Drawing.Color.Black;
      this.ucChamp12.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp12.codeChamp = "P87=NUM787";
      this.ucChamp12.codeChampXML = "produitsexceptionnels.reprisesuramortissementsetprovisions";
      this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
      this.ucChamp12.Enabled = false;
      this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp12.helpText = null;
      this.ucChamp12.hidden = false;
      this.ucChamp12.includeToGetFormData = true;
      this.ucChamp12.inputLimitedToWidth = false;
      this.ucChamp12.label = null;
      this.ucChamp12.libLORROZA = "";
      this.ucChamp12.listItems = null;
      this.ucChamp12.Location = new System.Drawing.Point(787, 668);
      this.ucChamp12.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp12.mask = null;
      this.ucChamp12.maxLength = 0;
      this.ucChamp12.Name = "ucChamp12";
      this.ucChamp12.required = false;
      this.ucChamp12.RG_Validation = "";
      this.ucChamp12.Size = new System.Drawing.Size(130, 23);
      this.ucChamp12.TabIndex = 49;
      this.ucChamp12.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp12.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp12.ucWarning = null;
      // 
      // ucChamp13
      // 
      this.ucChamp13.alwaysDropped = false;
      this.ucChamp13.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp13.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp13.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
      this.ucChamp13.blancSiZero = true;
      this.ucChamp13.border = false;
      this.ucChamp13.borderColor = System.Drawing.Color.Black;
      this.ucChamp13.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp13.codeChamp = "P86=NUM77";
      this.ucChamp13.codeChampXML = "produitsexceptionnels.produits";
      this.ucChamp13.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
      this.ucChamp13.Enabled = false;
      this.ucChamp13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp13.helpText = null;
      this.ucChamp13.hidden = false;
      this.ucChamp13.includeToGetFormData = true;
      this.ucChamp13.inputLimitedToWidth = false;
      this.ucChamp13.label = null;
      this.ucChamp13.libLORROZA = "";
      this.ucChamp13.listItems = null;
      this.ucChamp13.Location = new System.Drawing.Point(787, 643);
      this.ucChamp13.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp13.mask = null;
      this.ucChamp13.maxLength = 0;
      this.ucChamp13.Name = "ucChamp13";
      this.ucChamp13.required = false;
      this.ucChamp13.RG_Validation = "";
      this.ucChamp13.Size = new System.Drawing.Size(130, 23);
      this.ucChamp13.TabIndex = 48;
      this.ucChamp13.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp13.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp13.ucWarning = null;
      // 
      // ucChamp5
      // 
      this.ucChamp5.alwaysDropped = false;
      this.ucChamp5.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp5.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp5.BackColor = System.Drawing.Color.White;
      this.ucChamp5.blancSiZero = true;
      this.ucChamp5.border = false;
      this.ucChamp5.borderColor = System.Drawing.Color.Black;
      this.ucChamp5.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp5.codeChamp = "P85=-NUM686";
      this.ucChamp5.codeChampXML = "chargesfinancieres.dotationsauxamortissementsetauxprovisions";
      this.ucChamp5.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
      this.ucChamp5.Enabled = false;
      this.ucChamp5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp5.helpText = null;
      this.ucChamp5.hidden = false;
      this.ucChamp5.includeToGetFormData = true;
      this.ucChamp5.inputLimitedToWidth = false;
      this.ucChamp5.label = null;
      this.ucChamp5.libLORROZA = "";
      this.ucChamp5.listItems = null;
      this.ucChamp5.Location = new System.Drawing.Point(787, 467);
      this.ucChamp5.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp5.mask = null;
      this.ucChamp5.maxLength = 0;
      this.ucChamp5.Name = "ucChamp5";
      this.ucChamp5.required = false;
      this.ucChamp5.RG_Validation = "";
      this.ucChamp5.Size = new System.Drawing.Size(130, 23);
      this.ucChamp5.TabIndex = 42;
      this.ucChamp5.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp5.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp5.ucWarning = null;
      // 
      // ucChamp6
      // 
      this.ucChamp6.alwaysDropped = false;
      this.ucChamp6.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
      this.ucChamp6.blancSiZero = true;
      this.ucChamp6.border = false;
      this.ucChamp6.borderColor = System.Drawing.Color.Black;
      this.ucChamp6.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp6.codeChamp = "P84=-NUM66";
      this.ucChamp6.codeChampXML = "chargesfinancieres.charges";
      this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
      this.ucChamp6.Enabled = false;
      this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp6.helpText = null;
      this.ucChamp6.hidden = false;
      this.ucChamp6.includeToGetFormData = true;
      this.ucChamp6.inputLimitedToWidth = false;
      this.ucChamp6.label = null;
      this.ucChamp6.libLORROZA = "";
      this.ucChamp6.listItems = null;
      this.ucChamp6.Location = new System.Drawing.Point(787, 442);
      this.ucChamp6.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp6.mask = null;
      this.ucChamp6.maxLength = 0;
      this.ucChamp6.Name = "ucChamp6";
      this.ucChamp6.required = false;
      this.ucChamp6.RG_Validation = "";
      this.ucChamp6.Size = new System.Drawing.Size(130, 23);
      this.ucChamp6.TabIndex = 41;
      this.ucChamp6.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp6.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp6.ucWarning = null;
      // 
      // ucChamp2
      // 
      this.ucChamp2.alwaysDropped = false;
      this.ucChamp2.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp2.blancSiZero = true;
      this.ucChamp2.border = false;
      this.ucChamp2.borderColor = System.Drawing.Color.Black;
      this.ucChamp2.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp2.codeChamp = "TOT_F3_1=P81+P82+P83";
      this.ucChamp2.codeChampXML = "produitsfinanciers.total";
      this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp2.Enabled = false;
      this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp2.helpText = null;
      this.ucChamp2.hidden = false;
      this.ucChamp2.includeToGetFormData = true;
      this.ucChamp2.inputLimitedToWidth = false;
      this.ucChamp2.label = null;
      this.ucChamp2.libLORROZA = "";
      this.ucChamp2.listItems = null;
      this.ucChamp2.Location = new System.Drawing.Point(787, 408);
      this.ucChamp2.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp2.mask = null;
      this.ucChamp2.maxLength = 0;
      this.ucChamp2.Name = "ucChamp2";
      this.ucChamp2.required = false;
      this.ucChamp2.RG_Validation = "";
      this.ucChamp2.Size = new System.Drawing.Size(130, 23);
      this.ucChamp2.TabIndex = 40;
      this.ucChamp2.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp2.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp2.ucWarning = null;
      // 
      // ucChamp1
      // 
      this.ucChamp1.alwaysDropped = false;
      this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
      this.ucChamp1.blancSiZero = true;
      this.ucChamp1.border = false;
      this.ucChamp1.borderColor = System.Drawing.Color.Black;
      this.ucChamp1.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp1.codeChamp = "P83=NUM796";
      this.ucChamp1.codeChampXML = "produitsfinanciers.transfertdecharges";
      this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
      this.ucChamp1.Enabled = false;
      this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp1.helpText = null;
      this.ucChamp1.hidden = false;
      this.ucChamp1.includeToGetFormData = true;
      this.ucChamp1.inputLimitedToWidth = false;
      this.ucChamp1.label = null;
      this.ucChamp1.libLORROZA = "";
      this.ucChamp1.listItems = null;
      this.ucChamp1.Location = new System.Drawing.Point(787, 383);
      this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp1.mask = null;
      this.ucChamp1.maxLength = 0;
      this.ucChamp1.Name = "ucChamp1";
      this.ucChamp1.required = false;
      this.ucChamp1.RG_Validation = "";
      this.ucChamp1.Size = new System.Drawing.Size(130, 23);
      this.ucChamp1.TabIndex = 39;
      this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp1.ucWarning = null;
      // 
      // ucChamp4
      // 
      this.ucChamp4.alwaysDropped = false;
      this.ucChamp4.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp4.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp4.BackColor = System.Drawing.Color.White;
      this.ucChamp4.blancSiZero = true;
      this.ucChamp4.border = false;
      this.ucChamp4.borderColor = System.Drawing.Color.Black;
      this.ucChamp4.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp4.codeChamp = "P82=NUM786";
      this.ucChamp4.codeChampXML = "produitsfinanciers.reprisesuramortissementsetprovisions";
      this.ucChamp4.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
      this.ucChamp4.Enabled = false;
      this.ucChamp4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp4.helpText = null;
      this.ucChamp4.hidden = false;
      this.ucChamp4.includeToGetFormData = true;
      this.ucChamp4.inputLimitedToWidth = false;
      this.ucChamp4.label = null;
      this.ucChamp4.libLORROZA = "";
      this.ucChamp4.listItems = null;
      this.ucChamp4.Location = new System.Drawing.Point(787, 360);
      this.ucChamp4.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp4.mask = null;
      this.ucChamp4.maxLength = 0;
      this.ucChamp4.Name = "ucChamp4";
      this.ucChamp4.required = false;
      this.ucChamp4.RG_Validation = "";
      this.ucChamp4.Size = new System.Drawing.Size(130, 23);
      this.ucChamp4.TabIndex = 38;
      this.ucChamp4.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp4.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp4.ucWarning = null;
      // 
      // ucChamp3
      // 
      this.ucChamp3.alwaysDropped = false;
      this.ucChamp3.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp3.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
      this.ucChamp3.blancSiZero = true;
      this.ucChamp3.border = false;
      this.ucChamp3.borderColor = System.Drawing.Color.Black;
      this.ucChamp3.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp3.codeChamp = "P81=NUM76";
      this.ucChamp3.codeChampXML = "produitsfinanciers.produits";
      this.ucChamp3.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
      this.ucChamp3.Enabled = false;
      this.ucChamp3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp3.helpText = null;
      this.ucChamp3.hidden = false;
      this.ucChamp3.includeToGetFormData = true;
      this.ucChamp3.inputLimitedToWidth = false;
      this.ucChamp3.label = null;
      this.ucChamp3.libLORROZA = "";
      this.ucChamp3.listItems = null;
      this.ucChamp3.Location = new System.Drawing.Point(787, 335);
      this.ucChamp3.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp3.mask = null;
      this.ucChamp3.maxLength = 0;
      this.ucChamp3.Name = "ucChamp3";
      this.ucChamp3.required = false;
      this.ucChamp3.RG_Validation = "";
      this.ucChamp3.Size = new System.Drawing.Size(130, 23);
      this.ucChamp3.TabIndex = 37;
      this.ucChamp3.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp3.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp3.ucWarning = null;
      // 
      // ucChamp7
      // 
      this.ucChamp7.alwaysDropped = false;
      this.ucChamp7.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp7.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp7.blancSiZero = true;
      this.ucChamp7.border = false;
      this.ucChamp7.borderColor = System.Drawing.Color.Black;
      this.ucChamp7.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp7.codeChamp = "TOT_F3_2=P84+P85";
      this.ucChamp7.codeChampXML = "chargesfinancieres.total";
      this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp7.Enabled = false;
      this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp7.helpText = null;
      this.ucChamp7.hidden = false;
      this.ucChamp7.includeToGetFormData = true;
      this.ucChamp7.inputLimitedToWidth = false;
      this.ucChamp7.label = null;
      this.ucChamp7.libLORROZA = "";
      this.ucChamp7.listItems = null;
      this.ucChamp7.Location = new System.Drawing.Point(787, 493);
      this.ucChamp7.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp7.mask = null;
      this.ucChamp7.maxLength = 0;
      this.ucChamp7.Name = "ucChamp7";
      this.ucChamp7.required = false;
      this.ucChamp7.RG_Validation = "";
      this.ucChamp7.Size = new System.Drawing.Size(130, 23);
      this.ucChamp7.TabIndex = 43;
      this.ucChamp7.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp7.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp7.ucWarning = null;
      // 
      // ucChamp8
      // 
      this.ucChamp8.alwaysDropped = false;
      this.ucChamp8.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp8.blancSiZero = true;
      this.ucChamp8.border = false;
      this.ucChamp8.borderColor = System.Drawing.Color.Black;
      this.ucChamp8.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp8.codeChamp = "TOT_F3_3=TOT_F3_1-TOT_F3_2";
      this.ucChamp8.codeChampXML = "resultatfinancier";
      this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp8.Enabled = false;
      this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp8.helpText = null;
      this.ucChamp8.hidden = false;
      this.ucChamp8.includeToGetFormData = true;
      this.ucChamp8.inputLimitedToWidth = false;
      this.ucChamp8.label = null;
      this.ucChamp8.libLORROZA = "";
      this.ucChamp8.listItems = null;
      this.ucChamp8.Location = new System.Drawing.Point(787, 534);
      this.ucChamp8.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp8.mask = null;
      this.ucChamp8.maxLength = 0;
      this.ucChamp8.Name = "ucChamp8";
      this.ucChamp8.required = false;
      this.ucChamp8.RG_Validation = "";
      this.ucChamp8.Size = new System.Drawing.Size(130, 23);
      this.ucChamp8.TabIndex = 44;
      this.ucChamp8.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp8.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp8.ucWarning = null;
      // 
      // ucChamp9
      // 
      this.ucChamp9.alwaysDropped = false;
      this.ucChamp9.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp9.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp9.blancSiZero = true;
      this.ucChamp9.border = false;
      this.ucChamp9.borderColor = System.Drawing.Color.Black;
      this.ucChamp9.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp9.codeChamp = "TOT_F3_4=TOT_F1+TOT_F3_1";
      this.ucChamp9.codeChampXML = "produitscourants";
      this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp9.Enabled = false;
      this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp9.helpText = null;
      this.ucChamp9.hidden = false;
      this.ucChamp9.includeToGetFormData = true;
      this.ucChamp9.inputLimitedToWidth = false;
      this.ucChamp9.label = null;
      this.ucChamp9.libLORROZA = "";
      this.ucChamp9.listItems = null;
      this.ucChamp9.Location = new System.Drawing.Point(787, 559);
      this.ucChamp9.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp9.mask = null;
      this.ucChamp9.maxLength = 0;
      this.ucChamp9.Name = "ucChamp9";
      this.ucChamp9.required = false;
      this.ucChamp9.RG_Validation = "";
      this.ucChamp9.Size = new System.Drawing.Size(130, 23);
      this.ucChamp9.TabIndex = 45;
      this.ucChamp9.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp9.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp9.ucWarning = null;
      // 
      // ucChamp10
      // 
      this.ucChamp10.alwaysDropped = false;
      this.ucChamp10.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp10.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp10.blancSiZero = true;
      this.ucChamp10.border = false;
      this.ucChamp10.borderColor = System.Drawing.Color.Black;
      this.ucChamp10.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp10.codeChamp = "TOT_F3_5=TOT_F2+TOT_F3_2";
      this.ucChamp10.codeChampXML = "chargescourantes";
      this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp10.Enabled = false;
      this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp10.helpText = null;
      this.ucChamp10.hidden = false;
      this.ucChamp10.includeToGetFormData = true;
      this.ucChamp10.inputLimitedToWidth = false;
      this.ucChamp10.label = null;
      this.ucChamp10.libLORROZA = "";
      this.ucChamp10.listItems = null;
      this.ucChamp10.Location = new System.Drawing.Point(787, 585);
      this.ucChamp10.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp10.mask = null;
      this.ucChamp10.maxLength = 0;
      this.ucChamp10.Name = "ucChamp10";
      this.ucChamp10.required = false;
      this.ucChamp10.RG_Validation = "";
      this.ucChamp10.Size = new System.Drawing.Size(130, 23);
      this.ucChamp10.TabIndex = 46;
      this.ucChamp10.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp10.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp10.ucWarning = null;
      // 
      // ucChamp11
      // 
      this.ucChamp11.alwaysDropped = false;
      this.ucChamp11.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp11.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp11.blancSiZero = true;
      this.ucChamp11.border = false;
      this.ucChamp11.borderColor = System.Drawing.Color.Black;
      this.ucChamp11.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp11.codeChamp = "TOT_F3_6=TOT_F1-TOT_F2+TOT_F3_1-TOT_F3_2";
      this.ucChamp11.codeChampXML = "resultatcourant";
      this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp11.Enabled = false;
      this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp11.helpText = null;
      this.ucChamp11.hidden = false;
      this.ucChamp11.includeToGetFormData = true;
      this.ucChamp11.inputLimitedToWidth = false;
      this.ucChamp11.label = null;
      this.ucChamp11.libLORROZA = "";
      this.ucChamp11.listItems = null;
      this.ucChamp11.Location = new System.Drawing.Point(787, 617);
      this.ucChamp11.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp11.mask = null;
      this.ucChamp11.maxLength = 0;
      this.ucChamp11.Name = "ucChamp11";
      this.ucChamp11.required = false;
      this.ucChamp11.RG_Validation = "";
      this.ucChamp11.Size = new System.Drawing.Size(130, 23);
      this.ucChamp11.TabIndex = 47;
      this.ucChamp11.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp11.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp11.ucWarning = null;
      // 
      // ucChamp15
      // 
      this.ucChamp15.alwaysDropped = false;
      this.ucChamp15.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp15.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp15.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp15.blancSiZero = true;
      this.ucChamp15.border = false;
      this.ucChamp15.borderColor = System.Drawing.Color.Black;
      this.ucChamp15.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp15.codeChamp = "TOT_F3_7=P86+P87+P88";
      this.ucChamp15.codeChampXML = "produitsexceptionnels.total";
      this.ucChamp15.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp15.Enabled = false;
      this.ucChamp15.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp15.helpText = null;
      this.ucChamp15.hidden = false;
      this.ucChamp15.includeToGetFormData = true;
      this.ucChamp15.inputLimitedToWidth = false;
      this.ucChamp15.label = null;
      this.ucChamp15.libLORROZA = "";
      this.ucChamp15.listItems = null;
      this.ucChamp15.Location = new System.Drawing.Point(787, 717);
      this.ucChamp15.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp15.mask = null;
      this.ucChamp15.maxLength = 0;
      this.ucChamp15.Name = "ucChamp15";
      this.ucChamp15.required = false;
      this.ucChamp15.RG_Validation = "";
      this.ucChamp15.Size = new System.Drawing.Size(130, 23);
      this.ucChamp15.TabIndex = 51;
      this.ucChamp15.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp15.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp15.ucWarning = null;
      // 
      // ucChamp18
      // 
      this.ucChamp18.alwaysDropped = false;
      this.ucChamp18.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp18.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp18.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp18.blancSiZero = true;
      this.ucChamp18.border = false;
      this.ucChamp18.borderColor = System.Drawing.Color.Black;
      this.ucChamp18.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp18.codeChamp = "TOT_F3_8=P89+P90";
      this.ucChamp18.codeChampXML = "chargesexceptionnels.total";
      this.ucChamp18.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp18.Enabled = false;
      this.ucChamp18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp18.helpText = null;
      this.ucChamp18.hidden = false;
      this.ucChamp18.includeToGetFormData = true;
      this.ucChamp18.inputLimitedToWidth = false;
      this.ucChamp18.label = null;
      this.ucChamp18.libLORROZA = "";
      this.ucChamp18.listItems = null;
      this.ucChamp18.Location = new System.Drawing.Point(787, 815);
      this.ucChamp18.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp18.mask = null;
      this.ucChamp18.maxLength = 0;
      this.ucChamp18.Name = "ucChamp18";
      this.ucChamp18.required = false;
      this.ucChamp18.RG_Validation = "";
      this.ucChamp18.Size = new System.Drawing.Size(130, 23);
      this.ucChamp18.TabIndex = 54;
      this.ucChamp18.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp18.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp18.ucWarning = null;
      // 
      // ucChamp19
      // 
      this.ucChamp19.alwaysDropped = false;
      this.ucChamp19.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp19.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp19.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp19.blancSiZero = true;
      this.ucChamp19.border = false;
      this.ucChamp19.borderColor = System.Drawing.Color.Black;
      this.ucChamp19.casse = TALDERA.ucChamp.casseEnum.minuscule;
      this.ucChamp19.codeChamp = "TOT_F3_9=TOT_F3_7-TOT_F3_8";
      this.ucChamp19.codeChampXML = "resultatexceptionnel";
      this.ucChamp19.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp19.Enabled = false;
      this.ucChamp19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp19.helpText = null;
      this.ucChamp19.hidden = false;
      this.ucChamp19.includeToGetFormData = true;
      this.ucChamp19.inputLimitedToWidth = false;
      this.ucChamp19.label = null;
      this.ucChamp19.libLORROZA = "";
      this.ucChamp19.listItems = null;
      this.ucChamp19.Location = new System.Drawing.Point(787, 849);
      this.ucChamp19.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp19.mask = null;
      this.ucChamp19.maxLength = 0;
      this.ucChamp19.Name = "ucChamp19";
      this.ucChamp19.required = false;
      this.ucChamp19.RG_Validation = "";
      this.ucChamp19.Size = new System.Drawing.Size(130, 23);
      this.ucChamp19.TabIndex = 55;
      this.ucChamp19.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp19.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp19.ucWarning = null;
      // 
      // ucChamp22
      // 
      this.ucChamp22.alwaysDropped = false;
      this.ucChamp22.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp22.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp22.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp22.blancSiZero = true;
      this.ucChamp22.border = false;
      this.ucChamp22.borderColor = System.Drawing.Color.Black;
      this.ucChamp22.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp22.codeChamp = "TOT_F3_10=TOT_F1+TOT_F3_1+TOT_F3_7";
      this.ucChamp22.codeChampXML = "totaldesproduits";
      this.ucChamp22.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp22.Enabled = false;
      this.ucChamp22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp22.helpText = null;
      this.ucChamp22.hidden = false;
      this.ucChamp22.includeToGetFormData = true;
      this.ucChamp22.inputLimitedToWidth = false;
      this.ucChamp22.label = null;
      this.ucChamp22.libLORROZA = "";
      this.ucChamp22.listItems = null;
      this.ucChamp22.Location = new System.Drawing.Point(787, 958);
      this.ucChamp22.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp22.mask = null;
      this.ucChamp22.maxLength = 0;
      this.ucChamp22.Name = "ucChamp22";
      this.ucChamp22.required = false;
      this.ucChamp22.RG_Validation = "";
      this.ucChamp22.Size = new System.Drawing.Size(130, 23);
      this.ucChamp22.TabIndex = 58;
      this.ucChamp22.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp22.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp22.ucWarning = null;
      // 
      // ucChamp23
      // 
      this.ucChamp23.alwaysDropped = false;
      this.ucChamp23.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp23.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp23.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp23.blancSiZero = true;
      this.ucChamp23.border = false;
      this.ucChamp23.borderColor = System.Drawing.Color.Black;
      this.ucChamp23.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp23.codeChamp = "TOT_F3_11=TOT_F2+TOT_F3_2+TOT_F3_8+P91+P92";
      this.ucChamp23.codeChampXML = "totaldescharges";
      this.ucChamp23.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp23.Enabled = false;
      this.ucChamp23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp23.helpText = null;
      this.ucChamp23.hidden = false;
      this.ucChamp23.includeToGetFormData = true;
      this.ucChamp23.inputLimitedToWidth = false;
      this.ucChamp23.label = null;
      this.ucChamp23.libLORROZA = "";
      this.ucChamp23.listItems = null;
      this.ucChamp23.Location = new System.Drawing.Point(787, 1006);
      this.ucChamp23.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp23.mask = null;
      this.ucChamp23.maxLength = 0;
      this.ucChamp23.Name = "ucChamp23";
      this.ucChamp23.required = false;
      this.ucChamp23.RG_Validation = "";
      this.ucChamp23.Size = new System.Drawing.Size(130, 23);
      this.ucChamp23.TabIndex = 59;
      this.ucChamp23.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp23.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp23.ucWarning = null;
      // 
      // ucChamp24
      // 
      this.ucChamp24.alwaysDropped = false;
      this.ucChamp24.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp24.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp24.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp24.blancSiZero = true;
      this.ucChamp24.border = false;
      this.ucChamp24.borderColor = System.Drawing.Color.Black;
      this.ucChamp24.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp24.codeChamp = "TOT_F3_12=TOT_F3_10-TOT_F3_11";
      this.ucChamp24.codeChampXML = "resultatdelexercice";
      this.ucChamp24.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp24.Enabled = false;
      this.ucChamp24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp24.helpText = null;
      this.ucChamp24.hidden = false;
      this.ucChamp24.includeToGetFormData = true;
      this.ucChamp24.inputLimitedToWidth = false;
      this.ucChamp24.label = null;
      this.ucChamp24.libLORROZA = "";
      this.ucChamp24.listItems = null;
      this.ucChamp24.Location = new System.Drawing.Point(787, 1055);
      this.ucChamp24.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp24.mask = null;
      this.ucChamp24.maxLength = 0;
      this.ucChamp24.Name = "ucChamp24";
      this.ucChamp24.required = false;
      this.ucChamp24.RG_Validation = "";
      this.ucChamp24.Size = new System.Drawing.Size(130, 23);
      this.ucChamp24.TabIndex = 60;
      this.ucChamp24.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp24.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp24.ucWarning = null;
      // 
      // ucChamp29
      // 
      this.ucChamp29.alwaysDropped = false;
      this.ucChamp29.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
      this.ucChamp29.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
      this.ucChamp29.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
      this.ucChamp29.blancSiZero = true;
      this.ucChamp29.border = false;
      this.ucChamp29.borderColor = System.Drawing.Color.Black;
      this.ucChamp29.casse = TALDERA.ucChamp.casseEnum.majuscule;
      this.ucChamp29.codeChamp = "TOT_F3_13=TOT_F3_12+P93+P94+P95+P96";
      this.ucChamp29.codeChampXML = "resultatprofessionnel";
      this.ucChamp29.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
      this.ucChamp29.Enabled = false;
      this.ucChamp29.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
      this.ucChamp29.helpText = null;
      this.ucChamp29.hidden = false;
      this.ucChamp29.includeToGetFormData = true;
      this.ucChamp29.inputLimitedToWidth = false;
      this.ucChamp29.label = null;
      this.ucChamp29.libLORROZA = "";
      this.ucChamp29.listItems = null;
      this.ucChamp29.Location = new System.Drawing.Point(787, 1248);
      this.ucChamp29.Margin = new System.Windows.Forms.Padding(0);
      this.ucChamp29.mask = null;
      this.ucChamp29.maxLength = 0;
      this.ucChamp29.Name = "ucChamp29";
      this.ucChamp29.required = false;
      this.ucChamp29.RG_Validation = "";
      this.ucChamp29.Size = new System.Drawing.Size(130, 23);
      this.ucChamp29.TabIndex = 65;
      this.ucChamp29.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
      this.ucChamp29.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
      this.ucChamp29.ucWarning = null;
      // 
      // ucHeaderFields1
      // 
      this.ucHeaderFields1.BackColor = System.Drawing.Color.White;
      this.ucHeaderFields1.canEdit = false;
      this.ucHeaderFields1.Location = new System.Drawing.Point(52, 173);
      this.ucHeaderFields1.Name = "ucHeaderFields1";
      this.ucHeaderFields1.Size = new System.Drawing.Size(874, 32);
      this.ucHeaderFields1.TabIndex = 23;
      // 
      // imageList1
      // 
      this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
      this.imageList1.TransparentColor = System.Drawing.Color.Fuchsia;
      this.imageList1.Images.SetKeyName(0, "Information.bmp");
      this.imageList1.Images.SetKeyName(1, "Help.bmp");
      this.imageList1.Images.SetKeyName(2, "Refresh.bmp");
      this.imageList1.Images.SetKeyName(3, "Flag_blue.bmp");
      this.imageList1.Images.SetKeyName(4, "Input.bmp");
      // 
      // ucPageHuit
      // 
      this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
      this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
      this.AutoScroll = true;
      this.BackColor = System.Drawing.Color.Gray;
      this.Controls.Add(this.panel2);
      this.Name = "ucPageHuit";
      this.Size = new System.Drawing.Size(966, 1408);
      this.SizeChanged += new System.EventHandler(this.ucPageHuit_SizeChanged);
      this.panel2.ResumeLayout(false);
      this.panel1.ResumeLayout(false);
      this.panel1.PerformLayout();
      this.ResumeLayout(false);

     }

     #endregion
     private void ucPageHuit_SizeChanged(object sender, EventArgs e)
     {
      if (this.Width > panel2.Width) panel2.Left = (this.Width - panel2.Width) / 2 - 10;
      else panel2.Left = 0;
     }
     private Panel panel2;

     public Panel panel1;
     private ucChamp ucChamp9;
     private ucChamp ucChamp8;
     private ucChamp ucChamp7;

     private ucChamp ucChamp5;
     private ucChamp ucChamp6;

     private ucChamp ucChamp2;
     private ucChamp ucChamp1;

     private ucChamp ucChamp4;
     private ucChamp ucChamp3;
     private ucHeaderFields ucHeaderFields1;

     private ucChamp ucChamp10;

     private ucChamp ucChamp11;
     private ucChamp ucChamp12;

     private ucChamp ucChamp13;

     private ucChamp ucChamp14;

     private ucChamp ucChamp15;
     private ucChamp ucChamp16;

     private ucChamp ucChamp17;
     private ucChamp ucChamp18;

     private ucChamp ucChamp19;
     private ucChamp ucChamp20;

     private ucChamp ucChamp21;
     private ucChamp ucChamp22;

     private ucChamp ucChamp23;
     private ucChamp ucChamp24;

     private ucChamp ucChamp25;
     private ucChamp ucChamp26;

     private ucChamp ucChamp27;
     private ucChamp ucChamp28;

     private ucChamp ucChamp29;
     private Label label1;
     private ImageList imageList1;

     private Label label2;
     private System.ComponentModel.IContainer components = null;
    }
}
