/*
 * Fakes the reply of a remote EDI service. The constructor takes an operation code and a
 * result-file path, shows the one panel that matches the code and adjusts its wording. The user
 * then picks the reply to simulate. button1_Click turns that choice into key/value entries written
 * through CGlobal.WriteIni into the result file. For transfer and closure codes it also
 * deserializes the request, fills in an answer object from the WebReference types that match
 * CMain.sVersionCDC, and serializes it to a sibling "-AO.xml" file. sCodeOp and fNameResult, set
 * once in the constructor, are the only state the click handler relies on; the other handlers just
 * enable or disable inputs.
 */
#region

using System;
using System.Windows.Forms;
using System.Xml.Serialization;
using System.Xml;
using System.IO;
using System.Text;
using System.Drawing;

#endregion

namespace PmsEdiCdc
{
    /// <summary>
    /// The form returns nothing to its caller in memory. Its output is what button1_Click writes to
    /// the file named by fNameResult and, for transfer and closure codes, to the XML file built
    /// from that name. The form is borderless, has no control box and is not shown in the taskbar,
    /// so the "Continuer" button is the normal way out; the interest and date checks can abort that
    /// path and leave it open.
    /// </summary>
    public class frDEMO : System.Windows.Forms.Form
    {
        private System.Windows.Forms.ImageList imageList1;
        /// <summary>
        /// Container passed to imageList1 when it is created, so disposing it in Dispose also
        /// releases the image list loaded from the form's resources.
        /// </summary>
        private System.ComponentModel.IContainer components;
        /// <summary>
        /// Outer panel that holds the five content panels, the header panel1 and the footer panel2.
        /// The five content panels are all docked Fill inside it and overlap exactly, so the one
        /// the constructor brings to the front is the one the user sees.
        /// </summary>
        private System.Windows.Forms.Panel panel3;
        /// <summary>
        /// Header strip docked at the top, holding the operation title lblOp, the version caption
        /// label1 and the picture.
        /// </summary>
        private System.Windows.Forms.Panel panel1;
        /// <summary>
        /// Public title label. The constructor's switch sets its text on every path, and the
        /// default branch clears it, so the designer text never survives to display time.
        /// </summary>
        public System.Windows.Forms.Label lblOp;
        /// <summary>
        /// Caption in the header; the constructor appends " v" and the value of CMain.sVersionCDC
        /// to the designer text.
        /// </summary>
        private System.Windows.Forms.Label label1;
        /// <summary>
        /// Panel shown for the "HAB" code. It holds the role radio buttons, the session-date box
        /// and the three right flags that button1_Click turns into the HAB section of the result
        /// file.
        /// </summary>
        private System.Windows.Forms.Panel panelHab;
        private System.Windows.Forms.Label label21;
        /// <summary>
        /// Third role choice in panelHab. When checked, the click handler writes identifier
        /// "09876", DN "DN3" and role "SEMI-VALIDEUR" into the HAB section.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton3;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label4;
        /// <summary>
        /// First role choice, checked by default. It writes identifier "12345", DN "DN1" and role
        /// "VALIDEUR". Its CheckedChanged handler ties checkBox1's enabled state to this button.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton1;
        /// <summary>
        /// Second role choice. It writes identifier "67890", DN "DN2" and role "SEMI-VALIDEUR".
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton2;
        private System.Windows.Forms.Label label18;
        private System.Windows.Forms.Label label19;
        private System.Windows.Forms.Label label20;
        private System.Windows.Forms.Label label22;
        /// <summary>
        /// Panel shared by the VRT, VRTMULTI, AO, CLOTURE and ETATCLOTURE codes. Its five radio
        /// buttons form one group: OK, KO, AT, BA and operation failure. For the two closure codes
        /// the constructor rewrites several labels and hides the BA choice.
        /// </summary>
        private System.Windows.Forms.Panel panelVRT;
        private System.Windows.Forms.Label label15;
        private System.Windows.Forms.Label label14;
        private System.Windows.Forms.Label label12;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.Label label8;
        /// <summary>
        /// BA choice, written as state BA with message id "1520". The constructor hides it for the
        /// closure codes, so for those codes it cannot be picked.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton7;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.Label label17;
        private System.Windows.Forms.Panel panel2;
        private System.Windows.Forms.Button button1;
        /// <summary>
        /// AT choice, written as state AT with message id "1530" for transfers, or "1560" for
        /// closures in schema 9.0 and later.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton6;
        /// <summary>
        /// OK choice, checked by default, written as state OK with message id "1500", or "1540" for
        /// closures in 9.0 and later. For the closure codes it also makes button1_Click ask for an
        /// interest amount first.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton4;
        /// <summary>
        /// KO choice, written as state KO with message id "1510", or "1550" for closures in 9.0 and
        /// later, and the fixed complement text about reason XYZ.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton5;
        private System.Windows.Forms.Label label16;
        private System.Windows.Forms.PictureBox pictureBox1;
        /// <summary>
        /// Fourth role choice. It is the only role that also writes seuilDerogatoireValidation =
        /// "1000" into the HAB section.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton8;
        private System.Windows.Forms.Label label23;
        /// <summary>
        /// Failure choice for the habilitation panel. When checked, no MSG entries, no role entries
        /// and no right flags are written, sError becomes "ERR", and the click handler then adds
        /// the unavailability text as EXEERR.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton9;
        private System.Windows.Forms.Label label24;
        /// <summary>
        /// Failure choice for panelVRT. Checking it enables comboBox1, and the click handler then
        /// skips the answer XML entirely and writes only an ERR message built from the combo's
        /// text.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton10;
        private System.Windows.Forms.Label label25;
        private System.Windows.Forms.Label label26;
        /// <summary>
        /// Session-date box for the HAB code. The constructor fills it with today's date as
        /// dd/MM/yyyy. textBox1_Leave re-formats or clears it, and the click handler parses it and
        /// writes it back as yyyy-MM-dd.
        /// </summary>
        private System.Windows.Forms.TextBox textBox1;
        /// <summary>
        /// Drop-down list of failure messages, each written as "code - text". It is enabled only
        /// while radioButton10 is checked, and its Text is split at the first dash to produce IDMSG
        /// and LIBMSG.
        /// </summary>
        private System.Windows.Forms.ComboBox comboBox1;
        /// <summary>
        /// Flag written as forceReauthentification "1" or "0". Once the role selection changes, it
        /// is enabled only while radioButton1 is checked.
        /// </summary>
        private System.Windows.Forms.CheckBox checkBox1;
        private System.Windows.Forms.Label label27;
        /// <summary>
        /// Panel shown for the PLANETE_SEND, STAT_TXT2XML and TDB_TXT2XML codes, offering a simple
        /// OK/KO choice for the send status.
        /// </summary>
        private System.Windows.Forms.Panel panelSend;
        private System.Windows.Forms.Label label28;
        private System.Windows.Forms.Label label29;
        private System.Windows.Forms.Label label31;
        /// <summary>
        /// KO choice for panelSend. Choosing it writes a fixed pipe-separated error string as
        /// EXEERR.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton12;
        private System.Windows.Forms.Label label30;
        /// <summary>
        /// OK choice for panelSend. Choosing it builds EXEERR from two values read back from the
        /// DEM section of the same result file.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton11;
        /// <summary>
        /// Panel shown for the "RMNIBAN" code. It offers one OK reply and four error replies, each
        /// mapped to a fixed EXEERR text.
        /// </summary>
        private System.Windows.Forms.Panel panelIBAN;
        private System.Windows.Forms.Label label38;
        /// <summary>
        /// Error reply labelled "KO 300"; EXEERR gets the "Err:300" message while EXERESULT stays
        /// "OK".
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton17;
        private System.Windows.Forms.Label label37;
        /// <summary>
        /// Error reply labelled "KO 220"; EXEERR gets the "Err:220" message.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton16;
        private System.Windows.Forms.Label label36;
        /// <summary>
        /// Error reply labelled "KO 210"; EXEERR gets the "Err:210" message.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton15;
        private System.Windows.Forms.Label label35;
        /// <summary>
        /// Error reply labelled "KO 100"; EXEERR gets the "Err:100" message.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton14;
        private System.Windows.Forms.Label label34;
        private System.Windows.Forms.Label label33;
        /// <summary>
        /// OK reply for RMNIBAN. It writes a fixed list of two offices with their accounts into
        /// OFFICE and ACCOUNT sections.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton13;
        private System.Windows.Forms.Label label32;
        private System.Windows.Forms.Label label40;
        /// <summary>
        /// Checked by default; written as ouvertureCptDCN "Oui" or "Non" when habilitation does not
        /// fail.
        /// </summary>
        private System.Windows.Forms.CheckBox checkBox3;
        private System.Windows.Forms.Label label39;
        /// <summary>
        /// Checked by default; written as clotureAff "Oui" or "Non" when habilitation does not
        /// fail.
        /// </summary>
        private System.Windows.Forms.CheckBox checkBox2;
        /// <summary>
        /// Panel shown for the "VERIFIBAN" code. It offers a "1" or "0" verdict, or a failure whose
        /// message is taken from comboBox2.
        /// </summary>
        private System.Windows.Forms.Panel panelVERIFIBAN;
        private System.Windows.Forms.Label label41;
        /// <summary>
        /// Verdict "0". When radioButton20 is not checked and radioButton19 is not checked, IDMSG
        /// is written as "0".
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton18;
        private System.Windows.Forms.Label label42;
        /// <summary>
        /// Verdict "1", checked by default, written as IDMSG "1".
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton19;
        private System.Windows.Forms.Label label43;
        private System.Windows.Forms.Label label44;
        /// <summary>
        /// Failure-message list for VERIFIBAN, in the same "code - text" form as comboBox1 and
        /// split the same way. It is enabled only while radioButton20 is checked.
        /// </summary>
        private System.Windows.Forms.ComboBox comboBox2;
        private System.Windows.Forms.Label label45;
        /// <summary>
        /// Failure choice for panelVERIFIBAN; checking it enables and focuses comboBox2.
        /// </summary>
        private System.Windows.Forms.RadioButton radioButton20;
        /// <summary>
        /// Operation code given to the constructor. It selects the visible panel and the wording
        /// there, and button1_Click switches on it. A code matching no case still ends with
        /// EXERESULT "OK" written and the form closed.
        /// </summary>
        private string sCodeOp = "";
        /// <summary>
        /// Path of the key/value result file that every CGlobal.WriteIni call targets. The XML
        /// answer path is derived from it by dropping its last four characters and adding
        /// "-AO.xml", so "res.ini" becomes "res-AO.xml". It therefore needs at least four
        /// characters.
        /// </summary>
        private string fNameResult = "";
        /// <summary>
        /// Companion form created along with this one and closed right after it at the end of
        /// button1_Click.
        /// </summary>
        public frTrans frScreen = new frTrans();

        /// <summary>
        /// Builds the simulation screen for one operation. sCode picks the panel and title, and
        /// sFileName is where the reply will be written. Nothing is written to the file here.
        /// </summary>
        public frDEMO(string sCode, string sFileName)
        {
            // Requis pour la prise en charge du Concepteur Windows Forms
            InitializeComponent();

            // Appends the schema version, so with CMain.sVersionCDC = "11.5" the caption ends in "
            // v11.5". The same value later chooses which WebReference types build the answer.
            label1.Text = label1.Text + " v" + CMain.sVersionCDC;

            // Replaces the designer's fixed sample date with today's date, in the dd/MM/yyyy form
            // that textBox1_Leave also produces.
            textBox1.Text = DateTime.Now.ToString("dd/MM/yyyy");
            // Both failure lists start disabled, because their radio buttons start unchecked.
            // Selecting index 0 ensures each combo's Text is never empty when button1_Click reads
            // it.
            comboBox1.Enabled = false;
            comboBox1.SelectedIndex = 0;
            comboBox2.Enabled = false;
            comboBox2.SelectedIndex = 0;
            // Both values are kept in fields because button1_Click runs later and needs them
            // again.
            sCodeOp = sCode;
            fNameResult = sFileName;

            // The two closure codes share panelVRT with transfers but get closure wording. Any
            // other code keeps the transfer wording.
            if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
            {
                // Fills the "?1" placeholder in label5's designer text with a closure phrase.
                label5.Text = label5.Text.Replace("?1", "une demande de clôture d'affaire");
                // Overwrites label8's designer text, which also carries a "?1" placeholder, with a
                // closure-specific sentence.
                label8.Text = "- les intérets resultant de la clôture d'affaire sont comptabilisés.";
                // Clears the three explanation lines of the KO case, which describe transfer
                // bookkeeping and do not apply to a closure.
                label9.Text = "";
                label10.Text = "";
                label11.Text = "";
                // Replaces the AT explanation with closure wording: nothing is booked until a
                // later answer arrives.
                label16.Text =
                    "- comme l'avis d'opéré n'est ni OK, ni KO, aucun intérêt n'est comptabilisé. Le logiciel comptable effectuera ultérieurement une demande d'avis d'opéré pour cette opération,";
                // Replaces the follow-up line with closure wording: the interest amount from the
                // final answer is what gets booked.
                label13.Text =
                    "- au vu de la réponse OK ou KO qu'il recevra, l'opération sera comptabilisée pour le montant d'intérêts communiqué par la CDC dans l'avis d'opéré.";
                // Hides the BA choice and its three explanation lines. A hidden radio button
                // cannot be clicked, so the BA branches in button1_Click are not reachable for
                // closure codes.
                radioButton7.Visible = false;
                label14.Visible = false;
                label15.Visible = false;
                label17.Visible = false;
            }
            else
            {
                // Transfer wording. label9, label10 and label11 keep their designer text, and
                // radioButton7 stays visible.
                label5.Text = label5.Text.Replace("?1", "une demande de virement");
                label8.Text = "- le virement est comptabilisé,";
                // Sets the AT explanation for transfers; it matches the designer text, so
                // repeating it here keeps the transfer case explicit.
                label16.Text =
                    "- bien que l'avis d'opéré ne soit ni OK, ni KO, le virement est comptabilisé. Le logiciel comptable effectuera ultérieurement une demande d'avis d'opéré pour ce virement,";
                label13.Text =
                    "- au vu de la réponse OK ou KO qu'il recevra, le virement sera eventuellement contre-passé automatiquement en comptabilité.";
            }

            // Maps the code to a title and a panel. All five content panels are docked Fill in the
            // same parent, so BringToFront on one decides what is visible. For an unknown code the
            // title is blank and the panel left on top by the designer order stays visible.
            switch (sCode)
            {
                // Office and bank-details search: panelIBAN with its OK and four error replies.
                case "RMNIBAN":
                    lblOp.Text = "Recherche des coordonnées et des informations bancaires des offices.";
                    panelIBAN.BringToFront();
                    break;
                    
                // The three send codes share panelSend and the same title; button1_Click also
                // handles them in one branch.
                case "PLANETE_SEND":
                case "STAT_TXT2XML":
                case "TDB_TXT2XML":
                    lblOp.Text = "Envoi Tableau de bord / Etat statistiques à Planète";
                    panelSend.BringToFront();
                    break;
                // Habilitation: panelHab with role, session date and right flags.
                case "HAB":
                    lblOp.Text = "Habilitation";
                    panelHab.BringToFront();
                    break;
                // Single and multiple transfers share the validation title and panelVRT;
                // button1_Click treats both like AO.
                case "VRTMULTI":
                case "VRT":
                    lblOp.Text = "Validation d'une demande de virement";
                    panelVRT.BringToFront();
                    break;
                // Answer request for a transfer; same panel as validation, only the title differs.
                case "AO":
                    lblOp.Text = "Avis d'opéré d'une demande de virement";
                    panelVRT.BringToFront();
                    break;
                // Closure validation. The constructor already swapped the wording above; here only
                // the title is set.
                case "CLOTURE":
                    lblOp.Text = "Validation d'une demande de clôture d'affaire";
                    panelVRT.BringToFront();
                    break;
                // Answer request for a closure; same panel and wording as CLOTURE.
                case "ETATCLOTURE":
                    lblOp.Text = "Avis d'opéré d'une demande de clôture d'affaire";
                    panelVRT.BringToFront();
                    break;
                // IBAN/BIC verification: panelVERIFIBAN with a "1"/"0" verdict or a failure.
                case "VERIFIBAN":
                    lblOp.Text = "Vérification d'un IBAN/BIC";
                    panelVERIFIBAN.BringToFront();
                    break;
                // An unknown code gets an empty title and no panel change.
                default:
                    lblOp.Text = "";
                    break;
            }
        }

        /// <summary>
        /// Nettoyage des ressources utilisées.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // Only when called from Dispose() rather than from a finalizer are managed members
            // released; components is null if InitializeComponent never ran.
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            // Base Form disposal must still run in both cases to release the window handle and the
            // child controls.
            base.Dispose(disposing);
        }

        #region Code généré par le Concepteur Windows Form

        /// <summary>
        /// Méthode requise pour la prise en charge du concepteur - ne modifiez pas
        /// le contenu de cette méthode avec l'éditeur de code.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources =
                new System.ComponentModel.ComponentResourceManager(typeof (frDEMO));
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.panel3 = new System.Windows.Forms.Panel();
            this.panelVERIFIBAN = new System.Windows.Forms.Panel();
            this.label41 = new System.Windows.Forms.Label();
            this.radioButton18 = new System.Windows.Forms.RadioButton();
            this.label42 = new System.Windows.Forms.Label();
            this.radioButton19 = new System.Windows.Forms.RadioButton();
            this.label43 = new System.Windows.Forms.Label();
            this.label44 = new System.Windows.Forms.Label();
            this.panelVRT = new System.Windows.Forms.Panel();
            this.comboBox1 = new System.Windows.Forms.ComboBox();
            this.label25 = new System.Windows.Forms.Label();
            this.radioButton10 = new System.Windows.Forms.RadioButton();
            this.label15 = new System.Windows.Forms.Label();
            this.label14 = new System.Windows.Forms.Label();
            this.label12 = new System.Windows.Forms.Label();
            this.label9 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.radioButton7 = new System.Windows.Forms.RadioButton();
            this.radioButton6 = new System.Windows.Forms.RadioButton();
            this.label5 = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.radioButton4 = new System.Windows.Forms.RadioButton();
            this.radioButton5 = new System.Windows.Forms.RadioButton();
            this.label10 = new System.Windows.Forms.Label();
            this.label11 = new System.Windows.Forms.Label();
            this.label16 = new System.Windows.Forms.Label();
            this.label13 = new System.Windows.Forms.Label();
            this.label17 = new System.Windows.Forms.Label();
            this.panelSend = new System.Windows.Forms.Panel();
            this.label31 = new System.Windows.Forms.Label();
            this.radioButton12 = new System.Windows.Forms.RadioButton();
            this.label30 = new System.Windows.Forms.Label();
            this.radioButton11 = new System.Windows.Forms.RadioButton();
            this.label29 = new System.Windows.Forms.Label();
            this.label28 = new System.Windows.Forms.Label();
            this.panelIBAN = new System.Windows.Forms.Panel();
            this.label38 = new System.Windows.Forms.Label();
            this.radioButton17 = new System.Windows.Forms.RadioButton();
            this.label37 = new System.Windows.Forms.Label();
            this.radioButton16 = new System.Windows.Forms.RadioButton();
            this.label36 = new System.Windows.Forms.Label();
            this.radioButton15 = new System.Windows.Forms.RadioButton();
            this.label35 = new System.Windows.Forms.Label();
            this.radioButton14 = new System.Windows.Forms.RadioButton();
            this.label34 = new System.Windows.Forms.Label();
            this.label33 = new System.Windows.Forms.Label();
            this.radioButton13 = new System.Windows.Forms.RadioButton();
            this.label32 = new System.Windows.Forms.Label();
            this.panelHab = new System.Windows.Forms.Panel();
            this.label40 = new System.Windows.Forms.Label();
            this.checkBox3 = new System.Windows.Forms.CheckBox();
            this.label39 = new System.Windows.Forms.Label();
            this.checkBox2 = new System.Windows.Forms.CheckBox();
            this.label27 = new System.Windows.Forms.Label();
            this.checkBox1 = new System.Windows.Forms.CheckBox();
            this.textBox1 = new System.Windows.Forms.TextBox();
            this.label26 = new System.Windows.Forms.Label();
            this.radioButton9 = new System.Windows.Forms.RadioButton();
            this.label24 = new System.Windows.Forms.Label();
            this.radioButton8 = new System.Windows.Forms.RadioButton();
            this.label23 = new System.Windows.Forms.Label();
            this.label21 = new System.Windows.Forms.Label();
            this.radioButton3 = new System.Windows.Forms.RadioButton();
            this.label2 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.label4 = new System.Windows.Forms.Label();
            this.radioButton1 = new System.Windows.Forms.RadioButton();
            this.radioButton2 = new System.Windows.Forms.RadioButton();
            this.label18 = new System.Windows.Forms.Label();
            this.label19 = new System.Windows.Forms.Label();
            this.label20 = new System.Windows.Forms.Label();
            this.label22 = new System.Windows.Forms.Label();
            this.panel2 = new System.Windows.Forms.Panel();
            this.button1 = new System.Windows.Forms.Button();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblOp = new System.Windows.Forms.Label();
            this.label1 = new System.Windows.Forms.Label();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.comboBox2 = new System.Windows.Forms.ComboBox();
            this.label45 = new System.Windows.Forms.Label();
            this.radioButton20 = new System.Windows.Forms.RadioButton();
            this.panel3.SuspendLayout();
            this.panelVERIFIBAN.SuspendLayout();
            this.panelVRT.SuspendLayout();
            this.panelSend.SuspendLayout();
            this.panelIBAN.SuspendLayout();
            this.panelHab.SuspendLayout();
            this.panel2.SuspendLayout();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize) (this.pictureBox1)).BeginInit();
            this.SuspendLayout();
            // 
            // imageList1
            // 
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer) (resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.White;
            this.imageList1.Images.SetKeyName(0, "");
            this.imageList1.Images.SetKeyName(1, "");
            // 
            // panel3
            // 
            this.panel3.BackColor = System.Drawing.Color.LemonChiffon;
            this.panel3.Controls.Add(this.panelVERIFIBAN);
            this.panel3.Controls.Add(this.panelVRT);
            this.panel3.Controls.Add(this.panelHab);
            this.panel3.Controls.Add(this.panelSend);
            this.panel3.Controls.Add(this.panelIBAN);
            this.panel3.Controls.Add(this.panel2);
            this.panel3.Controls.Add(this.panel1);
            this.panel3.Location = new System.Drawing.Point(6, 6);
            this.panel3.Name = "panel3";
            this.panel3.Size = new System.Drawing.Size(788, 588);
            this.panel3.TabIndex = 9;
            // 
            // panelVERIFIBAN
            // 
            this.panelVERIFIBAN.Controls.Add(this.comboBox2);
            this.panelVERIFIBAN.Controls.Add(this.label45);
            this.panelVERIFIBAN.Controls.Add(this.radioButton20);
            this.panelVERIFIBAN.Controls.Add(this.label41);
            this.panelVERIFIBAN.Controls.Add(this.radioButton18);
            this.panelVERIFIBAN.Controls.Add(this.label42);
            this.panelVERIFIBAN.Controls.Add(this.radioButton19);
            this.panelVERIFIBAN.Controls.Add(this.label43);
            this.panelVERIFIBAN.Controls.Add(this.label44);
            this.panelVERIFIBAN.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelVERIFIBAN.Location = new System.Drawing.Point(0, 56);
            this.panelVERIFIBAN.Name = "panelVERIFIBAN";
            this.panelVERIFIBAN.Size = new System.Drawing.Size(788, 468);
            this.panelVERIFIBAN.TabIndex = 18;
            // 
            // label41
            // 
            this.label41.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label41.Location = new System.Drawing.Point(43, 157);
            this.label41.Name = "label41";
            this.label41.Size = new System.Drawing.Size(368, 16);
            this.label41.TabIndex = 9;
            this.label41.Text = "L\'IBAN/BIC n\'est pas valide.";
            // 
            // radioButton18
            // 
            this.radioButton18.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                              System.Drawing.FontStyle.Bold,
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton18.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton18.Location = new System.Drawing.Point(46, 134);
            this.radioButton18.Name = "radioButton18";
            this.radioButton18.Size = new System.Drawing.Size(128, 24);
            this.radioButton18.TabIndex = 8;
            this.radioButton18.Text = "0";
            // 
            // label42
            // 
            this.label42.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label42.Location = new System.Drawing.Point(43, 94);
            this.label42.Name = "label42";
            this.label42.Size = new System.Drawing.Size(368, 16);
            this.label42.TabIndex = 7;
            this.label42.Text = "L\'IBAN/BIC est valide.";
            // 
            // radioButton19
            // 
            this.radioButton19.Checked = true;
            this.radioButton19.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                              System.Drawing.FontStyle.Bold,
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton19.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton19.Location = new System.Drawing.Point(46, 71);
            this.radioButton19.Name = "radioButton19";
            this.radioButton19.Size = new System.Drawing.Size(128, 24);
            this.radioButton19.TabIndex = 6;
            this.radioButton19.TabStop = true;
            this.radioButton19.Text = "1";
            // 
            // label43
            // 
            this.label43.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label43.Location = new System.Drawing.Point(21, 47);
            this.label43.Name = "label43";
            this.label43.Size = new System.Drawing.Size(372, 16);
            this.label43.TabIndex = 5;
            this.label43.Text = "Sélectionnez ci-dessous le réponse souhaitée pour la simulation :";
            // 
            // label44
            // 
            this.label44.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label44.Location = new System.Drawing.Point(21, 14);
            this.label44.Name = "label44";
            this.label44.Size = new System.Drawing.Size(710, 24);
            this.label44.TabIndex = 3;
            this.label44.Text =
                "Lorsque l\'utilisateur valide un IBAN/BIC, il reçoit en réponse 1 ou 0, suivant que l\'IBAN/BIC est valide par rapport au référentiel CDC.\r\n\r\n";
            // 
            // panelVRT
            // 
            this.panelVRT.AutoScroll = true;
            this.panelVRT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panelVRT.Controls.Add(this.comboBox1);
            this.panelVRT.Controls.Add(this.label25);
            this.panelVRT.Controls.Add(this.radioButton10);
            this.panelVRT.Controls.Add(this.label15);
            this.panelVRT.Controls.Add(this.label14);
            this.panelVRT.Controls.Add(this.label12);
            this.panelVRT.Controls.Add(this.label9);
            this.panelVRT.Controls.Add(this.label8);
            this.panelVRT.Controls.Add(this.radioButton7);
            this.panelVRT.Controls.Add(this.radioButton6);
            this.panelVRT.Controls.Add(this.label5);
            this.panelVRT.Controls.Add(this.label6);
            this.panelVRT.Controls.Add(this.label7);
            this.panelVRT.Controls.Add(this.radioButton4);
            this.panelVRT.Controls.Add(this.radioButton5);
            this.panelVRT.Controls.Add(this.label10);
            this.panelVRT.Controls.Add(this.label11);
            this.panelVRT.Controls.Add(this.label16);
            this.panelVRT.Controls.Add(this.label13);
            this.panelVRT.Controls.Add(this.label17);
            this.panelVRT.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelVRT.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular,
                                                         System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.panelVRT.Location = new System.Drawing.Point(0, 56);
            this.panelVRT.Name = "panelVRT";
            this.panelVRT.Size = new System.Drawing.Size(788, 468);
            this.panelVRT.TabIndex = 9;
            // 
            // comboBox1
            // 
            this.comboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBox1.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular,
                                                          System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.comboBox1.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                     ((int) (((byte) (192)))));
            this.comboBox1.Items.AddRange(new object[]
                {
                    "1 - Le service EDI de virement est fermé, veuillez nous excuser de la gêne occasionnée",
                    "3 - Le service EDI de virement DGI est indisponible, veuillez nous excuser de la gêne occasionnée",
                    "4 - Les services EDI sont fermés. Veuillez nous excuser de la gêne occasionnée",
                    "10 - Abonné inconnu, veuillez contacter la hot-line CDCNet Tel : 01 58 50 90 90 (Choix 2)",
                    "12 - Abonné inconnu, [Info DN] veuillez contacter la hot-line CDCNet Tel : 01 58 50 90 90 (Choix 2)",
                    "13 - Abonné inconnu, [Info DN] veuillez contacter la hot-line CDCNet Tel : 01 58 50 90 90 (Choix 2)",
                    "20 - Abonné en liste noire, [Info DN] veuillez contacter la hot-line CDCNet Tel : 01 58 50 90 90 (Choix 2)",
                    "31 - La version de votre logiciel n’est pas à jour. Contactez  votre fournisseur de progiciel",
                    "32 - Le format de votre demande n’est pas valide. Contactez votre fournisseur de logiciel <NOM LOGICIEL> pour plus d’informations. ",
                    "33 - Certains libellés de votre demande contiennent des caractères spéciaux (exemples : dièse, esperluette (&), arobase (@), retour chariot, etc…).",
                    "47 - La chaîne de validation de votre virement est incorrecte, veuillez contacter la hot-line CDCNet Tel : 01 58 50 90 90 (Choix 2)",
                    "48 - Le compte destinataire doit être défini dans CDCNet. La propriété « Virement libre » n’est pas autorisée pour les virements de type DCN / DO. ",
                    "51 - Le compte origine du virement n’est pas défini comme origine de virement dans CDCNet ou n’a pas le droit d’effectuer le type de virement demandé.",
                    "52 - Les comptes destinataires doivent être de même nature : soit tous internes, soit tous externes",
                    "53 - Un compte ne peut être origine et destinataire dans le même virement",
                    "54 - Vous n’êtes pas autorisé à faire des virements internes de plus de [MontantMAXinterne]",
                    "55 - Vous n’êtes pas autorisé à faire des virements externes de plus de [MontantMAXexterne]",
                    "56 - Vous avez déjà atteint la limite de virement interne autorisé ",
                    "57 - Vous avez déjà atteint la limite de virement externe autorisé ",
                    "58 - Le virement doit posséder une date de création égale à la date du jour",
                    "59 - La date d’effet doit être supérieure ou égale à la date de création du virement",
                    "60 - La date d’effet doit intervenir avant 40 jours calendaires",
                    "61 - Le type de virement demandé ne répond pas aux contrôles de cohérence.",
                    "62 - La seule devise acceptée est l’Euro (symbole « EUR »)",
                    "63 - Le montant d’origine de virement doit être égal à la somme des montants destinataires",
                    resources.GetString("comboBox1.Items"),
                    resources.GetString("comboBox1.Items1"),
                    "67 - Ce type de virement ne peut avoir comme destinataire un Compte Hypothèque de la DGI ",
                    "68 - Le format du compte destinataire est incorrect",
                    "70 - Le compte destinataire doit être unique et de type DCN",
                    "71 - Les références de l’affaire associée au virement sont incorrectes",
                    "72 - Le numéro d’affaire associé au virement n’est pas correct",
                    "73 - Si le compte destinataire d’un virement est de type DO, le compte d’origine est de type DCN",
                    "74 - Le nom de l’affaire ne peut être vide ou ne contenir que des espaces",
                    "75 - Le  nom de l'affaire associé au virement n'est pas correct ",
                    "77 - Un virement DCN/DO  a forcément  pour date d'effet la date du jour  ",
                    "78 - La date d’effet choisie est un jour non ouvré. Le prochain jour ouvert est le : <DATE_SEANCE_GEODE au format JJ/MM/AAAA>. ",
                    "80 - L’opération XXX a échoué (problème d’accès à Géode)",
                    "81 - L’opération XXX a échoué (problème d’accès à la base CDCNet)",
                    "85 - Impossible de valider le virement. La date d'effet du virement gros montant est différente de la date du jour ou l'heure actuelle est strictement supérieure à 11h45. ",
                    "86 - Impossible de valider le virement. La date d'effet du virement urgent est différente de la date du jour ou l'heure actuelle est strictement supérieure à 13h45. ",
                    "87 - Le compte destinataire n’est pas présent dans la table des établissements d’hypothèque fournie par la DGI et/ou le numéro SAGES transmis n’est pas valide.",
                    "88 - Dans la cadre d’un virement DGI, la référence du destinataire doit uniquement être composée de chiffres et/ou de lettres.",
                    "89 - Le montant du virement est supérieur strictement au seuil dérogatoire. Une seconde validation autre que la votre est nécessaire. ",
                    "90 - La date d’effet doit être supérieure ou égale à <DATE SEANCE GEODE / Format jj/mm/aaaa> ",
                    "91 - La date d’effet choisie est un jour non ouvré. Veuillez saisir une autre date  ",
                    "99 - Numéro de virement inconnu. Le virement n’existe pas dans la base CDCNet",
                    "100 - Numéro de virement déjà transmis"
                });
            this.comboBox1.Location = new System.Drawing.Point(105, 408);
            this.comboBox1.Name = "comboBox1";
            this.comboBox1.Size = new System.Drawing.Size(592, 21);
            this.comboBox1.TabIndex = 17;
            this.comboBox1.SelectedIndexChanged += new System.EventHandler(this.comboBox1_SelectedIndexChanged);
            // 
            // label25
            // 
            this.label25.BackColor = System.Drawing.Color.Transparent;
            this.label25.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label25.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label25.Location = new System.Drawing.Point(56, 411);
            this.label25.Name = "label25";
            this.label25.Size = new System.Drawing.Size(56, 16);
            this.label25.TabIndex = 16;
            this.label25.Text = "Erreur :";
            // 
            // radioButton10
            // 
            this.radioButton10.BackColor = System.Drawing.Color.Transparent;
            this.radioButton10.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                              ((System.Drawing.FontStyle)
                                                               ((System.Drawing.FontStyle.Bold |
                                                                 System.Drawing.FontStyle.Regular))),
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton10.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton10.Location = new System.Drawing.Point(40, 387);
            this.radioButton10.Name = "radioButton10";
            this.radioButton10.Size = new System.Drawing.Size(320, 24);
            this.radioButton10.TabIndex = 15;
            this.radioButton10.Text = "ECHEC de l\'opération";
            this.radioButton10.UseVisualStyleBackColor = false;
            this.radioButton10.CheckedChanged += new System.EventHandler(this.radioButton10_CheckedChanged);
            // 
            // label15
            // 
            this.label15.BackColor = System.Drawing.Color.Transparent;
            this.label15.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label15.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label15.Location = new System.Drawing.Point(56, 352);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(560, 16);
            this.label15.TabIndex = 14;
            this.label15.Text =
                "- après avoir pris contact avec son chargé de clientèle, l\'utilisateur effectuera une demande d\'avis d\'opéré,";
            // 
            // label14
            // 
            this.label14.BackColor = System.Drawing.Color.Transparent;
            this.label14.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label14.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label14.Location = new System.Drawing.Point(56, 336);
            this.label14.Name = "label14";
            this.label14.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.label14.Size = new System.Drawing.Size(560, 16);
            this.label14.TabIndex = 13;
            this.label14.Text = "- la demande est mise en \"base alerte\" à la CDC,";
            // 
            // label12
            // 
            this.label12.BackColor = System.Drawing.Color.Transparent;
            this.label12.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label12.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label12.Location = new System.Drawing.Point(56, 248);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(608, 16);
            this.label12.TabIndex = 11;
            this.label12.Text = "- la demande est mise en \"attente\" à la CDC,";
            // 
            // label9
            // 
            this.label9.BackColor = System.Drawing.Color.Transparent;
            this.label9.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                       ((System.Drawing.FontStyle)
                                                        ((System.Drawing.FontStyle.Italic |
                                                          System.Drawing.FontStyle.Regular))),
                                                       System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label9.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                  ((int) (((byte) (192)))));
            this.label9.Location = new System.Drawing.Point(56, 120);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(696, 32);
            this.label9.TabIndex = 10;
            this.label9.Text =
                "- les données de l\'avis d\'opéré sont mises à la disposition de votre logiciel de traitement d\'actes qui prend en charge l\'échange Télé@ctes (réquisition, dépôt d\'acte, etc...).";
            // 
            // label8
            // 
            this.label8.BackColor = System.Drawing.Color.Transparent;
            this.label8.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                       ((System.Drawing.FontStyle)
                                                        ((System.Drawing.FontStyle.Italic |
                                                          System.Drawing.FontStyle.Regular))),
                                                       System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label8.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                  ((int) (((byte) (192)))));
            this.label8.Location = new System.Drawing.Point(56, 104);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(560, 16);
            this.label8.TabIndex = 9;
            this.label8.Text = "- ?1 est comptabilisé ,";
            // 
            // radioButton7
            // 
            this.radioButton7.BackColor = System.Drawing.Color.Transparent;
            this.radioButton7.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                             ((System.Drawing.FontStyle)
                                                              ((System.Drawing.FontStyle.Bold |
                                                                System.Drawing.FontStyle.Regular))),
                                                             System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton7.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                        ((int) (((byte) (192)))));
            this.radioButton7.Location = new System.Drawing.Point(40, 315);
            this.radioButton7.Name = "radioButton7";
            this.radioButton7.Size = new System.Drawing.Size(600, 24);
            this.radioButton7.TabIndex = 8;
            this.radioButton7.Text = "BA - Veuillez prendre contact avec votre chargé de clientèle";
            this.radioButton7.UseVisualStyleBackColor = false;
            this.radioButton7.CheckedChanged += new System.EventHandler(this.radioButton7_CheckedChanged);
            // 
            // radioButton6
            // 
            this.radioButton6.BackColor = System.Drawing.Color.Transparent;
            this.radioButton6.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                             ((System.Drawing.FontStyle)
                                                              ((System.Drawing.FontStyle.Bold |
                                                                System.Drawing.FontStyle.Regular))),
                                                             System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton6.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                        ((int) (((byte) (192)))));
            this.radioButton6.Location = new System.Drawing.Point(40, 227);
            this.radioButton6.Name = "radioButton6";
            this.radioButton6.Size = new System.Drawing.Size(600, 24);
            this.radioButton6.TabIndex = 7;
            this.radioButton6.Text = "AT - Votre demande est mis en attente de traitement à la CDC";
            this.radioButton6.UseVisualStyleBackColor = false;
            this.radioButton6.CheckedChanged += new System.EventHandler(this.radioButton6_CheckedChanged);
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                  ((int) (((byte) (192)))));
            this.label5.Location = new System.Drawing.Point(16, 16);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(714, 16);
            this.label5.TabIndex = 2;
            this.label5.Text = "Lorque le logiciel comptable transmet ?1 à CDCNet-EDI,  il reçoit en retour un AVIS D\'OPÉRÉ.";
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                  ((int) (((byte) (192)))));
            this.label6.Location = new System.Drawing.Point(16, 32);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(648, 16);
            this.label6.TabIndex = 3;
            this.label6.Text = "L\'avis d\'opéré est la \"réponse\" de la banque à cette demande.";
            // 
            // label7
            // 
            this.label7.BackColor = System.Drawing.Color.Transparent;
            this.label7.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                  ((int) (((byte) (192)))));
            this.label7.Location = new System.Drawing.Point(16, 56);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(416, 16);
            this.label7.TabIndex = 4;
            this.label7.Text = "Sélectionnez ci-dessous le type d\'avis d\'opéré souhaité pour la simulation :";
            // 
            // radioButton4
            // 
            this.radioButton4.BackColor = System.Drawing.Color.Transparent;
            this.radioButton4.Checked = true;
            this.radioButton4.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                             ((System.Drawing.FontStyle)
                                                              ((System.Drawing.FontStyle.Bold |
                                                                System.Drawing.FontStyle.Regular))),
                                                             System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton4.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                        ((int) (((byte) (192)))));
            this.radioButton4.Location = new System.Drawing.Point(40, 83);
            this.radioButton4.Name = "radioButton4";
            this.radioButton4.Size = new System.Drawing.Size(584, 24);
            this.radioButton4.TabIndex = 5;
            this.radioButton4.TabStop = true;
            this.radioButton4.Text = "OK : Votre demande a bien été pris en charge";
            this.radioButton4.UseVisualStyleBackColor = false;
            this.radioButton4.CheckedChanged += new System.EventHandler(this.radioButton4_CheckedChanged);
            // 
            // radioButton5
            // 
            this.radioButton5.BackColor = System.Drawing.Color.Transparent;
            this.radioButton5.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                             ((System.Drawing.FontStyle)
                                                              ((System.Drawing.FontStyle.Bold |
                                                                System.Drawing.FontStyle.Regular))),
                                                             System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton5.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                        ((int) (((byte) (192)))));
            this.radioButton5.Location = new System.Drawing.Point(40, 155);
            this.radioButton5.Name = "radioButton5";
            this.radioButton5.Size = new System.Drawing.Size(600, 24);
            this.radioButton5.TabIndex = 6;
            this.radioButton5.Text = "KO : Votre demande a été refusée pour le motif XYZ";
            this.radioButton5.UseVisualStyleBackColor = false;
            this.radioButton5.CheckedChanged += new System.EventHandler(this.radioButton5_CheckedChanged);
            // 
            // label10
            // 
            this.label10.BackColor = System.Drawing.Color.Transparent;
            this.label10.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label10.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label10.Location = new System.Drawing.Point(56, 174);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(560, 16);
            this.label10.TabIndex = 9;
            this.label10.Text = "- le virement est comptabilisé et aussitôt contre-passé,";
            this.label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // label11
            // 
            this.label11.BackColor = System.Drawing.Color.Transparent;
            this.label11.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label11.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label11.Location = new System.Drawing.Point(56, 192);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(688, 32);
            this.label11.TabIndex = 10;
            this.label11.Text =
                "- la \"trace\" du virement est donc visible en comptabilité, aussi bien dans le compte bancaire (compte crédité) que dans le compte de tiers d\'où provient le virement (compte débité).";
            // 
            // label16
            // 
            this.label16.BackColor = System.Drawing.Color.Transparent;
            this.label16.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label16.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label16.Location = new System.Drawing.Point(56, 264);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(688, 32);
            this.label16.TabIndex = 11;
            this.label16.Text =
                "- bien que l\'avis d\'opéré ne soit ni OK, ni KO, le virement est comptabilisé. Le logiciel comptable effectuera ultérieurement une demande d\'avis d\'opéré pour ce virement,";
            // 
            // label13
            // 
            this.label13.BackColor = System.Drawing.Color.Transparent;
            this.label13.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label13.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label13.Location = new System.Drawing.Point(56, 296);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(648, 16);
            this.label13.TabIndex = 11;
            this.label13.Text =
                "- au vu de la réponse OK ou KO qu\'il recevra, le virement sera eventuellement contre-passé automatiquement en comptabilité.";
            // 
            // label17
            // 
            this.label17.BackColor = System.Drawing.Color.Transparent;
            this.label17.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label17.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label17.Location = new System.Drawing.Point(56, 368);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(664, 16);
            this.label17.TabIndex = 11;
            this.label17.Text =
                "- l\'opération sera traitée en comptabilité en fonction  la réponse OK ou KO qu\'il recevra, (voir ci-dessus).";
            // 
            // panelSend
            // 
            this.panelSend.Controls.Add(this.label31);
            this.panelSend.Controls.Add(this.radioButton12);
            this.panelSend.Controls.Add(this.label30);
            this.panelSend.Controls.Add(this.radioButton11);
            this.panelSend.Controls.Add(this.label29);
            this.panelSend.Controls.Add(this.label28);
            this.panelSend.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelSend.Location = new System.Drawing.Point(0, 56);
            this.panelSend.Name = "panelSend";
            this.panelSend.Size = new System.Drawing.Size(788, 468);
            this.panelSend.TabIndex = 17;
            // 
            // label31
            // 
            this.label31.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label31.Location = new System.Drawing.Point(43, 157);
            this.label31.Name = "label31";
            this.label31.Size = new System.Drawing.Size(368, 16);
            this.label31.TabIndex = 9;
            this.label31.Text = "L\'envoi a échoué.";
            // 
            // radioButton12
            // 
            this.radioButton12.Checked = true;
            this.radioButton12.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                              System.Drawing.FontStyle.Bold,
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton12.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton12.Location = new System.Drawing.Point(46, 134);
            this.radioButton12.Name = "radioButton12";
            this.radioButton12.Size = new System.Drawing.Size(128, 24);
            this.radioButton12.TabIndex = 8;
            this.radioButton12.TabStop = true;
            this.radioButton12.Text = "KO";
            // 
            // label30
            // 
            this.label30.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label30.Location = new System.Drawing.Point(43, 94);
            this.label30.Name = "label30";
            this.label30.Size = new System.Drawing.Size(368, 16);
            this.label30.TabIndex = 7;
            this.label30.Text = "L\'envoi s\'est bien passé.";
            // 
            // radioButton11
            // 
            this.radioButton11.Checked = true;
            this.radioButton11.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                              System.Drawing.FontStyle.Bold,
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton11.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton11.Location = new System.Drawing.Point(46, 71);
            this.radioButton11.Name = "radioButton11";
            this.radioButton11.Size = new System.Drawing.Size(128, 24);
            this.radioButton11.TabIndex = 6;
            this.radioButton11.TabStop = true;
            this.radioButton11.Text = "OK";
            // 
            // label29
            // 
            this.label29.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label29.Location = new System.Drawing.Point(21, 47);
            this.label29.Name = "label29";
            this.label29.Size = new System.Drawing.Size(312, 16);
            this.label29.TabIndex = 5;
            this.label29.Text = "Sélectionnez ci-dessous le statut souhaité pour la simulation :";
            // 
            // label28
            // 
            this.label28.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label28.Location = new System.Drawing.Point(21, 14);
            this.label28.Name = "label28";
            this.label28.Size = new System.Drawing.Size(571, 24);
            this.label28.TabIndex = 3;
            this.label28.Text =
                "Lorsque l\'utilisateur envoie un tableau de bord ou un état statistiques, il reçoit en réponse le statut de l\'envoi.";
            // 
            // panelIBAN
            // 
            this.panelIBAN.Controls.Add(this.label38);
            this.panelIBAN.Controls.Add(this.radioButton17);
            this.panelIBAN.Controls.Add(this.label37);
            this.panelIBAN.Controls.Add(this.radioButton16);
            this.panelIBAN.Controls.Add(this.label36);
            this.panelIBAN.Controls.Add(this.radioButton15);
            this.panelIBAN.Controls.Add(this.label35);
            this.panelIBAN.Controls.Add(this.radioButton14);
            this.panelIBAN.Controls.Add(this.label34);
            this.panelIBAN.Controls.Add(this.label33);
            this.panelIBAN.Controls.Add(this.radioButton13);
            this.panelIBAN.Controls.Add(this.label32);
            this.panelIBAN.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelIBAN.Location = new System.Drawing.Point(0, 56);
            this.panelIBAN.Name = "panelIBAN";
            this.panelIBAN.Size = new System.Drawing.Size(788, 468);
            this.panelIBAN.TabIndex = 10;
            // 
            // label38
            // 
            this.label38.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label38.Location = new System.Drawing.Point(39, 311);
            this.label38.Name = "label38";
            this.label38.Size = new System.Drawing.Size(368, 16);
            this.label38.TabIndex = 18;
            this.label38.Text = "La requête soumise n\'est pas assez précise";
            // 
            // radioButton17
            // 
            this.radioButton17.Checked = true;
            this.radioButton17.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                              System.Drawing.FontStyle.Bold,
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton17.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton17.Location = new System.Drawing.Point(42, 288);
            this.radioButton17.Name = "radioButton17";
            this.radioButton17.Size = new System.Drawing.Size(128, 24);
            this.radioButton17.TabIndex = 17;
            this.radioButton17.TabStop = true;
            this.radioButton17.Text = "KO 300";
            // 
            // label37
            // 
            this.label37.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label37.Location = new System.Drawing.Point(39, 250);
            this.label37.Name = "label37";
            this.label37.Size = new System.Drawing.Size(606, 32);
            this.label37.TabIndex = 16;
            this.label37.Text =
                "Aucune valeur ne correspond pour les critères d\'affichage ou aucun notaire n\'a donné son autorisation pour la diffusion de informations bancaires";
            // 
            // radioButton16
            // 
            this.radioButton16.Checked = true;
            this.radioButton16.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                              System.Drawing.FontStyle.Bold,
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton16.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton16.Location = new System.Drawing.Point(42, 227);
            this.radioButton16.Name = "radioButton16";
            this.radioButton16.Size = new System.Drawing.Size(128, 24);
            this.radioButton16.TabIndex = 15;
            this.radioButton16.TabStop = true;
            this.radioButton16.Text = "KO 220";
            // 
            // label36
            // 
            this.label36.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label36.Location = new System.Drawing.Point(39, 197);
            this.label36.Name = "label36";
            this.label36.Size = new System.Drawing.Size(368, 16);
            this.label36.TabIndex = 14;
            this.label36.Text = "La requête est mal-formée";
            // 
            // radioButton15
            // 
            this.radioButton15.Checked = true;
            this.radioButton15.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                              System.Drawing.FontStyle.Bold,
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton15.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton15.Location = new System.Drawing.Point(42, 174);
            this.radioButton15.Name = "radioButton15";
            this.radioButton15.Size = new System.Drawing.Size(128, 24);
            this.radioButton15.TabIndex = 13;
            this.radioButton15.TabStop = true;
            this.radioButton15.Text = "KO 210";
            // 
            // label35
            // 
            this.label35.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label35.Location = new System.Drawing.Point(39, 146);
            this.label35.Name = "label35";
            this.label35.Size = new System.Drawing.Size(368, 16);
            this.label35.TabIndex = 12;
            this.label35.Text = "La plate-forme est indisponible";
            // 
            // radioButton14
            // 
            this.radioButton14.Checked = true;
            this.radioButton14.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                              System.Drawing.FontStyle.Bold,
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton14.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton14.Location = new System.Drawing.Point(42, 123);
            this.radioButton14.Name = "radioButton14";
            this.radioButton14.Size = new System.Drawing.Size(128, 24);
            this.radioButton14.TabIndex = 11;
            this.radioButton14.TabStop = true;
            this.radioButton14.Text = "KO 100";
            // 
            // label34
            // 
            this.label34.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label34.Location = new System.Drawing.Point(23, 48);
            this.label34.Name = "label34";
            this.label34.Size = new System.Drawing.Size(312, 16);
            this.label34.TabIndex = 10;
            this.label34.Text = "Sélectionnez ci-dessous le statut souhaité pour la simulation :";
            // 
            // label33
            // 
            this.label33.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label33.Location = new System.Drawing.Point(39, 98);
            this.label33.Name = "label33";
            this.label33.Size = new System.Drawing.Size(368, 16);
            this.label33.TabIndex = 9;
            this.label33.Text = "La demande est correcte et le service a répondu";
            // 
            // radioButton13
            // 
            this.radioButton13.Checked = true;
            this.radioButton13.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                              System.Drawing.FontStyle.Bold,
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton13.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton13.Location = new System.Drawing.Point(42, 75);
            this.radioButton13.Name = "radioButton13";
            this.radioButton13.Size = new System.Drawing.Size(128, 24);
            this.radioButton13.TabIndex = 8;
            this.radioButton13.TabStop = true;
            this.radioButton13.Text = "OK";
            // 
            // label32
            // 
            this.label32.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label32.Location = new System.Drawing.Point(23, 16);
            this.label32.Name = "label32";
            this.label32.Size = new System.Drawing.Size(571, 24);
            this.label32.TabIndex = 4;
            this.label32.Text =
                "Lorsque l\'utilisateur effectue une recherhe d\'IBAN, il peut obtenir différents types d\'erreurs.";
            // 
            // panelHab
            // 
            this.panelHab.AutoScroll = true;
            this.panelHab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panelHab.Controls.Add(this.label40);
            this.panelHab.Controls.Add(this.checkBox3);
            this.panelHab.Controls.Add(this.label39);
            this.panelHab.Controls.Add(this.checkBox2);
            this.panelHab.Controls.Add(this.label27);
            this.panelHab.Controls.Add(this.checkBox1);
            this.panelHab.Controls.Add(this.textBox1);
            this.panelHab.Controls.Add(this.label26);
            this.panelHab.Controls.Add(this.radioButton9);
            this.panelHab.Controls.Add(this.label24);
            this.panelHab.Controls.Add(this.radioButton8);
            this.panelHab.Controls.Add(this.label23);
            this.panelHab.Controls.Add(this.label21);
            this.panelHab.Controls.Add(this.radioButton3);
            this.panelHab.Controls.Add(this.label2);
            this.panelHab.Controls.Add(this.label3);
            this.panelHab.Controls.Add(this.label4);
            this.panelHab.Controls.Add(this.radioButton1);
            this.panelHab.Controls.Add(this.radioButton2);
            this.panelHab.Controls.Add(this.label18);
            this.panelHab.Controls.Add(this.label19);
            this.panelHab.Controls.Add(this.label20);
            this.panelHab.Controls.Add(this.label22);
            this.panelHab.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelHab.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular,
                                                         System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.panelHab.Location = new System.Drawing.Point(0, 56);
            this.panelHab.Name = "panelHab";
            this.panelHab.Size = new System.Drawing.Size(788, 468);
            this.panelHab.TabIndex = 8;
            // 
            // label40
            // 
            this.label40.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label40.Location = new System.Drawing.Point(576, 376);
            this.label40.Name = "label40";
            this.label40.Size = new System.Drawing.Size(104, 17);
            this.label40.TabIndex = 20;
            this.label40.Text = "ouvertureCptDCN";
            // 
            // checkBox3
            // 
            this.checkBox3.Checked = true;
            this.checkBox3.CheckState = System.Windows.Forms.CheckState.Checked;
            this.checkBox3.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                     ((int) (((byte) (192)))));
            this.checkBox3.Location = new System.Drawing.Point(560, 376);
            this.checkBox3.Name = "checkBox3";
            this.checkBox3.Size = new System.Drawing.Size(16, 16);
            this.checkBox3.TabIndex = 19;
            // 
            // label39
            // 
            this.label39.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label39.Location = new System.Drawing.Point(485, 376);
            this.label39.Name = "label39";
            this.label39.Size = new System.Drawing.Size(69, 16);
            this.label39.TabIndex = 18;
            this.label39.Text = "clotureAff";
            // 
            // checkBox2
            // 
            this.checkBox2.Checked = true;
            this.checkBox2.CheckState = System.Windows.Forms.CheckState.Checked;
            this.checkBox2.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                     ((int) (((byte) (192)))));
            this.checkBox2.Location = new System.Drawing.Point(469, 376);
            this.checkBox2.Name = "checkBox2";
            this.checkBox2.Size = new System.Drawing.Size(16, 16);
            this.checkBox2.TabIndex = 17;
            // 
            // label27
            // 
            this.label27.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label27.Location = new System.Drawing.Point(300, 376);
            this.label27.Name = "label27";
            this.label27.Size = new System.Drawing.Size(163, 17);
            this.label27.TabIndex = 16;
            this.label27.Text = "Ré-authentification obligatoire";
            // 
            // checkBox1
            // 
            this.checkBox1.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                     ((int) (((byte) (192)))));
            this.checkBox1.Location = new System.Drawing.Point(284, 376);
            this.checkBox1.Name = "checkBox1";
            this.checkBox1.Size = new System.Drawing.Size(16, 16);
            this.checkBox1.TabIndex = 15;
            // 
            // textBox1
            // 
            this.textBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.textBox1.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular,
                                                         System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.textBox1.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                    ((int) (((byte) (192)))));
            this.textBox1.Location = new System.Drawing.Point(152, 372);
            this.textBox1.Name = "textBox1";
            this.textBox1.Size = new System.Drawing.Size(64, 21);
            this.textBox1.TabIndex = 14;
            this.textBox1.Text = "01/01/2007";
            this.textBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.textBox1.Leave += new System.EventHandler(this.textBox1_Leave);
            // 
            // label26
            // 
            this.label26.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label26.Location = new System.Drawing.Point(16, 376);
            this.label26.Name = "label26";
            this.label26.Size = new System.Drawing.Size(136, 16);
            this.label26.TabIndex = 13;
            this.label26.Text = "Date de séance GEODE : ";
            // 
            // radioButton9
            // 
            this.radioButton9.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                             System.Drawing.FontStyle.Bold,
                                                             System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton9.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                        ((int) (((byte) (192)))));
            this.radioButton9.Location = new System.Drawing.Point(40, 317);
            this.radioButton9.Name = "radioButton9";
            this.radioButton9.Size = new System.Drawing.Size(584, 24);
            this.radioButton9.TabIndex = 12;
            this.radioButton9.Text = "ECHEC d\'habilitation";
            // 
            // label24
            // 
            this.label24.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label24.Location = new System.Drawing.Point(56, 341);
            this.label24.Name = "label24";
            this.label24.Size = new System.Drawing.Size(720, 16);
            this.label24.TabIndex = 11;
            this.label24.Text = "CDCNet-EDI est indisponible, la demande d\'habilitation ne fonctionne pas.";
            // 
            // radioButton8
            // 
            this.radioButton8.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                             System.Drawing.FontStyle.Bold,
                                                             System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton8.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                        ((int) (((byte) (192)))));
            this.radioButton8.Location = new System.Drawing.Point(40, 264);
            this.radioButton8.Name = "radioButton8";
            this.radioButton8.Size = new System.Drawing.Size(584, 24);
            this.radioButton8.TabIndex = 10;
            this.radioButton8.Text = "VALIDEUR  avec limite de montant";
            // 
            // label23
            // 
            this.label23.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label23.Location = new System.Drawing.Point(56, 288);
            this.label23.Name = "label23";
            this.label23.Size = new System.Drawing.Size(720, 16);
            this.label23.TabIndex = 9;
            this.label23.Text =
                "Nestor est autorisé à valider seul les virements inférieurs ou égaux à 1 000 euros. Au delà, il doit être assisté par Pierre, Paul ou Jacques.";
            // 
            // label21
            // 
            this.label21.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Underline))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label21.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label21.Location = new System.Drawing.Point(16, 411);
            this.label21.Name = "label21";
            this.label21.Size = new System.Drawing.Size(64, 16);
            this.label21.TabIndex = 8;
            this.label21.Text = "Remarque :";
            // 
            // radioButton3
            // 
            this.radioButton3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                             System.Drawing.FontStyle.Bold,
                                                             System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton3.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                        ((int) (((byte) (192)))));
            this.radioButton3.Location = new System.Drawing.Point(40, 211);
            this.radioButton3.Name = "radioButton3";
            this.radioButton3.Size = new System.Drawing.Size(600, 24);
            this.radioButton3.TabIndex = 7;
            this.radioButton3.Text = "SEMI-VALIDEUR 2";
            // 
            // label2
            // 
            this.label2.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                  ((int) (((byte) (192)))));
            this.label2.Location = new System.Drawing.Point(16, 16);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(584, 16);
            this.label2.TabIndex = 2;
            this.label2.Text = "L\'utilisateur est invité à saisir le code PIN de sa carte REAL : c\'est authentification.";
            // 
            // label3
            // 
            this.label3.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                  ((int) (((byte) (192)))));
            this.label3.Location = new System.Drawing.Point(16, 40);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(728, 32);
            this.label3.TabIndex = 3;
            this.label3.Text =
                "Une fois l\'utilisateur authentifié, le logiciel comptable interroge CDC-Net afin de connaître les droits de l\'utilisateur (rôle, limite de montants, limite de nombre de virements...)";
            // 
            // label4
            // 
            this.label4.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                  ((int) (((byte) (192)))));
            this.label4.Location = new System.Drawing.Point(16, 80);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(312, 16);
            this.label4.TabIndex = 4;
            this.label4.Text = "Sélectionnez ci-dessous le \"rôle\" souhaité pour la simulation :";
            // 
            // radioButton1
            // 
            this.radioButton1.Checked = true;
            this.radioButton1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                             System.Drawing.FontStyle.Bold,
                                                             System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton1.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                        ((int) (((byte) (192)))));
            this.radioButton1.Location = new System.Drawing.Point(40, 105);
            this.radioButton1.Name = "radioButton1";
            this.radioButton1.Size = new System.Drawing.Size(128, 24);
            this.radioButton1.TabIndex = 5;
            this.radioButton1.TabStop = true;
            this.radioButton1.Text = "VALIDEUR";
            this.radioButton1.CheckedChanged += new System.EventHandler(this.radioButton1_CheckedChanged);
            // 
            // radioButton2
            // 
            this.radioButton2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                             System.Drawing.FontStyle.Bold,
                                                             System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton2.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                        ((int) (((byte) (192)))));
            this.radioButton2.Location = new System.Drawing.Point(40, 158);
            this.radioButton2.Name = "radioButton2";
            this.radioButton2.Size = new System.Drawing.Size(600, 24);
            this.radioButton2.TabIndex = 6;
            this.radioButton2.Text = "SEMI-VALIDEUR 1";
            // 
            // label18
            // 
            this.label18.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label18.Location = new System.Drawing.Point(56, 128);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(368, 16);
            this.label18.TabIndex = 4;
            this.label18.Text = "Pierre est autorisé à valider seul les virements, sans limite de montant.";
            // 
            // label19
            // 
            this.label19.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label19.Location = new System.Drawing.Point(56, 182);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(584, 16);
            this.label19.TabIndex = 4;
            this.label19.Text =
                "Paul ne peut pas valider seul. Il doit être assisté par Pierre ou Jacques (double signature sans limite de montant).";
            // 
            // label20
            // 
            this.label20.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label20.Location = new System.Drawing.Point(56, 235);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(624, 16);
            this.label20.TabIndex = 4;
            this.label20.Text =
                "Jacques ne peut pas valider seul. Il doit être assisté par Pierre ou Paul (double signature sans limite de montant).";
            // 
            // label22
            // 
            this.label22.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        ((System.Drawing.FontStyle)
                                                         ((System.Drawing.FontStyle.Italic |
                                                           System.Drawing.FontStyle.Regular))),
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label22.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label22.Location = new System.Drawing.Point(16, 427);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(688, 32);
            this.label22.TabIndex = 8;
            this.label22.Text = resources.GetString("label22.Text");
            // 
            // panel2
            // 
            this.panel2.BackColor = System.Drawing.Color.Gold;
            this.panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel2.Controls.Add(this.button1);
            this.panel2.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panel2.Location = new System.Drawing.Point(0, 524);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(788, 64);
            this.panel2.TabIndex = 10;
            // 
            // button1
            // 
            this.button1.Anchor = ((System.Windows.Forms.AnchorStyles)
                                   ((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.button1.BackColor = System.Drawing.Color.LemonChiffon;
            this.button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.button1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F,
                                                        System.Drawing.FontStyle.Bold,
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.button1.ForeColor = System.Drawing.Color.Navy;
            this.button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.button1.ImageIndex = 0;
            this.button1.Location = new System.Drawing.Point(688, 16);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(80, 32);
            this.button1.TabIndex = 0;
            this.button1.Text = "Continuer";
            this.button1.UseVisualStyleBackColor = false;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.Gold;
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.lblOp);
            this.panel1.Controls.Add(this.label1);
            this.panel1.Controls.Add(this.pictureBox1);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Top;
            this.panel1.Location = new System.Drawing.Point(0, 0);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(788, 56);
            this.panel1.TabIndex = 1;
            // 
            // lblOp
            // 
            this.lblOp.AutoSize = true;
            this.lblOp.BackColor = System.Drawing.Color.Transparent;
            this.lblOp.Font = new System.Drawing.Font("Arial", 14.25F,
                                                      ((System.Drawing.FontStyle)
                                                       ((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Italic))),
                                                      System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.lblOp.ForeColor = System.Drawing.Color.Navy;
            this.lblOp.Location = new System.Drawing.Point(16, 16);
            this.lblOp.Name = "lblOp";
            this.lblOp.Size = new System.Drawing.Size(118, 23);
            this.lblOp.TabIndex = 1;
            this.lblOp.Text = "Habilitation";
            this.lblOp.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // label1
            // 
            this.label1.Anchor =
                ((System.Windows.Forms.AnchorStyles)
                 ((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.label1.Font = new System.Drawing.Font("Arial", 9F,
                                                       ((System.Drawing.FontStyle)
                                                        ((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Italic))),
                                                       System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label1.ForeColor = System.Drawing.Color.Navy;
            this.label1.Location = new System.Drawing.Point(501, 21);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(202, 20);
            this.label1.TabIndex = 0;
            this.label1.Text = "Simulation CDCNet-EDI";
            this.label1.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // pictureBox1
            // 
            this.pictureBox1.Image = ((System.Drawing.Image) (resources.GetObject("pictureBox1.Image")));
            this.pictureBox1.Location = new System.Drawing.Point(712, 0);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(72, 56);
            this.pictureBox1.TabIndex = 9;
            this.pictureBox1.TabStop = false;
            // 
            // comboBox2
            // 
            this.comboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBox2.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular,
                                                          System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.comboBox2.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                     ((int) (((byte) (192)))));
            this.comboBox2.Items.AddRange(new object[]
                {
                    "1401 - Demande de vérification refusée avec un code erreur 81 (service indisponible)",
                    "1402 - Problème matériel ou logiciel sur le réseau ou le poste client",
                    "1403 - Le profil EDI de l’utilisateur n’est pas à oui\tLa demande refusée avec un code erreur 7(Service EDI fermé)",
                    "1404 - Contrôle de l’IBAN impossible\tLa demande est refusée avec un code erreur X (Service EDI de vérification fermé)",
                    "1405 - Demande refusée avec un  code erreur 31 (la version de votre logiciel n’est pas à jour)",
                    "1406 - Demande refusée avec un code retour 80 (BackOffice CDC indisponible)",
                    "1407 - Demande refusée avec un code retour 600\t(Absence de compte  CAV ou DCN)",
                    "1410 - Erreur 1226 : le contrôle de l'IBAN et BBAN n'a pas été effectué correctement",
                    "1411 - Erreur 1260 : incohérence entre le BIC IBAN fournit",
                    "1412 - Erreur 1261 : le BIC fourni n’est pas un BIC SRD",
                    "1413 - Erreur 1262 : le BIC fourni, n’est pas un BIC file"
                });
            this.comboBox2.Location = new System.Drawing.Point(107, 225);
            this.comboBox2.Name = "comboBox2";
            this.comboBox2.Size = new System.Drawing.Size(592, 21);
            this.comboBox2.TabIndex = 20;
            // 
            // label45
            // 
            this.label45.BackColor = System.Drawing.Color.Transparent;
            this.label45.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                        System.Drawing.FontStyle.Italic,
                                                        System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.label45.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                   ((int) (((byte) (192)))));
            this.label45.Location = new System.Drawing.Point(58, 228);
            this.label45.Name = "label45";
            this.label45.Size = new System.Drawing.Size(56, 16);
            this.label45.TabIndex = 19;
            this.label45.Text = "Erreur :";
            // 
            // radioButton20
            // 
            this.radioButton20.BackColor = System.Drawing.Color.Transparent;
            this.radioButton20.Font = new System.Drawing.Font("Tahoma", 8.25F,
                                                              ((System.Drawing.FontStyle)
                                                               ((System.Drawing.FontStyle.Bold |
                                                                 System.Drawing.FontStyle.Regular))),
                                                              System.Drawing.GraphicsUnit.Point, ((byte) (0)));
            this.radioButton20.ForeColor = System.Drawing.Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))),
                                                                         ((int) (((byte) (192)))));
            this.radioButton20.Location = new System.Drawing.Point(42, 204);
            this.radioButton20.Name = "radioButton20";
            this.radioButton20.Size = new System.Drawing.Size(320, 24);
            this.radioButton20.TabIndex = 18;
            this.radioButton20.Text = "ECHEC de l\'opération";
            this.radioButton20.UseVisualStyleBackColor = false;
            this.radioButton20.CheckedChanged += new System.EventHandler(this.radioButton20_CheckedChanged);
            // 
            // frDEMO
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.BackColor = System.Drawing.Color.Navy;
            this.ClientSize = new System.Drawing.Size(800, 600);
            this.ControlBox = false;
            this.Controls.Add(this.panel3);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frDEMO";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "DORLELIO - CDCNet-EDI";
            this.TransparencyKey = System.Drawing.Color.Red;
            this.panel3.ResumeLayout(false);
            this.panelVERIFIBAN.ResumeLayout(false);
            this.panelVRT.ResumeLayout(false);
            this.panelSend.ResumeLayout(false);
            this.panelIBAN.ResumeLayout(false);
            this.panelHab.ResumeLayout(false);
            this.panelHab.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize) (this.pictureBox1)).EndInit();
            this.ResumeLayout(false);
        }

        #endregion

        #region Action sur bouton VALIDER

        /// <summary>
        /// Writes the simulated reply for sCodeOp into fNameResult, then closes this form and
        /// frScreen. There are two early exits that write nothing and leave the form open:
        /// cancelling the interest dialog for a closure OK, and an unparsable session date for HAB.
        /// Every other path ends by writing EXERESULT from sError.
        /// </summary>
        private void button1_Click(object sender, System.EventArgs e)
        {
            // Stays "OK" on every path except a checked habilitation failure, which sets "ERR". It
            // is written as EXERESULT after the switch, replacing any EXERESULT a branch wrote
            // before.
            string sError = "OK";
            // Interest amount for closure answers. It stays 0 unless the interest dialog supplies
            // a value, and only the 9.0 and later closure branches use it.
            decimal mtInteret = 0;

            // A closure answered OK needs an interest amount before anything is written, so it is
            // asked for first. KO, AT and failure replies skip the dialog and leave mtInteret at
            // 0.
            if ((sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE") && radioButton4.Checked == true)
            {
                // The using block disposes the dialog once its amount has been read.
                using (frInteret oFrInteret = new frInteret())
                {
                    // Modal: execution waits here until the interest dialog closes.
                    oFrInteret.ShowDialog();

                    // Cancelling returns before the wait cursor is set and before any write, so
                    // the result file is untouched and this form stays open for another choice.
                    if (oFrInteret.DialogResult == System.Windows.Forms.DialogResult.Cancel)
                        return;

                    // Reads the amount from the dialog's public field while the dialog object is
                    // still alive, inside the using block.
                    mtInteret = oFrInteret.mtInteret;
                }
            }

            // Wait cursor for the whole write phase. It is reset at the end, or in the HAB
            // date-error path before that path returns.
            this.Cursor = Cursors.WaitCursor;
            // One branch per family of operation codes. A code matching no case writes nothing
            // here and falls through to the final EXERESULT write.
            switch (sCodeOp)
            {
                    #region RMNIBAN

                // The RMNIBAN replies put their status in EXEERR text while writing EXERESULT
                // "OK", so the caller tells success from failure by EXEERR rather than EXERESULT.
                case "RMNIBAN":
                    // The OK reply writes empty EXEERR and ERRCLASS, then a fixed data set of two
                    // offices. The radio buttons share panelIBAN, so exactly one of the following
                    // blocks runs.
                    if (radioButton13.Checked)
                    {
                        CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameResult);
                        CGlobal.WriteIni("EXE", "EXEERR", "", fNameResult);
                        CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameResult);

                        // OFFICE COUNT is "2" to match the two office sections that follow, even
                        // though those sections are numbered 1 and 4 rather than 1 and 2.
                        CGlobal.WriteIni("OFFICE", "COUNT", "2", fNameResult);

                        // Office sections are keyed OFFICEn, and each OFFICEn COUNT gives how many
                        // ACCOUNTn_k sections belong to it: one here, two for the next office.
                        CGlobal.WriteIni("OFFICE1", "CRPCEN", "06039", fNameResult);
                        CGlobal.WriteIni("OFFICE1", "OFFICENAME",
                                         "LAMBERT Henri, MOREAU Claude, FAURE Bernard", fNameResult);
                        CGlobal.WriteIni("OFFICE1", "CORPORATENAME", "LAMBERT et associés", fNameResult);
                        CGlobal.WriteIni("OFFICE1", "LINE4", "12 RUE DES LILAS", fNameResult);
                        CGlobal.WriteIni("OFFICE1", "POSTALCODE", "06400", fNameResult);
                        CGlobal.WriteIni("OFFICE1", "LOCALITY", "CANNES", fNameResult);
                        CGlobal.WriteIni("OFFICE1", "COUNT", "1", fNameResult);
                        // Account sections are named ACCOUNT<office number>_<account number>, so
                        // ACCOUNT1_1 is the only account of OFFICE1.
                        CGlobal.WriteIni("ACCOUNT1_1", "ACCOUNTTYPE", "office", fNameResult);
                        CGlobal.WriteIni("ACCOUNT1_1", "ACCOUNTLABEL", "SCP LAMBERT et associés", fNameResult);
                        CGlobal.WriteIni("ACCOUNT1_1", "ACCOUNTBANKCODE", "40031", fNameResult);
                        CGlobal.WriteIni("ACCOUNT1_1", "ACCOUNTCOUNTERCODE", "00001", fNameResult);
                        CGlobal.WriteIni("ACCOUNT1_1", "ACCOUNTNUMBER", "00000000051", fNameResult);
                        CGlobal.WriteIni("ACCOUNT1_1", "ACCOUNTRIBKEY", "77", fNameResult);
                        CGlobal.WriteIni("ACCOUNT1_1", "ACCOUNTCURRENCY", "EUR", fNameResult);
                        CGlobal.WriteIni("ACCOUNT1_1", "ACCOUNTIBANDECOMPOSITION", "FR7640031000010000000005177",
                                         fNameResult);

                        // Second office, numbered 4. Its COUNT of "2" announces the sections
                        // ACCOUNT4_1 and ACCOUNT4_2 below.
                        CGlobal.WriteIni("OFFICE4", "CRPCEN", "35143", fNameResult);
                        CGlobal.WriteIni("OFFICE4", "OFFICENAME",
                                         "ROUSSEL Yves, GARNIER Luc, PERRIN Sophie, PERRIN-BLANC Agnès",
                                         fNameResult);
                        CGlobal.WriteIni("OFFICE4", "CORPORATENAME", "ROUSSEL et Associés", fNameResult);
                        CGlobal.WriteIni("OFFICE4", "LINE4", "5 QUAI DU PORT", fNameResult);
                        CGlobal.WriteIni("OFFICE4", "POSTALCODE", "35600", fNameResult);
                        CGlobal.WriteIni("OFFICE4", "LOCALITY", "REDON", fNameResult);
                        CGlobal.WriteIni("OFFICE4", "COUNT", "2", fNameResult);
                        // First of the two accounts of OFFICE4, typed "office".
                        CGlobal.WriteIni("ACCOUNT4_1", "ACCOUNTTYPE", "office", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_1", "ACCOUNTLABEL", "SCP ROUSSEL GARNIER PERRIN", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_1", "ACCOUNTBANKCODE", "40978", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_1", "ACCOUNTCOUNTERCODE", "00071", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_1", "ACCOUNTNUMBER", "00000000007", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_1", "ACCOUNTRIBKEY", "42", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_1", "ACCOUNTCURRENCY", "EUR", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_1", "ACCOUNTIBANDECOMPOSITION", "FR7640978000710000000000742",
                                         fNameResult);
                        // Second account of OFFICE4, typed "client", with its own bank code, key
                        // and IBAN.
                        CGlobal.WriteIni("ACCOUNT4_2", "ACCOUNTTYPE", "client", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_2", "ACCOUNTLABEL", "SCP ROUSSEL GARNIER PERRIN", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_2", "ACCOUNTBANKCODE", "40031", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_2", "ACCOUNTCOUNTERCODE", "00001", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_2", "ACCOUNTNUMBER", "00000000007", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_2", "ACCOUNTRIBKEY", "15", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_2", "ACCOUNTCURRENCY", "EUR", fNameResult);
                        CGlobal.WriteIni("ACCOUNT4_2", "ACCOUNTIBANDECOMPOSITION", "FR7640031000010000000000715",
                                         fNameResult);
                    }

                    // Error reply 100. EXERESULT stays "OK", and the error number and text are
                    // carried only in EXEERR as "Err:<number> <text>".
                    if (radioButton14.Checked)
                    {
                        CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameResult);
                        CGlobal.WriteIni("EXE", "EXEERR", "Err:100 Plateforme Planete indisponible", fNameResult);
                    }

                    // Error reply 210, written in the same "Err:<number> <text>" form.
                    if (radioButton15.Checked)
                    {
                        CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameResult);
                        CGlobal.WriteIni("EXE", "EXEERR",
                                         "Err:210 Le nom de l\'office ne peut être constitué que de caractères \'*\' ou d\'espaces",
                                         fNameResult);
                    }

                    // Error reply 220, written in the same form.
                    if (radioButton16.Checked)
                    {
                        CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameResult);
                        CGlobal.WriteIni("EXE", "EXEERR", "Err:220 Aucun office trouvé avec des comptes associés",
                                         fNameResult);
                    }
                    // Error reply 300, written in the same form.
                    if (radioButton17.Checked)
                    {
                        CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameResult);
                        CGlobal.WriteIni("EXE", "EXEERR",
                                         "Err:300 La recherche a remontré un trop grand nombre de réponses, veuillez affiner votre recherche !",
                                         fNameResult);
                    }

                    // Leaving the case here means the final write rewrites EXERESULT with sError,
                    // which is still "OK".
                    break;

                    #endregion

                // The three send codes get one shared simulation of the send status.
                case "PLANETE_SEND":
                case "STAT_TXT2XML":
                case "TDB_TXT2XML":
                    // OK reply. EXEERR is built from the DEM section of the same file, which must
                    // already hold "from" with at least four characters and "UNIQUEID".
                    if (radioButton11.Checked)
                    {
                        CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameResult);
                        // Drops the first four characters of "from" and joins the rest to UNIQUEID
                        // with "_". For example, a "from" of "abcdXY12" with UNIQUEID "7" gives
                        // "XY12_7".
                        CGlobal.WriteIni("EXE", "EXEERR", CGlobal.ReadIni("DEM", "from", "", fNameResult).Substring(4) + "_" + CGlobal.ReadIni("DEM", "UNIQUEID", "", fNameResult), fNameResult);
                    }
                    else
                    {
                        // KO reply. EXERESULT is still "OK", and EXEERR holds a pipe-separated
                        // record: tag, verb, code 100 and message, ending with a trailing "|".
                        CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameResult);
                        CGlobal.WriteIni("EXE", "EXEERR", "ERREURWS|send|100|Plateforme Planete indisponible|", fNameResult);
                    }
                    break;

                    #region HAB

                // Habilitation. The date is checked before anything is written, so a bad date
                // leaves the file untouched.
                case "HAB":
                    DateTime dtDateSeanceGeode;
                    try
                    {
                        // Parsed with the current culture. textBox1_Leave has already re-formatted
                        // it as dd/MM/yyyy, or cleared it if unparsable, and an empty string fails
                        // here.
                        dtDateSeanceGeode = Convert.ToDateTime(textBox1.Text);
                    }
                    catch
                    {
                        // Restores the cursor because this path returns before the common reset at
                        // the end of the handler.
                        this.Cursor = Cursors.Arrow;
                        MessageBox.Show("Date invalide !", @"Simulation CDCNet-EDI", MessageBoxButtons.OK,
                                        MessageBoxIcon.Error);
                        // Selects and focuses the date text so it can be retyped. The form stays
                        // open because Close is never reached.
                        textBox1.SelectAll();
                        textBox1.Select();
                        return;
                    }

                    // Without a failure, the MSG section gets type "HAB" and id "1000", and HAB
                    // DTTC gets the session date as yyyy-MM-dd, so a box reading dd/MM/yyyy is
                    // written year first.
                    if (radioButton9.Checked == false)
                    {
                        CGlobal.WriteIni("MSG", "TYPEMSG", "HAB", fNameResult);
                        CGlobal.WriteIni("MSG", "IDMSG", "1000", fNameResult);
                        CGlobal.WriteIni("MSG", "LIBMSG", "", fNameResult);
                        CGlobal.WriteIni("HAB", "DTTC", dtDateSeanceGeode.ToString("yyyy-MM-dd"), fNameResult);
                    }
                    else
                        sError = "ERR";

                    // The role buttons share panelHab with the failure button, so at most one of
                    // these blocks runs, and none runs when the failure is checked.
                    if (radioButton1.Checked)
                    {
                        CGlobal.WriteIni("HAB", "IDVAL", "12345", fNameResult);
                        CGlobal.WriteIni("HAB", "DN", "DN1", fNameResult);
                        CGlobal.WriteIni("HAB", "NOMVAL", "DUPONT", fNameResult);
                        CGlobal.WriteIni("HAB", "PREVAL", "Pierre", fNameResult);
                        CGlobal.WriteIni("HAB", "ROLE", "VALIDEUR", fNameResult);
                    }

                    // Semi-validator identity with DN "DN2".
                    if (radioButton2.Checked)
                    {
                        CGlobal.WriteIni("HAB", "IDVAL", "67890", fNameResult);
                        CGlobal.WriteIni("HAB", "DN", "DN2", fNameResult);
                        CGlobal.WriteIni("HAB", "NOMVAL", "LEFEVRE", fNameResult);
                        CGlobal.WriteIni("HAB", "PREVAL", "Paul", fNameResult);
                        CGlobal.WriteIni("HAB", "ROLE", "SEMI-VALIDEUR", fNameResult);
                    }

                    // Semi-validator identity with DN "DN3"; the role string is the same as the
                    // previous block's.
                    if (radioButton3.Checked)
                    {
                        CGlobal.WriteIni("HAB", "IDVAL", "09876", fNameResult);
                        CGlobal.WriteIni("HAB", "DN", "DN3", fNameResult);
                        CGlobal.WriteIni("HAB", "NOMVAL", "MARTIN", fNameResult);
                        CGlobal.WriteIni("HAB", "PREVAL", "Jacques", fNameResult);
                        CGlobal.WriteIni("HAB", "ROLE", "SEMI-VALIDEUR", fNameResult);
                    }

                    // Semi-validator with a threshold: same role string as the other two
                    // semi-validators.
                    if (radioButton8.Checked)
                    {
                        CGlobal.WriteIni("HAB", "IDVAL", "54321", fNameResult);
                        CGlobal.WriteIni("HAB", "DN", "DN4", fNameResult);
                        CGlobal.WriteIni("HAB", "NOMVAL", "BURMA", fNameResult);
                        CGlobal.WriteIni("HAB", "PREVAL", "Nestor", fNameResult);
                        CGlobal.WriteIni("HAB", "ROLE", "SEMI-VALIDEUR", fNameResult);
                        // The threshold key appears only for this role, which matches the 1 000
                        // limit described on its label.
                        CGlobal.WriteIni("HAB", "seuilDerogatoireValidation", "1000", fNameResult);
                    }

                    // Right flags and limits are written only when habilitation succeeds, and they
                    // are the same for every role.
                    if (radioButton9.Checked == false)
                    {
                        // This flag uses "1"/"0", while the next two use "Oui"/"Non".
                        if (checkBox1.Checked == true)
                            CGlobal.WriteIni("HAB", "forceReauthentification", "1", fNameResult);
                        else
                            CGlobal.WriteIni("HAB", "forceReauthentification", "0", fNameResult);

                        if (checkBox2.Checked == true)
                            CGlobal.WriteIni("HAB", "clotureAff", "Oui", fNameResult);
                        else
                            CGlobal.WriteIni("HAB", "clotureAff", "Non", fNameResult);

                        if (checkBox3.Checked == true)
                            CGlobal.WriteIni("HAB", "ouvertureCptDCN", "Oui", fNameResult);
                        else
                            CGlobal.WriteIni("HAB", "ouvertureCptDCN", "Non", fNameResult);

                        // Fixed limits written for every role: an amount limit, an empty
                        // operation-code limit, a large-amount limit, a count of internal
                        // transfers and an external amount limit.
                        CGlobal.WriteIni("HAB", "limiteMontant", "50000000", fNameResult);
                        CGlobal.WriteIni("HAB", "limiteCodeOperation", "", fNameResult);
                        CGlobal.WriteIni("HAB", "limiteVGM", "800000", fNameResult);
                        CGlobal.WriteIni("HAB", "nbVirtMaxInt", "100", fNameResult);
                        CGlobal.WriteIni("HAB", "limiteMontantMaxExt", "50000000", fNameResult);
                    }
                    break;

                    #endregion

                // Transfer and closure answers. Unless the failure button is checked, the request
                // is deserialized, given the chosen state, mirrored into the MSG and AO sections,
                // and saved as "-AO.xml". The types used depend on CMain.sVersionCDC.
                case "AO":
                case "VRT":
                case "VRTMULTI":
                case "CLOTURE":
                case "ETATCLOTURE":
                    // With no failure, CMain.sVersionCDC picks the WebReference namespace. A
                    // version matching no case writes nothing here, so only EXERESULT "OK" reaches
                    // the file.
                    if (radioButton10.Checked == false)
                    {
                        switch (CMain.sVersionCDC)
                        {
                            // Schema 8.4: every code in this family, closures included, is read as
                            // a transfer, and no interest or destination data is written.
                            case "8.4": // ------------------------------------------------------------------------------------------------
                                // The answer object; the request read below becomes its VIREMENT
                                // part, so the answer carries the request back with a state added.
                                PmsEdiCdc.WebReference.tAVOPERE oAv = new PmsEdiCdc.WebReference.tAVOPERE();
                                // CMain.TxtToXml builds the XML form of the request from sCodeOp
                                // and the result file, and the reader opens it for
                                // deserialization.
                                StreamReader stream = new StreamReader(CMain.TxtToXml(sCodeOp, fNameResult));
                                XmlSerializer ser = new XmlSerializer(typeof (PmsEdiCdc.WebReference.tVIREMENT));
                                // Deserializes the request as a transfer and attaches it to the
                                // answer; the reader is closed right after.
                                oAv.VIREMENT = (PmsEdiCdc.WebReference.tVIREMENT) ser.Deserialize(stream);
                                stream.Close();

                                // Exactly one message with exactly one info entry, typed AO. The
                                // checked radio button fills in its id and texts below.
                                oAv.MSG = new PmsEdiCdc.WebReference.tMSG[1];
                                oAv.MSG[0] = new PmsEdiCdc.WebReference.tMSG();
                                oAv.MSG[0].INFOMSG = new PmsEdiCdc.WebReference.tMSGINFOMSG[1];
                                oAv.MSG[0].INFOMSG[0] = new PmsEdiCdc.WebReference.tMSGINFOMSG();
                                oAv.MSG[0].INFOMSG[0].TYPEMSG = PmsEdiCdc.WebReference.tMSGINFOMSGTYPEMSG.AO;

                                // Without ETATSpecified set to true, the serializer would leave
                                // ETAT out of the XML even after it is assigned.
                                oAv.VIREMENT.REFVIRT.ETATSpecified = true;
                                // OK also stamps the current local time as DTEDI and DTTC and sets
                                // both references to "*simulation*". The other states keep
                                // whatever the request held for those fields.
                                if (radioButton4.Checked)
                                {
                                    oAv.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference.tREFVIRTETAT.OK;

                                    oAv.MSG[0].INFOMSG[0].IDMSG = "1500";
                                    oAv.MSG[0].INFOMSG[0].LIBMSG = "OK : Votre ordre a bien été pris en charge";
                                    oAv.MSG[0].INFOMSG[0].CPLMSG = "";

                                    oAv.VIREMENT.REFVIRT.CODE.DTEDISpecified = true;
                                    oAv.VIREMENT.REFVIRT.CODE.DTEDI = DateTime.Now;
                                    oAv.VIREMENT.REFVIRT.CODE.DTTCSpecified = true;
                                    oAv.VIREMENT.REFVIRT.CODE.DTTC = DateTime.Now;
                                    oAv.VIREMENT.REFVIRT.CODE.REFEDI = "*simulation*";
                                    oAv.VIREMENT.REFVIRT.CODE.REFTC = "*simulation*";
                                }
                                // KO: state and refusal texts only; the request's dates and
                                // references are kept.
                                if (radioButton5.Checked)
                                {
                                    oAv.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference.tREFVIRTETAT.KO;

                                    oAv.MSG[0].INFOMSG[0].IDMSG = "1510";
                                    oAv.MSG[0].INFOMSG[0].LIBMSG = "KO : Votre ordre a été refusé";
                                    oAv.MSG[0].INFOMSG[0].CPLMSG = "Le motif du refus est XYZ";
                                }
                                // AT: pending state with an empty complement.
                                if (radioButton6.Checked)
                                {
                                    oAv.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference.tREFVIRTETAT.AT;

                                    oAv.MSG[0].INFOMSG[0].IDMSG = "1530";
                                    oAv.MSG[0].INFOMSG[0].LIBMSG = "AT : Votre ordre est en attente de traitement";
                                    oAv.MSG[0].INFOMSG[0].CPLMSG = "";
                                }
                                // BA: alert state, with a complement asking the user to contact
                                // their account manager.
                                if (radioButton7.Checked)
                                {
                                    oAv.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference.tREFVIRTETAT.BA;

                                    oAv.MSG[0].INFOMSG[0].IDMSG = "1520";
                                    oAv.MSG[0].INFOMSG[0].LIBMSG = "BA : Votre ordre est en base alerte";
                                    oAv.MSG[0].INFOMSG[0].CPLMSG = "Veuillez prendre contact avec votre chargé de clientèle";
                                }

                                // Mirrors the answer into the result file. The MSG section takes
                                // type, id, label and complement, and the AO section takes state,
                                // client, EDI and counter references, and dates, each through
                                // CMain helpers.
                                string sTypeMsg = oAv.MSG[0].INFOMSG[0].TYPEMSG.ToString();
                                CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg, fNameResult);
                                CGlobal.WriteIni("MSG", "IDMSG", oAv.MSG[0].INFOMSG[0].IDMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "LIBMSG", oAv.MSG[0].INFOMSG[0].LIBMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "CPLMSG", oAv.MSG[0].INFOMSG[0].CPLMSG, fNameResult);
                                CGlobal.WriteIni("AO", "ETAT", CMain.GetStringStr(oAv.VIREMENT.REFVIRT.ETAT.ToString()),
                                                 fNameResult);
                                CGlobal.WriteIni("AO", "REFCLT", CMain.GetStringStr(oAv.VIREMENT.REFVIRT.CODE.REFCLT),
                                                 fNameResult);
                                CGlobal.WriteIni("AO", "REFEDI", CMain.GetStringStr(oAv.VIREMENT.REFVIRT.CODE.REFEDI),
                                                 fNameResult);
                                CGlobal.WriteIni("AO", "DTEDI", CMain.GetDateTimeStr(oAv.VIREMENT.REFVIRT.CODE.DTEDI),
                                                 fNameResult);
                                CGlobal.WriteIni("AO", "REFTC", CMain.GetStringStr(oAv.VIREMENT.REFVIRT.CODE.REFTC),
                                                 fNameResult);
                                CGlobal.WriteIni("AO", "DTTC", CMain.GetDateTimeStr(oAv.VIREMENT.REFVIRT.CODE.DTTC),
                                                 fNameResult);
                                // The affaire block is optional in the request; IDAFF and NOMAFF
                                // are written only when it is present.
                                if (oAv.VIREMENT.REFVIRT.AFF != null)
                                {
                                    CGlobal.WriteIni("AO", "IDAFF", CMain.GetStringStr(oAv.VIREMENT.REFVIRT.AFF.IDAFF),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "NOMAFF", CMain.GetStringStr(oAv.VIREMENT.REFVIRT.AFF.NOMAFF),
                                                     fNameResult);
                                }
                                // REFEXT entries are written as REFEXT<i>_1_NOMCLEEXT and
                                // REFEXT<i>_1_VCLEEXT, with i counted from 0 and the middle part
                                // fixed at 1. Two entries give REFEXT0_1_... and REFEXT1_1_....
                                if (oAv.VIREMENT.REFVIRT.CODE.REFEXT != null)
                                {
                                    if (oAv.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
                                    {
                                        for (int i = 0; i < oAv.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++)
                                        {
                                            CGlobal.WriteIni("AO",
                                                             "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                             "_NOMCLEEXT", CMain.GetStringStr(
                                                                 oAv.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO",
                                                             "REFEXT" + i.ToString() + "_" + (1).ToString() + "_VCLEEXT",
                                                             CMain.GetStringStr(
                                                                 oAv.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT),
                                                             fNameResult);
                                        }
                                    }
                                }

                                // Derives the XML path from the result file name, for example
                                // "res.ini" becomes "res-AO.xml"; FileMode.Create overwrites an
                                // existing file.
                                string file = fNameResult.Substring(0, fNameResult.Length - 4) + "-AO.xml";
                                System.IO.Stream oStm = new FileStream(file, FileMode.Create);
                                XmlTextWriter oXmlText = new XmlTextWriter(oStm, new UTF8Encoding());
                                XmlSerializer oSerializer = new XmlSerializer(typeof (PmsEdiCdc.WebReference.tAVOPERE));
                                oSerializer.Serialize(oXmlText, oAv);
                                // The writer must be closed before the text replacements so its
                                // contents are flushed and the file is free to be rewritten.
                                oXmlText.Close();
                                // Renames every "tAVOPERE" in the file to "AVOPERE". This has to
                                // come first, because the next replacement searches for
                                // "<AVOPERE".
                                CMain.ReplaceTextFile(file, "tAVOPERE", "AVOPERE");
                                // Adds the elements namespace to the renamed opening tag by plain
                                // text substitution.
                                CMain.ReplaceTextFile(file, "<AVOPERE",
                                                      "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");

                                break;

                            // Schema 8.5: same flow as 8.4 with the 8.5 types, plus the first
                            // destination's BIC and the creditor block.
                            case "8.5": // ------------------------------------------------------------------------------------------------
                                PmsEdiCdc.WebReference85.tAVOPERE oAv85 = new PmsEdiCdc.WebReference85.tAVOPERE();
                                StreamReader stream85 = new StreamReader(CMain.TxtToXml(sCodeOp, fNameResult));
                                XmlSerializer ser85 = new XmlSerializer(typeof (PmsEdiCdc.WebReference85.tVIREMENT));
                                // As in 8.4, every code, closures included, is read as a transfer.
                                oAv85.VIREMENT = (PmsEdiCdc.WebReference85.tVIREMENT) ser85.Deserialize(stream85);
                                stream85.Close();

                                oAv85.MSG = new PmsEdiCdc.WebReference85.tMSG[1];
                                oAv85.MSG[0] = new PmsEdiCdc.WebReference85.tMSG();
                                oAv85.MSG[0].INFOMSG = new PmsEdiCdc.WebReference85.tMSGINFOMSG[1];
                                oAv85.MSG[0].INFOMSG[0] = new PmsEdiCdc.WebReference85.tMSGINFOMSG();
                                oAv85.MSG[0].INFOMSG[0].TYPEMSG = PmsEdiCdc.WebReference85.tMSGINFOMSGTYPEMSG.AO;

                                // ETATSpecified is again needed for ETAT to appear in the
                                // serialized answer.
                                oAv85.VIREMENT.REFVIRT.ETATSpecified = true;
                                // OK: local-time stamps and "*simulation*" references, as in 8.4.
                                if (radioButton4.Checked)
                                {
                                    oAv85.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference85.tREFVIRTETAT.OK;

                                    oAv85.MSG[0].INFOMSG[0].IDMSG = "1500";
                                    oAv85.MSG[0].INFOMSG[0].LIBMSG = "OK : Votre ordre a bien été pris en charge";
                                    oAv85.MSG[0].INFOMSG[0].CPLMSG = "";

                                    oAv85.VIREMENT.REFVIRT.CODE.DTEDISpecified = true;
                                    oAv85.VIREMENT.REFVIRT.CODE.DTEDI = DateTime.Now;
                                    oAv85.VIREMENT.REFVIRT.CODE.DTTCSpecified = true;
                                    oAv85.VIREMENT.REFVIRT.CODE.DTTC = DateTime.Now;
                                    oAv85.VIREMENT.REFVIRT.CODE.REFEDI = "*simulation*";
                                    oAv85.VIREMENT.REFVIRT.CODE.REFTC = "*simulation*";
                                }
                                // KO: state and refusal texts only.
                                if (radioButton5.Checked)
                                {
                                    oAv85.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference85.tREFVIRTETAT.KO;

                                    oAv85.MSG[0].INFOMSG[0].IDMSG = "1510";
                                    oAv85.MSG[0].INFOMSG[0].LIBMSG = "KO : Votre ordre a été refusé";
                                    oAv85.MSG[0].INFOMSG[0].CPLMSG = "Le motif du refus est XYZ";
                                }
                                // AT: pending state with an empty complement.
                                if (radioButton6.Checked)
                                {
                                    oAv85.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference85.tREFVIRTETAT.AT;

                                    oAv85.MSG[0].INFOMSG[0].IDMSG = "1530";
                                    oAv85.MSG[0].INFOMSG[0].LIBMSG = "AT : Votre ordre est en attente de traitement";
                                    oAv85.MSG[0].INFOMSG[0].CPLMSG = "";
                                }
                                // BA: alert state with the contact complement.
                                if (radioButton7.Checked)
                                {
                                    oAv85.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference85.tREFVIRTETAT.BA;

                                    oAv85.MSG[0].INFOMSG[0].IDMSG = "1520";
                                    oAv85.MSG[0].INFOMSG[0].LIBMSG = "BA : Votre ordre est en base alerte";
                                    oAv85.MSG[0].INFOMSG[0].CPLMSG =
                                        "Veuillez prendre contact avec votre chargé de clientèle";
                                }

                                // Mirrors the MSG and AO values into the result file, in the same
                                // order and with the same keys as the 8.4 branch.
                                string sTypeMsg85 = oAv85.MSG[0].INFOMSG[0].TYPEMSG.ToString();
                                CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg85, fNameResult);
                                CGlobal.WriteIni("MSG", "IDMSG", oAv85.MSG[0].INFOMSG[0].IDMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "LIBMSG", oAv85.MSG[0].INFOMSG[0].LIBMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "CPLMSG", oAv85.MSG[0].INFOMSG[0].CPLMSG, fNameResult);
                                CGlobal.WriteIni("AO", "ETAT",
                                                 CMain.GetStringStr(oAv85.VIREMENT.REFVIRT.ETAT.ToString()), fNameResult);
                                CGlobal.WriteIni("AO", "REFCLT", CMain.GetStringStr(oAv85.VIREMENT.REFVIRT.CODE.REFCLT),
                                                 fNameResult);
                                CGlobal.WriteIni("AO", "REFEDI", CMain.GetStringStr(oAv85.VIREMENT.REFVIRT.CODE.REFEDI),
                                                 fNameResult);
                                CGlobal.WriteIni("AO", "DTEDI", CMain.GetDateTimeStr(oAv85.VIREMENT.REFVIRT.CODE.DTEDI),
                                                 fNameResult);
                                CGlobal.WriteIni("AO", "REFTC", CMain.GetStringStr(oAv85.VIREMENT.REFVIRT.CODE.REFTC),
                                                 fNameResult);
                                CGlobal.WriteIni("AO", "DTTC", CMain.GetDateTimeStr(oAv85.VIREMENT.REFVIRT.CODE.DTTC),
                                                 fNameResult);
                                // Optional affaire block; written only when present.
                                if (oAv85.VIREMENT.REFVIRT.AFF != null)
                                {
                                    CGlobal.WriteIni("AO", "IDAFF",
                                                     CMain.GetStringStr(oAv85.VIREMENT.REFVIRT.AFF.IDAFF), fNameResult);
                                    CGlobal.WriteIni("AO", "NOMAFF",
                                                     CMain.GetStringStr(oAv85.VIREMENT.REFVIRT.AFF.NOMAFF), fNameResult);
                                }
                                // Same REFEXT<i>_1_ key scheme as in 8.4.
                                if (oAv85.VIREMENT.REFVIRT.CODE.REFEXT != null)
                                {
                                    if (oAv85.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
                                    {
                                        for (int i = 0; i < oAv85.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++)
                                        {
                                            CGlobal.WriteIni("AO",
                                                             "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                             "_NOMCLEEXT", CMain.GetStringStr(
                                                                 oAv85.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO",
                                                             "REFEXT" + i.ToString() + "_" + (1).ToString() + "_VCLEEXT",
                                                             CMain.GetStringStr(
                                                                 oAv85.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT),
                                                             fNameResult);
                                        }
                                    }
                                }

                                // Walks all destinations, but only index 0 writes anything, so
                                // CODEBIC holds the first destination's BIC and is skipped when
                                // that BIC is an empty string. LIDEST must not be null here.
                                for (int j = 0; j < oAv85.VIREMENT.LIDEST.GetLength(0); j++)
                                {
                                    if (j == 0)
                                    {
                                        if (oAv85.VIREMENT.LIDEST[j].CPTDEST.CodeBic != "")
                                        {
                                            CGlobal.WriteIni("AO", "CODEBIC",
                                                             CMain.GetStringStr(oAv85.VIREMENT.LIDEST[j].CPTDEST.CodeBic),
                                                             fNameResult);
                                        }
                                    }
                                }

                                // creanciers
                                if (oAv85.VIREMENT.REFVIRT != null && oAv85.VIREMENT.REFVIRT.CRE != null)
                                {
                                    CGlobal.WriteIni("AO", "IDCRE", oAv85.VIREMENT.REFVIRT.CRE.IDCRE.ToString(),
                                                     fNameResult);
                                    if (oAv85.VIREMENT.REFVIRT.CRE.NOMCRE != null)
                                        CGlobal.WriteIni("AO", "NOMCRE", oAv85.VIREMENT.REFVIRT.CRE.NOMCRE, fNameResult);
                                    else
                                        CGlobal.WriteIni("AO", "NOMCRE", "", fNameResult);
                                }

                                // Same "-AO.xml" naming and overwrite as in 8.4.
                                string file85 = fNameResult.Substring(0, fNameResult.Length - 4) + "-AO.xml";
                                System.IO.Stream oStm85 = new FileStream(file85, FileMode.Create);
                                XmlTextWriter oXmlText85 = new XmlTextWriter(oStm85, new UTF8Encoding());
                                XmlSerializer oSerializer85 =
                                    new XmlSerializer(typeof (PmsEdiCdc.WebReference85.tAVOPERE));
                                oSerializer85.Serialize(oXmlText85, oAv85);
                                // Closed before the replacements so the file is complete on disk.
                                oXmlText85.Close();
                                // Rename first, then add the namespace to the renamed tag;
                                // reversing these two calls would find no "<AVOPERE" to extend.
                                CMain.ReplaceTextFile(file85, "tAVOPERE", "AVOPERE");
                                CMain.ReplaceTextFile(file85, "<AVOPERE",
                                                      "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");

                                break;

                            // Schema 9.0: closures are now read as tCLOTURE and transfers as
                            // tVIREMENT. Exactly one of CLOTURE and VIREMENT is set on the answer,
                            // and every later step tests which one is not null.
                            case "9.0": // ------------------------------------------------------------------------------------------------
                                PmsEdiCdc.WebReference90.tAVOPERE oAv90 = new PmsEdiCdc.WebReference90.tAVOPERE();
                                StreamReader stream90 = new StreamReader(CMain.TxtToXml(sCodeOp, fNameResult));
                                // The two closure codes deserialize a closure request; every other
                                // code in this family reads a transfer.
                                if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                {
                                    XmlSerializer ser90 =
                                        new XmlSerializer(typeof (PmsEdiCdc.WebReference90.tCLOTURE));
                                    oAv90.CLOTURE = (PmsEdiCdc.WebReference90.tCLOTURE) ser90.Deserialize(stream90);

                                    // Only a closure that names both a destination and an origin
                                    // gets the interest data. Otherwise LIBS stays unset, and the
                                    // INI writes further down are skipped by the same test.
                                    if (oAv90.CLOTURE.DEST_CLOT != null && oAv90.CLOTURE.ORIGINE_CLOT != null)
                                    {
                                        // Three label lines: a fixed interest caption, the affaire
                                        // id and the affaire name, with IDLIB "1" to "3".
                                        // REFCLOT.AFF must be present for this to work.
                                        oAv90.CLOTURE.LIBS = new PmsEdiCdc.WebReference90.tLIB[3];
                                        oAv90.CLOTURE.LIBS[0] = new PmsEdiCdc.WebReference90.tLIB();
                                        oAv90.CLOTURE.LIBS[0].IDLIB = "1";
                                        oAv90.CLOTURE.LIBS[0].TXTLIB = "INTERETS VERSES POUR LE COMPTE DO";
                                        oAv90.CLOTURE.LIBS[1] = new PmsEdiCdc.WebReference90.tLIB();
                                        oAv90.CLOTURE.LIBS[1].IDLIB = "2";
                                        oAv90.CLOTURE.LIBS[1].TXTLIB = oAv90.CLOTURE.REFCLOT.AFF.IDAFF;
                                        oAv90.CLOTURE.LIBS[2] = new PmsEdiCdc.WebReference90.tLIB();
                                        oAv90.CLOTURE.LIBS[2].IDLIB = "3";
                                        oAv90.CLOTURE.LIBS[2].TXTLIB = oAv90.CLOTURE.REFCLOT.AFF.NOMAFF;

                                        // Both sides receive the same amount from the interest
                                        // dialog. With 12.50 entered, MNTDEST and MNTO are both
                                        // 12.50. They stay 0 when the reply is not OK, because the
                                        // dialog is skipped then.
                                        oAv90.CLOTURE.DEST_CLOT.MNTDESTSpecified = true;
                                        oAv90.CLOTURE.DEST_CLOT.MNTDEST = mtInteret;
                                        oAv90.CLOTURE.ORIGINE_CLOT.MNTOSpecified = true;
                                        oAv90.CLOTURE.ORIGINE_CLOT.MNTO = mtInteret;
                                    }
                                }
                                else
                                {
                                    XmlSerializer ser90 =
                                        new XmlSerializer(typeof (PmsEdiCdc.WebReference90.tVIREMENT));
                                    oAv90.VIREMENT = (PmsEdiCdc.WebReference90.tVIREMENT) ser90.Deserialize(stream90);
                                }

                                // Closed once, after whichever of the two deserializations ran.
                                stream90.Close();

                                // One message with one info entry typed AO, as in the earlier
                                // schemas.
                                oAv90.MSG = new PmsEdiCdc.WebReference90.tMSG[1];
                                oAv90.MSG[0] = new PmsEdiCdc.WebReference90.tMSG();
                                oAv90.MSG[0].INFOMSG = new PmsEdiCdc.WebReference90.tMSGINFOMSG[1];
                                oAv90.MSG[0].INFOMSG[0] = new PmsEdiCdc.WebReference90.tMSGINFOMSG();
                                oAv90.MSG[0].INFOMSG[0].TYPEMSG = PmsEdiCdc.WebReference90.tMSGINFOMSGTYPEMSG.AO;

                                // Only the transfer part has an ETATSpecified flag to set; the
                                // closure state is assigned directly further down.
                                if (oAv90.VIREMENT != null)
                                {
                                    oAv90.VIREMENT.REFVIRT.ETATSpecified = true;
                                }

                                // OK. Closures get id "1540" and transfers "1500". Whichever part
                                // is present gets state OK, the current local time as DTEDI and
                                // DTTC, and "*simulation*" as both references.
                                if (radioButton4.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv90.MSG[0].INFOMSG[0].IDMSG = "1540";
                                    else
                                        oAv90.MSG[0].INFOMSG[0].IDMSG = "1500";
                                    oAv90.MSG[0].INFOMSG[0].LIBMSG = "OK : Votre ordre a bien été pris en charge";
                                    oAv90.MSG[0].INFOMSG[0].CPLMSG = "";

                                    if (oAv90.VIREMENT != null)
                                    {
                                        oAv90.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference90.tETAT.OK;
                                        oAv90.VIREMENT.REFVIRT.CODE.DTEDISpecified = true;
                                        oAv90.VIREMENT.REFVIRT.CODE.DTEDI = DateTime.Now;
                                        oAv90.VIREMENT.REFVIRT.CODE.DTTCSpecified = true;
                                        oAv90.VIREMENT.REFVIRT.CODE.DTTC = DateTime.Now;
                                        oAv90.VIREMENT.REFVIRT.CODE.REFEDI = "*simulation*";
                                        oAv90.VIREMENT.REFVIRT.CODE.REFTC = "*simulation*";
                                    }
                                    if (oAv90.CLOTURE != null)
                                    {
                                        oAv90.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference90.tETAT.OK;
                                        oAv90.CLOTURE.REFCLOT.CODE.DTEDISpecified = true;
                                        oAv90.CLOTURE.REFCLOT.CODE.DTEDI = DateTime.Now;
                                        oAv90.CLOTURE.REFCLOT.CODE.DTTCSpecified = true;
                                        oAv90.CLOTURE.REFCLOT.CODE.DTTC = DateTime.Now;
                                        oAv90.CLOTURE.REFCLOT.CODE.REFEDI = "*simulation*";
                                        oAv90.CLOTURE.REFCLOT.CODE.REFTC = "*simulation*";
                                    }
                                }
                                // KO. Closures get id "1550" and transfers "1510"; only the state
                                // changes on the request part.
                                if (radioButton5.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv90.MSG[0].INFOMSG[0].IDMSG = "1550";
                                    else
                                        oAv90.MSG[0].INFOMSG[0].IDMSG = "1510";
                                    oAv90.MSG[0].INFOMSG[0].LIBMSG = "KO : Votre ordre a été refusé";
                                    oAv90.MSG[0].INFOMSG[0].CPLMSG = "Le motif du refus est XYZ";

                                    if (oAv90.VIREMENT != null)
                                    {
                                        oAv90.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference90.tETAT.KO;
                                    }
                                    if (oAv90.CLOTURE != null)
                                    {
                                        oAv90.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference90.tETAT.KO;
                                    }
                                }
                                // AT. Closures get id "1560" and transfers "1530".
                                if (radioButton6.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv90.MSG[0].INFOMSG[0].IDMSG = "1560";
                                    else
                                        oAv90.MSG[0].INFOMSG[0].IDMSG = "1530";
                                    oAv90.MSG[0].INFOMSG[0].LIBMSG = "AT : Votre ordre est en attente de traitement";
                                    oAv90.MSG[0].INFOMSG[0].CPLMSG = "";

                                    if (oAv90.VIREMENT != null)
                                    {
                                        oAv90.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference90.tETAT.AT;
                                    }
                                    if (oAv90.CLOTURE != null)
                                    {
                                        oAv90.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference90.tETAT.AT;
                                    }
                                }
                                // BA has a single id, "1520", because the constructor hides this
                                // choice for closure codes.
                                if (radioButton7.Checked)
                                {
                                    oAv90.MSG[0].INFOMSG[0].IDMSG = "1520";
                                    oAv90.MSG[0].INFOMSG[0].LIBMSG = "BA : Votre ordre est en base alerte";
                                    oAv90.MSG[0].INFOMSG[0].CPLMSG = "Veuillez prendre contact avec votre chargé de clientèle";

                                    if (oAv90.VIREMENT != null)
                                    {
                                        oAv90.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference90.tETAT.BA;
                                    }
                                    if (oAv90.CLOTURE != null)
                                    {
                                        oAv90.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference90.tETAT.BA;
                                    }
                                }

                                // The MSG section is written the same way for closures and
                                // transfers.
                                string sTypeMsg90 = oAv90.MSG[0].INFOMSG[0].TYPEMSG.ToString();
                                CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg90, fNameResult);
                                CGlobal.WriteIni("MSG", "IDMSG", oAv90.MSG[0].INFOMSG[0].IDMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "LIBMSG", oAv90.MSG[0].INFOMSG[0].LIBMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "CPLMSG", oAv90.MSG[0].INFOMSG[0].CPLMSG, fNameResult);

                                // Transfer part: the same AO keys as in 8.5, plus affaire id
                                // handling and transfer category and nature.
                                if (oAv90.VIREMENT != null)
                                {
                                    CGlobal.WriteIni("AO", "ETAT",
                                                     CMain.GetStringStr(oAv90.VIREMENT.REFVIRT.ETAT.ToString()),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFCLT",
                                                     CMain.GetStringStr(oAv90.VIREMENT.REFVIRT.CODE.REFCLT), fNameResult);
                                    CGlobal.WriteIni("AO", "REFEDI",
                                                     CMain.GetStringStr(oAv90.VIREMENT.REFVIRT.CODE.REFEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "DTEDI",
                                                     CMain.GetDateTimeStr(oAv90.VIREMENT.REFVIRT.CODE.DTEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFTC",
                                                     CMain.GetStringStr(oAv90.VIREMENT.REFVIRT.CODE.REFTC), fNameResult);
                                    CGlobal.WriteIni("AO", "DTTC",
                                                     CMain.GetDateTimeStr(oAv90.VIREMENT.REFVIRT.CODE.DTTC), fNameResult);
                                    if (oAv90.VIREMENT.REFVIRT.AFF != null)
                                    {
                                        // An IDAFF of exactly "AN" is replaced by a generated id:
                                        // "F1", then the yyyyMMdd date without its first digit (7
                                        // characters), then the seconds since midnight padded to 5
                                        // digits. At 01:00:00 that last part is "03600", giving 14
                                        // characters in all.
                                        string sIdAff = CMain.GetStringStr(oAv90.VIREMENT.REFVIRT.AFF.IDAFF);
                                        if (sIdAff == "AN")
                                        {
                                            if (oAv90.VIREMENT.LIDEST[0].CPTDEST.Titulaire != null &&
                                                (oAv90.VIREMENT.LIDEST[0].CPTDEST.Titulaire.Contains("NDO") ||
                                                 oAv90.VIREMENT.LIDEST[0].CPTDEST.Titulaire.Contains("NVDO")))
                                                sIdAff = "F1" +
                                                         DateTime.Now.ToString("yyyyMMdd").Substring(1) +
                                                         ((int) DateTime.Now.TimeOfDay.TotalSeconds).ToString("00000");
                                            else
                                                sIdAff = "F1" +
                                                         DateTime.Now.ToString("yyyyMMdd").Substring(1) +
                                                         ((int) DateTime.Now.TimeOfDay.TotalSeconds).ToString("00000");
                                        }

                                        // Writes either the original affaire id or the generated
                                        // one, followed by the affaire name.
                                        CGlobal.WriteIni("AO", "IDAFF", sIdAff, fNameResult);
                                        CGlobal.WriteIni("AO", "NOMAFF",
                                                         CMain.GetStringStr(oAv90.VIREMENT.REFVIRT.AFF.NOMAFF),
                                                         fNameResult);
                                    }
                                    // Same REFEXT<i>_1_ key scheme as in the earlier schemas.
                                    if (oAv90.VIREMENT.REFVIRT.CODE.REFEXT != null)
                                    {
                                        if (oAv90.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
                                        {
                                            for (int i = 0; i < oAv90.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++)
                                            {
                                                CGlobal.WriteIni("AO",
                                                                 "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                                 "_NOMCLEEXT", CMain.GetStringStr(
                                                                     oAv90.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT),
                                                                 fNameResult);
                                                CGlobal.WriteIni("AO",
                                                                 "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                                 "_VCLEEXT", CMain.GetStringStr(
                                                                     oAv90.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT),
                                                                 fNameResult);
                                            }
                                        }
                                    }

                                    // As in 8.5, only the first destination's BIC is written, as
                                    // CODEBIC, and only when it is not an empty string.
                                    for (int j = 0; j < oAv90.VIREMENT.LIDEST.GetLength(0); j++)
                                    {
                                        if (j == 0)
                                        {
                                            if (oAv90.VIREMENT.LIDEST[j].CPTDEST.CodeBic != "")
                                            {
                                                CGlobal.WriteIni("AO", "CODEBIC",
                                                                 CMain.GetStringStr(oAv90.VIREMENT.LIDEST[j].CPTDEST.CodeBic),
                                                                 fNameResult);
                                            }
                                        }
                                    }

                                    // creanciers
                                    if (oAv90.VIREMENT.REFVIRT != null && oAv90.VIREMENT.REFVIRT.CRE != null)
                                    {
                                        CGlobal.WriteIni("AO", "IDCRE", oAv90.VIREMENT.REFVIRT.CRE.IDCRE.ToString(),
                                                         fNameResult);
                                        if (oAv90.VIREMENT.REFVIRT.CRE.NOMCRE != null)
                                            CGlobal.WriteIni("AO", "NOMCRE", oAv90.VIREMENT.REFVIRT.CRE.NOMCRE,
                                                             fNameResult);
                                        else
                                            CGlobal.WriteIni("AO", "NOMCRE", "", fNameResult);
                                    }

                                    // Only transfers of type Item8 write the category and nature
                                    // keys, each pair only when its block is present.
                                    if (oAv90.VIREMENT.REFVIRT.TYPE == PmsEdiCdc.WebReference90.tREFVIRTTYPE.Item8)
                                    {
                                        if (oAv90.VIREMENT.REFVIRT.CATVIR != null)
                                        {
                                            CGlobal.WriteIni("AO", "IDCATVIR",
                                                             CMain.GetStringStr(oAv90.VIREMENT.REFVIRT.CATVIR.IDCATVIR),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO", "LIBCATVIR",
                                                             CMain.GetStringStr(
                                                                 oAv90.VIREMENT.REFVIRT.CATVIR.LIBCATVIR), fNameResult);
                                        }
                                        if (oAv90.VIREMENT.REFVIRT.NATVIR != null)
                                        {
                                            CGlobal.WriteIni("AO", "IDNATVIR",
                                                             CMain.GetStringStr(oAv90.VIREMENT.REFVIRT.NATVIR.IDNATVIR),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO", "LIBNATVIR",
                                                             CMain.GetStringStr(
                                                                 oAv90.VIREMENT.REFVIRT.NATVIR.LIBNATVIR), fNameResult);
                                        }
                                    }
                                }

                                // Closure part: the same AO keys, read from REFCLOT instead of
                                // REFVIRT.
                                if (oAv90.CLOTURE != null)
                                {
                                    CGlobal.WriteIni("AO", "ETAT",
                                                     CMain.GetStringStr(oAv90.CLOTURE.REFCLOT.ETAT.ToString()),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFCLT",
                                                     CMain.GetStringStr(oAv90.CLOTURE.REFCLOT.CODE.REFCLT), fNameResult);
                                    CGlobal.WriteIni("AO", "REFEDI",
                                                     CMain.GetStringStr(oAv90.CLOTURE.REFCLOT.CODE.REFEDI), fNameResult);
                                    CGlobal.WriteIni("AO", "DTEDI",
                                                     CMain.GetDateTimeStr(oAv90.CLOTURE.REFCLOT.CODE.DTEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFTC",
                                                     CMain.GetStringStr(oAv90.CLOTURE.REFCLOT.CODE.REFTC), fNameResult);
                                    CGlobal.WriteIni("AO", "DTTC",
                                                     CMain.GetDateTimeStr(oAv90.CLOTURE.REFCLOT.CODE.DTTC), fNameResult);
                                    // The same test as when LIBS was built, so LIBS is never read
                                    // here while it is unset. NLIB is always "3", followed by
                                    // TXTLIB_1 to TXTLIB_3.
                                    if (oAv90.CLOTURE.DEST_CLOT != null && oAv90.CLOTURE.ORIGINE_CLOT != null)
                                    {
                                        CGlobal.WriteIni("CLOTURE", "NLIB", oAv90.CLOTURE.LIBS.GetLength(0).ToString(),
                                                         fNameResult);
                                        for (int i = 0; i < oAv90.CLOTURE.LIBS.GetLength(0); i++)
                                        {
                                            CGlobal.WriteIni("CLOTURE", "TXTLIB_" + (i + 1).ToString(),
                                                             oAv90.CLOTURE.LIBS[i].TXTLIB, fNameResult);
                                        }
                                        // Amounts are written with decimal.ToString, so the
                                        // separator follows the current culture, for example
                                        // "12,5" under a French culture.
                                        CGlobal.WriteIni("DEST", "MNTDEST", oAv90.CLOTURE.DEST_CLOT.MNTDEST.ToString(),
                                                         fNameResult);
                                        CGlobal.WriteIni("ORIGINE", "MNTO", oAv90.CLOTURE.ORIGINE_CLOT.MNTO.ToString(),
                                                         fNameResult);
                                    }
                                }

                                // Same "-AO.xml" naming, serialization and text replacements as
                                // the earlier schemas.
                                string file90 = fNameResult.Substring(0, fNameResult.Length - 4) + "-AO.xml";
                                System.IO.Stream oStm90 = new FileStream(file90, FileMode.Create);
                                XmlTextWriter oXmlText90 = new XmlTextWriter(oStm90, new UTF8Encoding());
                                XmlSerializer oSerializer90 =
                                    new XmlSerializer(typeof (PmsEdiCdc.WebReference90.tAVOPERE));
                                oSerializer90.Serialize(oXmlText90, oAv90);
                                oXmlText90.Close();
                                CMain.ReplaceTextFile(file90, "tAVOPERE", "AVOPERE");
                                CMain.ReplaceTextFile(file90, "<AVOPERE",
                                                      "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
                                // Unlike the 8.4 and 8.5 branches, the finished file is then
                                // passed to CMain.makeBis.
                                CMain.makeBis(file90);

                                break;

                            // Schema 10.0: the same steps as 9.0 with the WebReference100 types,
                            // including the closure/transfer split, interest lines, generated
                            // affaire id and the CMain.makeBis call.
                            case "10.0": // ------------------------------------------------------------------------------------------------
                                PmsEdiCdc.WebReference100.tAVOPERE oAv100 =
                                    new PmsEdiCdc.WebReference100.tAVOPERE();
                                StreamReader stream100 = new StreamReader(CMain.TxtToXml(sCodeOp, fNameResult));
                                // Closure codes deserialize a tCLOTURE and all other codes a
                                // tVIREMENT, so exactly one part is non-null afterwards.
                                if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                {
                                    XmlSerializer ser100 =
                                        new XmlSerializer(typeof (PmsEdiCdc.WebReference100.tCLOTURE));
                                    oAv100.CLOTURE =
                                        (PmsEdiCdc.WebReference100.tCLOTURE) ser100.Deserialize(stream100);

                                    // Interest lines and amounts are added only when both
                                    // destination and origin are present, as in 9.0.
                                    if (oAv100.CLOTURE.DEST_CLOT != null && oAv100.CLOTURE.ORIGINE_CLOT != null)
                                    {
                                        oAv100.CLOTURE.LIBS = new PmsEdiCdc.WebReference100.tLIB[3];
                                        oAv100.CLOTURE.LIBS[0] = new PmsEdiCdc.WebReference100.tLIB();
                                        oAv100.CLOTURE.LIBS[0].IDLIB = "1";
                                        oAv100.CLOTURE.LIBS[0].TXTLIB = "INTERETS VERSES POUR LE COMPTE DO";
                                        oAv100.CLOTURE.LIBS[1] = new PmsEdiCdc.WebReference100.tLIB();
                                        oAv100.CLOTURE.LIBS[1].IDLIB = "2";
                                        oAv100.CLOTURE.LIBS[1].TXTLIB = oAv100.CLOTURE.REFCLOT.AFF.IDAFF;
                                        oAv100.CLOTURE.LIBS[2] = new PmsEdiCdc.WebReference100.tLIB();
                                        oAv100.CLOTURE.LIBS[2].IDLIB = "3";
                                        oAv100.CLOTURE.LIBS[2].TXTLIB = oAv100.CLOTURE.REFCLOT.AFF.NOMAFF;

                                        oAv100.CLOTURE.DEST_CLOT.MNTDESTSpecified = true;
                                        // Destination and origin both carry mtInteret, which is 0
                                        // unless an OK reply went through the interest dialog.
                                        oAv100.CLOTURE.DEST_CLOT.MNTDEST = mtInteret;
                                        oAv100.CLOTURE.ORIGINE_CLOT.MNTOSpecified = true;
                                        oAv100.CLOTURE.ORIGINE_CLOT.MNTO = mtInteret;
                                    }
                                }
                                else
                                {
                                    XmlSerializer ser100 =
                                        new XmlSerializer(typeof (PmsEdiCdc.WebReference100.tVIREMENT));
                                    oAv100.VIREMENT =
                                        (PmsEdiCdc.WebReference100.tVIREMENT) ser100.Deserialize(stream100);
                                }

                                // The request reader is closed after either deserialization.
                                stream100.Close();

                                oAv100.MSG = new PmsEdiCdc.WebReference100.tMSG[1];
                                oAv100.MSG[0] = new PmsEdiCdc.WebReference100.tMSG();
                                oAv100.MSG[0].INFOMSG = new PmsEdiCdc.WebReference100.tMSGINFOMSG[1];
                                oAv100.MSG[0].INFOMSG[0] = new PmsEdiCdc.WebReference100.tMSGINFOMSG();
                                oAv100.MSG[0].INFOMSG[0].TYPEMSG = PmsEdiCdc.WebReference100.tMSGINFOMSGTYPEMSG.AO;

                                // Only the transfer part has a state-specified flag.
                                if (oAv100.VIREMENT != null)
                                {
                                    oAv100.VIREMENT.REFVIRT.ETATSpecified = true;
                                }

                                // OK uses id "1540" for closures and "1500" for transfers, and
                                // stamps local time and "*simulation*" references on the part that
                                // is present.
                                if (radioButton4.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv100.MSG[0].INFOMSG[0].IDMSG = "1540";
                                    else
                                        oAv100.MSG[0].INFOMSG[0].IDMSG = "1500";
                                    oAv100.MSG[0].INFOMSG[0].LIBMSG = "OK : Votre ordre a bien été pris en charge";
                                    oAv100.MSG[0].INFOMSG[0].CPLMSG = "";

                                    if (oAv100.VIREMENT != null)
                                    {
                                        oAv100.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference100.tETAT.OK;
                                        oAv100.VIREMENT.REFVIRT.CODE.DTEDISpecified = true;
                                        oAv100.VIREMENT.REFVIRT.CODE.DTEDI = DateTime.Now;
                                        oAv100.VIREMENT.REFVIRT.CODE.DTTCSpecified = true;
                                        oAv100.VIREMENT.REFVIRT.CODE.DTTC = DateTime.Now;
                                        oAv100.VIREMENT.REFVIRT.CODE.REFEDI = "*simulation*";
                                        oAv100.VIREMENT.REFVIRT.CODE.REFTC = "*simulation*";
                                    }
                                    if (oAv100.CLOTURE != null)
                                    {
                                        oAv100.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference100.tETAT.OK;
                                        oAv100.CLOTURE.REFCLOT.CODE.DTEDISpecified = true;
                                        oAv100.CLOTURE.REFCLOT.CODE.DTEDI = DateTime.Now;
                                        oAv100.CLOTURE.REFCLOT.CODE.DTTCSpecified = true;
                                        oAv100.CLOTURE.REFCLOT.CODE.DTTC = DateTime.Now;
                                        oAv100.CLOTURE.REFCLOT.CODE.REFEDI = "*simulation*";
                                        oAv100.CLOTURE.REFCLOT.CODE.REFTC = "*simulation*";
                                    }
                                }
                                // KO uses id "1550" for closures and "1510" for transfers.
                                if (radioButton5.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv100.MSG[0].INFOMSG[0].IDMSG = "1550";
                                    else
                                        oAv100.MSG[0].INFOMSG[0].IDMSG = "1510";
                                    oAv100.MSG[0].INFOMSG[0].LIBMSG = "KO : Votre ordre a été refusé";
                                    oAv100.MSG[0].INFOMSG[0].CPLMSG = "Le motif du refus est XYZ";

                                    if (oAv100.VIREMENT != null)
                                    {
                                        oAv100.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference100.tETAT.KO;
                                    }
                                    if (oAv100.CLOTURE != null)
                                    {
                                        oAv100.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference100.tETAT.KO;
                                    }
                                }
                                // AT uses id "1560" for closures and "1530" for transfers.
                                if (radioButton6.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv100.MSG[0].INFOMSG[0].IDMSG = "1560";
                                    else
                                        oAv100.MSG[0].INFOMSG[0].IDMSG = "1530";
                                    oAv100.MSG[0].INFOMSG[0].LIBMSG = "AT : Votre ordre est en attente de traitement";
                                    oAv100.MSG[0].INFOMSG[0].CPLMSG = "";

                                    if (oAv100.VIREMENT != null)
                                    {
                                        oAv100.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference100.tETAT.AT;
                                    }
                                    if (oAv100.CLOTURE != null)
                                    {
                                        oAv100.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference100.tETAT.AT;
                                    }
                                }
                                // BA keeps the single id "1520"; it is reachable only for transfer
                                // codes.
                                if (radioButton7.Checked)
                                {
                                    oAv100.MSG[0].INFOMSG[0].IDMSG = "1520";
                                    oAv100.MSG[0].INFOMSG[0].LIBMSG = "BA : Votre ordre est en base alerte";
                                    oAv100.MSG[0].INFOMSG[0].CPLMSG = "Veuillez prendre contact avec votre chargé de clientèle";

                                    if (oAv100.VIREMENT != null)
                                    {
                                        oAv100.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference100.tETAT.BA;
                                    }
                                    if (oAv100.CLOTURE != null)
                                    {
                                        oAv100.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference100.tETAT.BA;
                                    }
                                }

                                // Mirrors the message into the MSG section.
                                string sTypeMsg100 = oAv100.MSG[0].INFOMSG[0].TYPEMSG.ToString();
                                CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg100, fNameResult);
                                CGlobal.WriteIni("MSG", "IDMSG", oAv100.MSG[0].INFOMSG[0].IDMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "LIBMSG", oAv100.MSG[0].INFOMSG[0].LIBMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "CPLMSG", oAv100.MSG[0].INFOMSG[0].CPLMSG, fNameResult);

                                // Transfer keys in the AO section, written in the same order as in
                                // 9.0.
                                if (oAv100.VIREMENT != null)
                                {
                                    CGlobal.WriteIni("AO", "ETAT",
                                                     CMain.GetStringStr(oAv100.VIREMENT.REFVIRT.ETAT.ToString()),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFCLT",
                                                     CMain.GetStringStr(oAv100.VIREMENT.REFVIRT.CODE.REFCLT), fNameResult);
                                    CGlobal.WriteIni("AO", "REFEDI",
                                                     CMain.GetStringStr(oAv100.VIREMENT.REFVIRT.CODE.REFEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "DTEDI",
                                                     CMain.GetDateTimeStr(oAv100.VIREMENT.REFVIRT.CODE.DTEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFTC",
                                                     CMain.GetStringStr(oAv100.VIREMENT.REFVIRT.CODE.REFTC), fNameResult);
                                    CGlobal.WriteIni("AO", "DTTC",
                                                     CMain.GetDateTimeStr(oAv100.VIREMENT.REFVIRT.CODE.DTTC),
                                                     fNameResult);
                                    if (oAv100.VIREMENT.REFVIRT.AFF != null)
                                    {
                                        // "AN" is swapped for a generated "F1" + 7 date characters
                                        // + 5-digit seconds id, the same way as in 9.0.
                                        string sIdAff = CMain.GetStringStr(oAv100.VIREMENT.REFVIRT.AFF.IDAFF);
                                        if (sIdAff == "AN")
                                        {
                                            if (oAv100.VIREMENT.LIDEST[0].CPTDEST.Titulaire != null &&
                                                (oAv100.VIREMENT.LIDEST[0].CPTDEST.Titulaire.Contains("NDO") ||
                                                 oAv100.VIREMENT.LIDEST[0].CPTDEST.Titulaire.Contains("NVDO")))
                                                sIdAff = "F1" +
                                                         DateTime.Now.ToString("yyyyMMdd").Substring(1) +
                                                         ((int) DateTime.Now.TimeOfDay.TotalSeconds).ToString("00000");
                                            else
                                                sIdAff = "F1" +
                                                         DateTime.Now.ToString("yyyyMMdd").Substring(1) +
                                                         ((int) DateTime.Now.TimeOfDay.TotalSeconds).ToString("00000");
                                        }

                                        CGlobal.WriteIni("AO", "IDAFF", sIdAff, fNameResult);
                                        CGlobal.WriteIni("AO", "NOMAFF",
                                                         CMain.GetStringStr(oAv100.VIREMENT.REFVIRT.AFF.NOMAFF),
                                                         fNameResult);
                                    }
                                    // REFEXT<i>_1_ keys for each external reference.
                                    if (oAv100.VIREMENT.REFVIRT.CODE.REFEXT != null)
                                    {
                                        if (oAv100.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
                                        {
                                            for (int i = 0; i < oAv100.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++)
                                            {
                                                CGlobal.WriteIni("AO",
                                                                 "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                                 "_NOMCLEEXT", CMain.GetStringStr(
                                                                     oAv100.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT),
                                                                 fNameResult);
                                                CGlobal.WriteIni("AO",
                                                                 "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                                 "_VCLEEXT", CMain.GetStringStr(
                                                                     oAv100.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT),
                                                                 fNameResult);
                                            }
                                        }
                                    }

                                    // Only the first destination's BIC is written, under the key
                                    // CODEBIC.
                                    for (int j = 0; j < oAv100.VIREMENT.LIDEST.GetLength(0); j++)
                                    {
                                        if (j == 0)
                                        {
                                            if (oAv100.VIREMENT.LIDEST[j].CPTDEST.CodeBic != "")
                                            {
                                                CGlobal.WriteIni("AO", "CODEBIC",
                                                                 CMain.GetStringStr(oAv100.VIREMENT.LIDEST[j].CPTDEST.CodeBic),
                                                                 fNameResult);
                                            }
                                        }
                                    }

                                    // creanciers
                                    if (oAv100.VIREMENT.REFVIRT != null && oAv100.VIREMENT.REFVIRT.CRE != null)
                                    {
                                        CGlobal.WriteIni("AO", "IDCRE", oAv100.VIREMENT.REFVIRT.CRE.IDCRE.ToString(),
                                                         fNameResult);
                                        if (oAv100.VIREMENT.REFVIRT.CRE.NOMCRE != null)
                                            CGlobal.WriteIni("AO", "NOMCRE", oAv100.VIREMENT.REFVIRT.CRE.NOMCRE,
                                                             fNameResult);
                                        else
                                            CGlobal.WriteIni("AO", "NOMCRE", "", fNameResult);
                                    }

                                    // Category and nature are written only for transfer type
                                    // Item8.
                                    if (oAv100.VIREMENT.REFVIRT.TYPE ==
                                        PmsEdiCdc.WebReference100.tREFVIRTTYPE.Item8)
                                    {
                                        if (oAv100.VIREMENT.REFVIRT.CATVIR != null)
                                        {
                                            CGlobal.WriteIni("AO", "IDCATVIR",
                                                             CMain.GetStringStr(oAv100.VIREMENT.REFVIRT.CATVIR.IDCATVIR),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO", "LIBCATVIR",
                                                             CMain.GetStringStr(
                                                                 oAv100.VIREMENT.REFVIRT.CATVIR.LIBCATVIR), fNameResult);
                                        }
                                        if (oAv100.VIREMENT.REFVIRT.NATVIR != null)
                                        {
                                            CGlobal.WriteIni("AO", "IDNATVIR",
                                                             CMain.GetStringStr(oAv100.VIREMENT.REFVIRT.NATVIR.IDNATVIR),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO", "LIBNATVIR",
                                                             CMain.GetStringStr(
                                                                 oAv100.VIREMENT.REFVIRT.NATVIR.LIBNATVIR), fNameResult);
                                        }
                                    }
                                }

                                // Closure keys in the AO section, followed by the CLOTURE, DEST
                                // and ORIGINE sections when the interest data was built.
                                if (oAv100.CLOTURE != null)
                                {
                                    CGlobal.WriteIni("AO", "ETAT",
                                                     CMain.GetStringStr(oAv100.CLOTURE.REFCLOT.ETAT.ToString()),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFCLT",
                                                     CMain.GetStringStr(oAv100.CLOTURE.REFCLOT.CODE.REFCLT),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFEDI",
                                                     CMain.GetStringStr(oAv100.CLOTURE.REFCLOT.CODE.REFEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "DTEDI",
                                                     CMain.GetDateTimeStr(oAv100.CLOTURE.REFCLOT.CODE.DTEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFTC",
                                                     CMain.GetStringStr(oAv100.CLOTURE.REFCLOT.CODE.REFTC), fNameResult);
                                    CGlobal.WriteIni("AO", "DTTC",
                                                     CMain.GetDateTimeStr(oAv100.CLOTURE.REFCLOT.CODE.DTTC),
                                                     fNameResult);
                                    // Same guard as when LIBS was built; NLIB is "3" and TXTLIB_1
                                    // to TXTLIB_3 follow.
                                    if (oAv100.CLOTURE.DEST_CLOT != null && oAv100.CLOTURE.ORIGINE_CLOT != null)
                                    {
                                        CGlobal.WriteIni("CLOTURE", "NLIB", oAv100.CLOTURE.LIBS.GetLength(0).ToString(),
                                                         fNameResult);
                                        for (int i = 0; i < oAv100.CLOTURE.LIBS.GetLength(0); i++)
                                        {
                                            CGlobal.WriteIni("CLOTURE", "TXTLIB_" + (i + 1).ToString(),
                                                             oAv100.CLOTURE.LIBS[i].TXTLIB, fNameResult);
                                        }
                                        CGlobal.WriteIni("DEST", "MNTDEST", oAv100.CLOTURE.DEST_CLOT.MNTDEST.ToString(),
                                                         fNameResult);
                                        CGlobal.WriteIni("ORIGINE", "MNTO", oAv100.CLOTURE.ORIGINE_CLOT.MNTO.ToString(),
                                                         fNameResult);
                                    }
                                }

                                // Same XML output steps, ending with CMain.makeBis as in 9.0.
                                string file100 = fNameResult.Substring(0, fNameResult.Length - 4) + "-AO.xml";
                                System.IO.Stream oStm100 = new FileStream(file100, FileMode.Create);
                                XmlTextWriter oXmlText100 = new XmlTextWriter(oStm100, new UTF8Encoding());
                                XmlSerializer oSerializer100 =
                                    new XmlSerializer(typeof (PmsEdiCdc.WebReference100.tAVOPERE));
                                oSerializer100.Serialize(oXmlText100, oAv100);
                                oXmlText100.Close();
                                CMain.ReplaceTextFile(file100, "tAVOPERE", "AVOPERE");
                                CMain.ReplaceTextFile(file100, "<AVOPERE",
                                                      "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
                                CMain.makeBis(file100);

                                break;

                            // Schema 11.0: the flow of 10.0, with three differences. The message
                            // type enum is tTYPEMSG. Timestamps are stored in UTC and written back
                            // through GetDateTimeStrFromUtc. A BIC key is written for every
                            // destination.
                            case "11.0": // ------------------------------------------------------------------------------------------------
                                PmsEdiCdc.WebReference11.tAVOPERE oAv11 = new PmsEdiCdc.WebReference11.tAVOPERE();
                                StreamReader stream11 = new StreamReader(CMain.TxtToXml(sCodeOp, fNameResult));
                                // Closure codes read a tCLOTURE and other codes a tVIREMENT, as in
                                // 9.0 and 10.0.
                                if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                {
                                    XmlSerializer ser11 =
                                        new XmlSerializer(typeof (PmsEdiCdc.WebReference11.tCLOTURE));
                                    oAv11.CLOTURE = (PmsEdiCdc.WebReference11.tCLOTURE) ser11.Deserialize(stream11);

                                    // Interest lines and amounts are added only when both closure
                                    // sides are present.
                                    if (oAv11.CLOTURE.DEST_CLOT != null && oAv11.CLOTURE.ORIGINE_CLOT != null)
                                    {
                                        oAv11.CLOTURE.LIBS = new PmsEdiCdc.WebReference11.tLIB[3];
                                        oAv11.CLOTURE.LIBS[0] = new PmsEdiCdc.WebReference11.tLIB();
                                        oAv11.CLOTURE.LIBS[0].IDLIB = "1";
                                        oAv11.CLOTURE.LIBS[0].TXTLIB = "INTERETS VERSES POUR LE COMPTE DO";
                                        oAv11.CLOTURE.LIBS[1] = new PmsEdiCdc.WebReference11.tLIB();
                                        oAv11.CLOTURE.LIBS[1].IDLIB = "2";
                                        oAv11.CLOTURE.LIBS[1].TXTLIB = oAv11.CLOTURE.REFCLOT.AFF.IDAFF;
                                        oAv11.CLOTURE.LIBS[2] = new PmsEdiCdc.WebReference11.tLIB();
                                        oAv11.CLOTURE.LIBS[2].IDLIB = "3";
                                        oAv11.CLOTURE.LIBS[2].TXTLIB = oAv11.CLOTURE.REFCLOT.AFF.NOMAFF;

                                        oAv11.CLOTURE.DEST_CLOT.MNTDESTSpecified = true;
                                        oAv11.CLOTURE.DEST_CLOT.MNTDEST = mtInteret;
                                        oAv11.CLOTURE.ORIGINE_CLOT.MNTOSpecified = true;
                                        oAv11.CLOTURE.ORIGINE_CLOT.MNTO = mtInteret;
                                    }
                                }
                                else
                                {
                                    XmlSerializer ser11 =
                                        new XmlSerializer(typeof (PmsEdiCdc.WebReference11.tVIREMENT));
                                    oAv11.VIREMENT =
                                        (PmsEdiCdc.WebReference11.tVIREMENT) ser11.Deserialize(stream11);
                                }

                                // Reader closed after whichever deserialization ran.
                                stream11.Close();

                                oAv11.MSG = new PmsEdiCdc.WebReference11.tMSG[1];
                                oAv11.MSG[0] = new PmsEdiCdc.WebReference11.tMSG();
                                oAv11.MSG[0].INFOMSG = new PmsEdiCdc.WebReference11.tMSGINFOMSG[1];
                                oAv11.MSG[0].INFOMSG[0] = new PmsEdiCdc.WebReference11.tMSGINFOMSG();
                                // Same single AO-typed message, using this schema's tTYPEMSG enum.
                                oAv11.MSG[0].INFOMSG[0].TYPEMSG = PmsEdiCdc.WebReference11.tTYPEMSG.AO;

                                if (oAv11.VIREMENT != null)
                                {
                                    oAv11.VIREMENT.REFVIRT.ETATSpecified = true;
                                }

                                // OK: ids "1540"/"1500". From this schema on, the dates are stored
                                // as DateTime.Now converted to UTC rather than local time.
                                if (radioButton4.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv11.MSG[0].INFOMSG[0].IDMSG = "1540";
                                    else
                                        oAv11.MSG[0].INFOMSG[0].IDMSG = "1500";
                                    oAv11.MSG[0].INFOMSG[0].LIBMSG = "OK : Votre ordre a bien été pris en charge";
                                    oAv11.MSG[0].INFOMSG[0].CPLMSG = "";

                                    if (oAv11.VIREMENT != null)
                                    {
                                        oAv11.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference11.tETAT.OK;
                                        oAv11.VIREMENT.REFVIRT.CODE.DTEDISpecified = true;
                                        oAv11.VIREMENT.REFVIRT.CODE.DTEDI = DateTime.Now.ToUniversalTime();
                                        oAv11.VIREMENT.REFVIRT.CODE.DTTCSpecified = true;
                                        oAv11.VIREMENT.REFVIRT.CODE.DTTC = DateTime.Now.ToUniversalTime();
                                        oAv11.VIREMENT.REFVIRT.CODE.REFEDI = "*simulation*";
                                        oAv11.VIREMENT.REFVIRT.CODE.REFTC = "*simulation*";
                                    }
                                    if (oAv11.CLOTURE != null)
                                    {
                                        oAv11.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference11.tETAT.OK;
                                        oAv11.CLOTURE.REFCLOT.CODE.DTEDISpecified = true;
                                        oAv11.CLOTURE.REFCLOT.CODE.DTEDI = DateTime.Now.ToUniversalTime();
                                        oAv11.CLOTURE.REFCLOT.CODE.DTTCSpecified = true;
                                        oAv11.CLOTURE.REFCLOT.CODE.DTTC = DateTime.Now.ToUniversalTime();
                                        oAv11.CLOTURE.REFCLOT.CODE.REFEDI = "*simulation*";
                                        oAv11.CLOTURE.REFCLOT.CODE.REFTC = "*simulation*";
                                    }
                                }
                                // KO: ids "1550"/"1510".
                                if (radioButton5.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv11.MSG[0].INFOMSG[0].IDMSG = "1550";
                                    else
                                        oAv11.MSG[0].INFOMSG[0].IDMSG = "1510";
                                    oAv11.MSG[0].INFOMSG[0].LIBMSG = "KO : Votre ordre a été refusé";
                                    oAv11.MSG[0].INFOMSG[0].CPLMSG = "Le motif du refus est XYZ";

                                    if (oAv11.VIREMENT != null)
                                    {
                                        oAv11.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference11.tETAT.KO;
                                    }
                                    if (oAv11.CLOTURE != null)
                                    {
                                        oAv11.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference11.tETAT.KO;
                                    }
                                }
                                // AT: ids "1560"/"1530".
                                if (radioButton6.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv11.MSG[0].INFOMSG[0].IDMSG = "1560";
                                    else
                                        oAv11.MSG[0].INFOMSG[0].IDMSG = "1530";
                                    oAv11.MSG[0].INFOMSG[0].LIBMSG = "AT : Votre ordre est en attente de traitement";
                                    oAv11.MSG[0].INFOMSG[0].CPLMSG = "";

                                    if (oAv11.VIREMENT != null)
                                    {
                                        oAv11.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference11.tETAT.AT;
                                    }
                                    if (oAv11.CLOTURE != null)
                                    {
                                        oAv11.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference11.tETAT.AT;
                                    }
                                }
                                // BA: id "1520", reachable for transfers only.
                                if (radioButton7.Checked)
                                {
                                    oAv11.MSG[0].INFOMSG[0].IDMSG = "1520";
                                    oAv11.MSG[0].INFOMSG[0].LIBMSG = "BA : Votre ordre est en base alerte";
                                    oAv11.MSG[0].INFOMSG[0].CPLMSG = "Veuillez prendre contact avec votre chargé de clientèle";

                                    if (oAv11.VIREMENT != null)
                                    {
                                        oAv11.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference11.tETAT.BA;
                                    }
                                    if (oAv11.CLOTURE != null)
                                    {
                                        oAv11.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference11.tETAT.BA;
                                    }
                                }

                                string sTypeMsg11 = oAv11.MSG[0].INFOMSG[0].TYPEMSG.ToString();
                                CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg11, fNameResult);
                                CGlobal.WriteIni("MSG", "IDMSG", oAv11.MSG[0].INFOMSG[0].IDMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "LIBMSG", oAv11.MSG[0].INFOMSG[0].LIBMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "CPLMSG", oAv11.MSG[0].INFOMSG[0].CPLMSG, fNameResult);

                                if (oAv11.VIREMENT != null)
                                {
                                    CGlobal.WriteIni("AO", "ETAT",
                                                     CMain.GetStringStr(oAv11.VIREMENT.REFVIRT.ETAT.ToString()),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFCLT",
                                                     CMain.GetStringStr(oAv11.VIREMENT.REFVIRT.CODE.REFCLT), fNameResult);
                                    CGlobal.WriteIni("AO", "REFEDI",
                                                     CMain.GetStringStr(oAv11.VIREMENT.REFVIRT.CODE.REFEDI),
                                                     fNameResult);
                                    // The dates were stored in UTC above, so they are formatted
                                    // through GetDateTimeStrFromUtc instead of GetDateTimeStr.
                                    CGlobal.WriteIni("AO", "DTEDI",
                                                     CMain.GetDateTimeStrFromUtc(oAv11.VIREMENT.REFVIRT.CODE.DTEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFTC",
                                                     CMain.GetStringStr(oAv11.VIREMENT.REFVIRT.CODE.REFTC), fNameResult);
                                    CGlobal.WriteIni("AO", "DTTC",
                                                     CMain.GetDateTimeStrFromUtc(oAv11.VIREMENT.REFVIRT.CODE.DTTC),
                                                     fNameResult);
                                    if (oAv11.VIREMENT.REFVIRT.AFF != null)
                                    {
                                        // "AN" is replaced by the generated "F1" id built from the
                                        // local date and the seconds since midnight.
                                        string sIdAff = CMain.GetStringStr(oAv11.VIREMENT.REFVIRT.AFF.IDAFF);
                                        if (sIdAff == "AN")
                                        {
                                            if (oAv11.VIREMENT.LIDEST[0].CPTDEST.Titulaire != null &&
                                                (oAv11.VIREMENT.LIDEST[0].CPTDEST.Titulaire.Contains("NDO") ||
                                                 oAv11.VIREMENT.LIDEST[0].CPTDEST.Titulaire.Contains("NVDO")))
                                                sIdAff = "F1" +
                                                         DateTime.Now.ToString("yyyyMMdd").Substring(1) +
                                                         ((int) DateTime.Now.TimeOfDay.TotalSeconds).ToString("00000");
                                            else
                                                sIdAff = "F1" +
                                                         DateTime.Now.ToString("yyyyMMdd").Substring(1) +
                                                         ((int) DateTime.Now.TimeOfDay.TotalSeconds).ToString("00000");
                                        }

                                        CGlobal.WriteIni("AO", "IDAFF", sIdAff, fNameResult);
                                        CGlobal.WriteIni("AO", "NOMAFF",
                                                         CMain.GetStringStr(oAv11.VIREMENT.REFVIRT.AFF.NOMAFF),
                                                         fNameResult);
                                    }
                                    // REFEXT<i>_1_ keys for each external reference.
                                    if (oAv11.VIREMENT.REFVIRT.CODE.REFEXT != null)
                                    {
                                        if (oAv11.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
                                        {
                                            for (int i = 0; i < oAv11.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++)
                                            {
                                                CGlobal.WriteIni("AO",
                                                                 "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                                 "_NOMCLEEXT", CMain.GetStringStr(
                                                                     oAv11.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT),
                                                                 fNameResult);
                                                CGlobal.WriteIni("AO",
                                                                 "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                                 "_VCLEEXT", CMain.GetStringStr(
                                                                     oAv11.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT),
                                                                 fNameResult);
                                            }
                                        }
                                    }

                                    // A single destination writes its BIC as CODEBIC. With several
                                    // destinations, each writes CODEBIC<j+1>, so three
                                    // destinations give CODEBIC1 to CODEBIC3. Empty-string BICs
                                    // are skipped either way.
                                    for (int j = 0; j < oAv11.VIREMENT.LIDEST.GetLength(0); j++)
                                    {
                                        if (j == 0 && oAv11.VIREMENT.LIDEST.GetLength(0) == 1)
                                        {
                                            if (oAv11.VIREMENT.LIDEST[j].CPTDEST.CodeBic != "")
                                            {
                                                CGlobal.WriteIni("AO", "CODEBIC",
                                                                 CMain.GetStringStr(oAv11.VIREMENT.LIDEST[j].CPTDEST.CodeBic),
                                                                 fNameResult);
                                            }
                                        }
                                        else
                                        {
                                            if (oAv11.VIREMENT.LIDEST[j].CPTDEST.CodeBic != "")
                                            {
                                                CGlobal.WriteIni("AO", "CODEBIC" + (j + 1).ToString(),
                                                                 CMain.GetStringStr(oAv11.VIREMENT.LIDEST[j].CPTDEST.CodeBic),
                                                                 fNameResult);
                                            }
                                        }
                                    }

                                    // creanciers
                                    if (oAv11.VIREMENT.REFVIRT != null && oAv11.VIREMENT.REFVIRT.CRE != null)
                                    {
                                        CGlobal.WriteIni("AO", "IDCRE", oAv11.VIREMENT.REFVIRT.CRE.IDCRE.ToString(),
                                                         fNameResult);
                                        if (oAv11.VIREMENT.REFVIRT.CRE.NOMCRE != null)
                                            CGlobal.WriteIni("AO", "NOMCRE", oAv11.VIREMENT.REFVIRT.CRE.NOMCRE,
                                                             fNameResult);
                                        else
                                            CGlobal.WriteIni("AO", "NOMCRE", "", fNameResult);
                                    }

                                    // Category and nature are written for type Item8 of this
                                    // schema's tTYPE enum.
                                    if (oAv11.VIREMENT.REFVIRT.TYPE ==
                                        PmsEdiCdc.WebReference11.tTYPE.Item8)
                                    {
                                        if (oAv11.VIREMENT.REFVIRT.CATVIR != null)
                                        {
                                            CGlobal.WriteIni("AO", "IDCATVIR",
                                                             CMain.GetStringStr(oAv11.VIREMENT.REFVIRT.CATVIR.IDCATVIR),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO", "LIBCATVIR",
                                                             CMain.GetStringStr(
                                                                 oAv11.VIREMENT.REFVIRT.CATVIR.LIBCATVIR), fNameResult);
                                        }
                                        if (oAv11.VIREMENT.REFVIRT.NATVIR != null)
                                        {
                                            CGlobal.WriteIni("AO", "IDNATVIR",
                                                             CMain.GetStringStr(oAv11.VIREMENT.REFVIRT.NATVIR.IDNATVIR),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO", "LIBNATVIR",
                                                             CMain.GetStringStr(
                                                                 oAv11.VIREMENT.REFVIRT.NATVIR.LIBNATVIR), fNameResult);
                                        }
                                    }
                                }

                                // Closure keys, with both dates formatted from UTC.
                                if (oAv11.CLOTURE != null)
                                {
                                    CGlobal.WriteIni("AO", "ETAT",
                                                     CMain.GetStringStr(oAv11.CLOTURE.REFCLOT.ETAT.ToString()),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFCLT",
                                                     CMain.GetStringStr(oAv11.CLOTURE.REFCLOT.CODE.REFCLT), fNameResult);
                                    CGlobal.WriteIni("AO", "REFEDI",
                                                     CMain.GetStringStr(oAv11.CLOTURE.REFCLOT.CODE.REFEDI), fNameResult);
                                    CGlobal.WriteIni("AO", "DTEDI",
                                                     CMain.GetDateTimeStrFromUtc(oAv11.CLOTURE.REFCLOT.CODE.DTEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFTC",
                                                     CMain.GetStringStr(oAv11.CLOTURE.REFCLOT.CODE.REFTC), fNameResult);
                                    CGlobal.WriteIni("AO", "DTTC",
                                                     CMain.GetDateTimeStrFromUtc(oAv11.CLOTURE.REFCLOT.CODE.DTTC),
                                                     fNameResult);
                                    // The interest lines and amounts are written under the same
                                    // guard as when they were built.
                                    if (oAv11.CLOTURE.DEST_CLOT != null && oAv11.CLOTURE.ORIGINE_CLOT != null)
                                    {
                                        CGlobal.WriteIni("CLOTURE", "NLIB", oAv11.CLOTURE.LIBS.GetLength(0).ToString(),
                                                         fNameResult);
                                        for (int i = 0; i < oAv11.CLOTURE.LIBS.GetLength(0); i++)
                                        {
                                            CGlobal.WriteIni("CLOTURE", "TXTLIB_" + (i + 1).ToString(),
                                                             oAv11.CLOTURE.LIBS[i].TXTLIB, fNameResult);
                                        }
                                        CGlobal.WriteIni("DEST", "MNTDEST", oAv11.CLOTURE.DEST_CLOT.MNTDEST.ToString(),
                                                         fNameResult);
                                        CGlobal.WriteIni("ORIGINE", "MNTO", oAv11.CLOTURE.ORIGINE_CLOT.MNTO.ToString(),
                                                         fNameResult);
                                    }
                                }

                                // Same XML output steps, ending with CMain.makeBis.
                                string file11 = fNameResult.Substring(0, fNameResult.Length - 4) + "-AO.xml";
                                System.IO.Stream oStm11 = new FileStream(file11, FileMode.Create);
                                XmlTextWriter oXmlText11 = new XmlTextWriter(oStm11, new UTF8Encoding());
                                XmlSerializer oSerializer11 =
                                    new XmlSerializer(typeof (PmsEdiCdc.WebReference11.tAVOPERE));
                                oSerializer11.Serialize(oXmlText11, oAv11);
                                oXmlText11.Close();
                                CMain.ReplaceTextFile(file11, "tAVOPERE", "AVOPERE");
                                CMain.ReplaceTextFile(file11, "<AVOPERE",
                                                      "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
                                CMain.makeBis(file11);

                                break;

                            // Schema 11.5: identical in structure to 11.0, using the
                            // WebReference115 types.
                            case "11.5": // ------------------------------------------------------------------------------------------------
                                PmsEdiCdc.WebReference115.tAVOPERE oAv115 =
                                    new PmsEdiCdc.WebReference115.tAVOPERE();
                                StreamReader stream115 = new StreamReader(CMain.TxtToXml(sCodeOp, fNameResult));
                                // Closures read a tCLOTURE and other codes a tVIREMENT.
                                if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                {
                                    XmlSerializer ser115 =
                                        new XmlSerializer(typeof (PmsEdiCdc.WebReference115.tCLOTURE));
                                    oAv115.CLOTURE =
                                        (PmsEdiCdc.WebReference115.tCLOTURE) ser115.Deserialize(stream115);

                                    // Interest lines and amounts only when both closure sides are
                                    // present.
                                    if (oAv115.CLOTURE.DEST_CLOT != null && oAv115.CLOTURE.ORIGINE_CLOT != null)
                                    {
                                        oAv115.CLOTURE.LIBS = new PmsEdiCdc.WebReference115.tLIB[3];
                                        oAv115.CLOTURE.LIBS[0] = new PmsEdiCdc.WebReference115.tLIB();
                                        oAv115.CLOTURE.LIBS[0].IDLIB = "1";
                                        oAv115.CLOTURE.LIBS[0].TXTLIB = "INTERETS VERSES POUR LE COMPTE DO";
                                        oAv115.CLOTURE.LIBS[1] = new PmsEdiCdc.WebReference115.tLIB();
                                        oAv115.CLOTURE.LIBS[1].IDLIB = "2";
                                        oAv115.CLOTURE.LIBS[1].TXTLIB = oAv115.CLOTURE.REFCLOT.AFF.IDAFF;
                                        oAv115.CLOTURE.LIBS[2] = new PmsEdiCdc.WebReference115.tLIB();
                                        oAv115.CLOTURE.LIBS[2].IDLIB = "3";
                                        oAv115.CLOTURE.LIBS[2].TXTLIB = oAv115.CLOTURE.REFCLOT.AFF.NOMAFF;

                                        oAv115.CLOTURE.DEST_CLOT.MNTDESTSpecified = true;
                                        oAv115.CLOTURE.DEST_CLOT.MNTDEST = mtInteret;
                                        oAv115.CLOTURE.ORIGINE_CLOT.MNTOSpecified = true;
                                        oAv115.CLOTURE.ORIGINE_CLOT.MNTO = mtInteret;
                                    }
                                }
                                else
                                {
                                    XmlSerializer ser115 =
                                        new XmlSerializer(typeof (PmsEdiCdc.WebReference115.tVIREMENT));
                                    oAv115.VIREMENT =
                                        (PmsEdiCdc.WebReference115.tVIREMENT) ser115.Deserialize(stream115);
                                }

                                // Reader closed after deserialization.
                                stream115.Close();

                                oAv115.MSG = new PmsEdiCdc.WebReference115.tMSG[1];
                                oAv115.MSG[0] = new PmsEdiCdc.WebReference115.tMSG();
                                oAv115.MSG[0].INFOMSG = new PmsEdiCdc.WebReference115.tMSGINFOMSG[1];
                                oAv115.MSG[0].INFOMSG[0] = new PmsEdiCdc.WebReference115.tMSGINFOMSG();
                                oAv115.MSG[0].INFOMSG[0].TYPEMSG = PmsEdiCdc.WebReference115.tTYPEMSG.AO;

                                if (oAv115.VIREMENT != null)
                                {
                                    oAv115.VIREMENT.REFVIRT.ETATSpecified = true;
                                }

                                // OK: ids "1540"/"1500", with UTC timestamps and "*simulation*"
                                // references.
                                if (radioButton4.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv115.MSG[0].INFOMSG[0].IDMSG = "1540";
                                    else
                                        oAv115.MSG[0].INFOMSG[0].IDMSG = "1500";
                                    oAv115.MSG[0].INFOMSG[0].LIBMSG = "OK : Votre ordre a bien été pris en charge";
                                    oAv115.MSG[0].INFOMSG[0].CPLMSG = "";

                                    if (oAv115.VIREMENT != null)
                                    {
                                        oAv115.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference115.tETAT.OK;
                                        oAv115.VIREMENT.REFVIRT.CODE.DTEDISpecified = true;
                                        oAv115.VIREMENT.REFVIRT.CODE.DTEDI = DateTime.Now.ToUniversalTime();
                                        oAv115.VIREMENT.REFVIRT.CODE.DTTCSpecified = true;
                                        oAv115.VIREMENT.REFVIRT.CODE.DTTC = DateTime.Now.ToUniversalTime();
                                        oAv115.VIREMENT.REFVIRT.CODE.REFEDI = "*simulation*";
                                        oAv115.VIREMENT.REFVIRT.CODE.REFTC = "*simulation*";
                                    }
                                    if (oAv115.CLOTURE != null)
                                    {
                                        oAv115.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference115.tETAT.OK;
                                        oAv115.CLOTURE.REFCLOT.CODE.DTEDISpecified = true;
                                        oAv115.CLOTURE.REFCLOT.CODE.DTEDI = DateTime.Now.ToUniversalTime();
                                        oAv115.CLOTURE.REFCLOT.CODE.DTTCSpecified = true;
                                        oAv115.CLOTURE.REFCLOT.CODE.DTTC = DateTime.Now.ToUniversalTime();
                                        oAv115.CLOTURE.REFCLOT.CODE.REFEDI = "*simulation*";
                                        oAv115.CLOTURE.REFCLOT.CODE.REFTC = "*simulation*";
                                    }
                                }
                                // KO: ids "1550"/"1510".
                                if (radioButton5.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv115.MSG[0].INFOMSG[0].IDMSG = "1550";
                                    else
                                        oAv115.MSG[0].INFOMSG[0].IDMSG = "1510";
                                    oAv115.MSG[0].INFOMSG[0].LIBMSG = "KO : Votre ordre a été refusé";
                                    oAv115.MSG[0].INFOMSG[0].CPLMSG = "Le motif du refus est XYZ";

                                    if (oAv115.VIREMENT != null)
                                    {
                                        oAv115.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference115.tETAT.KO;
                                    }
                                    if (oAv115.CLOTURE != null)
                                    {
                                        oAv115.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference115.tETAT.KO;
                                    }
                                }
                                // AT: ids "1560"/"1530".
                                if (radioButton6.Checked)
                                {
                                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                                        oAv115.MSG[0].INFOMSG[0].IDMSG = "1560";
                                    else
                                        oAv115.MSG[0].INFOMSG[0].IDMSG = "1530";
                                    oAv115.MSG[0].INFOMSG[0].LIBMSG = "AT : Votre ordre est en attente de traitement";
                                    oAv115.MSG[0].INFOMSG[0].CPLMSG = "";

                                    if (oAv115.VIREMENT != null)
                                    {
                                        oAv115.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference115.tETAT.AT;
                                    }
                                    if (oAv115.CLOTURE != null)
                                    {
                                        oAv115.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference115.tETAT.AT;
                                    }
                                }
                                // BA: id "1520".
                                if (radioButton7.Checked)
                                {
                                    oAv115.MSG[0].INFOMSG[0].IDMSG = "1520";
                                    oAv115.MSG[0].INFOMSG[0].LIBMSG = "BA : Votre ordre est en base alerte";
                                    oAv115.MSG[0].INFOMSG[0].CPLMSG = "Veuillez prendre contact avec votre chargé de clientèle";

                                    if (oAv115.VIREMENT != null)
                                    {
                                        oAv115.VIREMENT.REFVIRT.ETAT = PmsEdiCdc.WebReference115.tETAT.BA;
                                    }
                                    if (oAv115.CLOTURE != null)
                                    {
                                        oAv115.CLOTURE.REFCLOT.ETAT = PmsEdiCdc.WebReference115.tETAT.BA;
                                    }
                                }

                                // MSG section written from the single info entry.
                                string sTypeMsg115 = oAv115.MSG[0].INFOMSG[0].TYPEMSG.ToString();
                                CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg115, fNameResult);
                                CGlobal.WriteIni("MSG", "IDMSG", oAv115.MSG[0].INFOMSG[0].IDMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "LIBMSG", oAv115.MSG[0].INFOMSG[0].LIBMSG, fNameResult);
                                CGlobal.WriteIni("MSG", "CPLMSG", oAv115.MSG[0].INFOMSG[0].CPLMSG, fNameResult);

                                if (oAv115.VIREMENT != null)
                                {
                                    CGlobal.WriteIni("AO", "ETAT",
                                                     CMain.GetStringStr(oAv115.VIREMENT.REFVIRT.ETAT.ToString()),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFCLT",
                                                     CMain.GetStringStr(oAv115.VIREMENT.REFVIRT.CODE.REFCLT), fNameResult);
                                    CGlobal.WriteIni("AO", "REFEDI",
                                                     CMain.GetStringStr(oAv115.VIREMENT.REFVIRT.CODE.REFEDI),
                                                     fNameResult);
                                    // UTC-stored dates formatted through GetDateTimeStrFromUtc.
                                    CGlobal.WriteIni("AO", "DTEDI",
                                                     CMain.GetDateTimeStrFromUtc(oAv115.VIREMENT.REFVIRT.CODE.DTEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFTC",
                                                     CMain.GetStringStr(oAv115.VIREMENT.REFVIRT.CODE.REFTC), fNameResult);
                                    CGlobal.WriteIni("AO", "DTTC",
                                                     CMain.GetDateTimeStrFromUtc(oAv115.VIREMENT.REFVIRT.CODE.DTTC),
                                                     fNameResult);
                                    if (oAv115.VIREMENT.REFVIRT.AFF != null)
                                    {
                                        // "AN" is replaced by the generated "F1" id, as in the
                                        // earlier schemas.
                                        string sIdAff = CMain.GetStringStr(oAv115.VIREMENT.REFVIRT.AFF.IDAFF);
                                        if (sIdAff == "AN")
                                        {
                                            if (oAv115.VIREMENT.LIDEST[0].CPTDEST.Titulaire != null &&
                                                (oAv115.VIREMENT.LIDEST[0].CPTDEST.Titulaire.Contains("NDO") ||
                                                 oAv115.VIREMENT.LIDEST[0].CPTDEST.Titulaire.Contains("NVDO")))
                                                sIdAff = "F1" +
                                                         DateTime.Now.ToString("yyyyMMdd").Substring(1) +
                                                         ((int) DateTime.Now.TimeOfDay.TotalSeconds).ToString("00000");
                                            else
                                                sIdAff = "F1" +
                                                         DateTime.Now.ToString("yyyyMMdd").Substring(1) +
                                                         ((int) DateTime.Now.TimeOfDay.TotalSeconds).ToString("00000");
                                        }

                                        CGlobal.WriteIni("AO", "IDAFF", sIdAff, fNameResult);
                                        CGlobal.WriteIni("AO", "NOMAFF",
                                                         CMain.GetStringStr(oAv115.VIREMENT.REFVIRT.AFF.NOMAFF),
                                                         fNameResult);
                                    }
                                    if (oAv115.VIREMENT.REFVIRT.CODE.REFEXT != null)
                                    {
                                        if (oAv115.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
                                        {
                                            for (int i = 0; i < oAv115.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++)
                                            {
                                                CGlobal.WriteIni("AO",
                                                                 "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                                 "_NOMCLEEXT", CMain.GetStringStr(
                                                                     oAv115.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT),
                                                                 fNameResult);
                                                CGlobal.WriteIni("AO",
                                                                 "REFEXT" + i.ToString() + "_" + (1).ToString() +
                                                                 "_VCLEEXT", CMain.GetStringStr(
                                                                     oAv115.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT),
                                                                 fNameResult);
                                            }
                                        }
                                    }

                                    // CODEBIC for a single destination, CODEBIC1, CODEBIC2 and so
                                    // on for several, skipping empty-string BICs.
                                    for (int j = 0; j < oAv115.VIREMENT.LIDEST.GetLength(0); j++)
                                    {
                                        if (j == 0 && oAv115.VIREMENT.LIDEST.GetLength(0) == 1)
                                        {
                                            if (oAv115.VIREMENT.LIDEST[j].CPTDEST.CodeBic != "")
                                            {
                                                CGlobal.WriteIni("AO", "CODEBIC",
                                                                 CMain.GetStringStr(oAv115.VIREMENT.LIDEST[j].CPTDEST.CodeBic),
                                                                 fNameResult);
                                            }
                                        }
                                        else
                                        {
                                            if (oAv115.VIREMENT.LIDEST[j].CPTDEST.CodeBic != "")
                                            {
                                                CGlobal.WriteIni("AO", "CODEBIC" + (j + 1).ToString(),
                                                                 CMain.GetStringStr(
                                                                     oAv115.VIREMENT.LIDEST[j].CPTDEST.CodeBic),
                                                                 fNameResult);
                                            }
                                        }
                                    }

                                    // creanciers
                                    if (oAv115.VIREMENT.REFVIRT != null && oAv115.VIREMENT.REFVIRT.CRE != null)
                                    {
                                        CGlobal.WriteIni("AO", "IDCRE", oAv115.VIREMENT.REFVIRT.CRE.IDCRE.ToString(),
                                                         fNameResult);
                                        if (oAv115.VIREMENT.REFVIRT.CRE.NOMCRE != null)
                                            CGlobal.WriteIni("AO", "NOMCRE", oAv115.VIREMENT.REFVIRT.CRE.NOMCRE,
                                                             fNameResult);
                                        else
                                            CGlobal.WriteIni("AO", "NOMCRE", "", fNameResult);
                                    }

                                    // Category and nature keys only for type Item8.
                                    if (oAv115.VIREMENT.REFVIRT.TYPE ==
                                        PmsEdiCdc.WebReference115.tTYPE.Item8)
                                    {
                                        if (oAv115.VIREMENT.REFVIRT.CATVIR != null)
                                        {
                                            CGlobal.WriteIni("AO", "IDCATVIR",
                                                             CMain.GetStringStr(oAv115.VIREMENT.REFVIRT.CATVIR.IDCATVIR),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO", "LIBCATVIR",
                                                             CMain.GetStringStr(
                                                                 oAv115.VIREMENT.REFVIRT.CATVIR.LIBCATVIR), fNameResult);
                                        }
                                        if (oAv115.VIREMENT.REFVIRT.NATVIR != null)
                                        {
                                            CGlobal.WriteIni("AO", "IDNATVIR",
                                                             CMain.GetStringStr(oAv115.VIREMENT.REFVIRT.NATVIR.IDNATVIR),
                                                             fNameResult);
                                            CGlobal.WriteIni("AO", "LIBNATVIR",
                                                             CMain.GetStringStr(
                                                                 oAv115.VIREMENT.REFVIRT.NATVIR.LIBNATVIR), fNameResult);
                                        }
                                    }
                                }

                                // Closure keys, with dates from UTC and interest data under the
                                // same guard as when it was built.
                                if (oAv115.CLOTURE != null)
                                {
                                    CGlobal.WriteIni("AO", "ETAT",
                                                     CMain.GetStringStr(oAv115.CLOTURE.REFCLOT.ETAT.ToString()),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFCLT",
                                                     CMain.GetStringStr(oAv115.CLOTURE.REFCLOT.CODE.REFCLT), fNameResult);
                                    CGlobal.WriteIni("AO", "REFEDI",
                                                     CMain.GetStringStr(oAv115.CLOTURE.REFCLOT.CODE.REFEDI), fNameResult);
                                    CGlobal.WriteIni("AO", "DTEDI",
                                                     CMain.GetDateTimeStrFromUtc(oAv115.CLOTURE.REFCLOT.CODE.DTEDI),
                                                     fNameResult);
                                    CGlobal.WriteIni("AO", "REFTC",
                                                     CMain.GetStringStr(oAv115.CLOTURE.REFCLOT.CODE.REFTC), fNameResult);
                                    CGlobal.WriteIni("AO", "DTTC",
                                                     CMain.GetDateTimeStrFromUtc(oAv115.CLOTURE.REFCLOT.CODE.DTTC),
                                                     fNameResult);
                                    if (oAv115.CLOTURE.DEST_CLOT != null && oAv115.CLOTURE.ORIGINE_CLOT != null)
                                    {
                                        CGlobal.WriteIni("CLOTURE", "NLIB", oAv115.CLOTURE.LIBS.GetLength(0).ToString(),
                                                         fNameResult);
                                        for (int i = 0; i < oAv115.CLOTURE.LIBS.GetLength(0); i++)
                                        {
                                            CGlobal.WriteIni("CLOTURE", "TXTLIB_" + (i + 1).ToString(),
                                                             oAv115.CLOTURE.LIBS[i].TXTLIB, fNameResult);
                                        }
                                        CGlobal.WriteIni("DEST", "MNTDEST", oAv115.CLOTURE.DEST_CLOT.MNTDEST.ToString(),
                                                         fNameResult);
                                        CGlobal.WriteIni("ORIGINE", "MNTO", oAv115.CLOTURE.ORIGINE_CLOT.MNTO.ToString(),
                                                         fNameResult);
                                    }
                                }

                                // Same "-AO.xml" output, text replacements and CMain.makeBis call
                                // as in 11.0.
                                string file115 = fNameResult.Substring(0, fNameResult.Length - 4) + "-AO.xml";
                                System.IO.Stream oStm115 = new FileStream(file115, FileMode.Create);
                                XmlTextWriter oXmlText115 = new XmlTextWriter(oStm115, new UTF8Encoding());
                                XmlSerializer oSerializer115 =
                                    new XmlSerializer(typeof (PmsEdiCdc.WebReference115.tAVOPERE));
                                oSerializer115.Serialize(oXmlText115, oAv115);
                                oXmlText115.Close();
                                CMain.ReplaceTextFile(file115, "tAVOPERE", "AVOPERE");
                                CMain.ReplaceTextFile(file115, "<AVOPERE",
                                                      "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
                                CMain.makeBis(file115);
                                break;
                        }
                        // fin switch version CDC
                    }
                    else
                    {
                        // Failure from comboBox1. sError stays "OK", so the failure is carried
                        // only by TYPEMSG "ERR" and the code and text, and no "-AO.xml" file is
                        // written.
                        sError = "OK";
                        CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameResult);
                        // Splits at the first dash. For "10 - Abonné inconnu, ..." pos is 3, so
                        // Substring(0, 2) gives IDMSG "10", and the text after the dash, trimmed,
                        // becomes LIBMSG. If there is no dash, only TYPEMSG is written.
                        int pos = comboBox1.Text.IndexOf("-");
                        if (pos >= 0)
                        {
                            CGlobal.WriteIni("MSG", "IDMSG", comboBox1.Text.Substring(0, pos - 1).Trim(), fNameResult);
                            CGlobal.WriteIni("MSG", "LIBMSG", comboBox1.Text.Substring(pos + 1).Trim(), fNameResult);
                        }
                    }
                    break;

                // Uses the 11.5 message types whatever CMain.sVersionCDC says, and writes only the
                // MSG section, with no XML file.
                case "VERIFIBAN":
                    PmsEdiCdc.WebReference115.tMSG oMsg = new PmsEdiCdc.WebReference115.tMSG();
                    oMsg.INFOMSG = new PmsEdiCdc.WebReference115.tMSGINFOMSG[1];
                    oMsg.INFOMSG[0] = new PmsEdiCdc.WebReference115.tMSGINFOMSG();
                    // Every verdict is typed RET; the id carries the verdict.
                    oMsg.INFOMSG[0].TYPEMSG = PmsEdiCdc.WebReference115.tTYPEMSG.RET;
                    if (radioButton20.Checked == false)
                    {
                        // IDMSG is "1" for the valid verdict and "0" otherwise.
                        if (radioButton19.Checked)
                            oMsg.INFOMSG[0].IDMSG = "1";
                        else
                            oMsg.INFOMSG[0].IDMSG = "0";
                        oMsg.INFOMSG[0].LIBMSG = "";
                        oMsg.INFOMSG[0].CPLMSG = "";

                        string sTypeMsg = oMsg.INFOMSG[0].TYPEMSG.ToString();
                        CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg, fNameResult);
                        CGlobal.WriteIni("MSG", "IDMSG", oMsg.INFOMSG[0].IDMSG, fNameResult);
                        // LIBMSG joins the empty label and complement with " - ", so it is written
                        // as " - ".
                        CGlobal.WriteIni("MSG", "LIBMSG", oMsg.INFOMSG[0].LIBMSG + " - " + oMsg.INFOMSG[0].CPLMSG, fNameResult);
                    }
                    else
                    {
                        // Failure from comboBox2. sError stays "OK", with TYPEMSG "ERR".
                        sError = "OK";
                        CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameResult);
                        // Same split as for comboBox1: "1401 - Demande ..." has its dash at index
                        // 5, so IDMSG is "1401" and LIBMSG is the rest, trimmed.
                        int pos = comboBox2.Text.IndexOf("-");
                        if (pos >= 0)
                        {
                            CGlobal.WriteIni("MSG", "IDMSG", comboBox2.Text.Substring(0, pos - 1).Trim(), fNameResult);
                            CGlobal.WriteIni("MSG", "LIBMSG", comboBox2.Text.Substring(pos + 1).Trim(), fNameResult);
                        }
                    }
                    break;
            }

            // The final EXERESULT always comes from sError and replaces any value a branch wrote
            // earlier.
            CGlobal.WriteIni("EXE", "EXERESULT", sError, fNameResult);

            // Only a checked habilitation failure reaches this, adding the fixed unavailability
            // text as EXEERR.
            if (sError == "ERR")
            {
                CGlobal.WriteIni("EXE", "EXEERR", "Simulation - CDCNet-EDI n'est pas disponible.", fNameResult);
            }

            // Closes this form and then frScreen. The cursor is reset afterwards, because the
            // early-return paths never get here.
            Close();
            frScreen.Close();
            this.Cursor = Cursors.Arrow;
        }

        #endregion

        #region Action sur Textbox (Leave)

        /// <summary>
        /// Normalises the session date when focus leaves the box: a parsable entry is rewritten as
        /// dd/MM/yyyy, so "1/2/24" under a French culture becomes "01/02/2024". Anything else
        /// clears the box, and button1_Click then rejects the empty text as an invalid date.
        /// </summary>
        private void textBox1_Leave(object sender, System.EventArgs e)
        {
            try
            {
                DateTime date = Convert.ToDateTime(textBox1.Text);
                textBox1.Text = date.ToString("dd/MM/yyyy");
            }
            catch
            {
                textBox1.Text = "";
            }
        }

        #endregion

        #region radioButton10_CheckedChanged

        /// <summary>
        /// Keeps comboBox1 usable only while the failure choice is checked, and focuses it when it
        /// becomes checked so a message can be picked at once.
        /// </summary>
        private void radioButton10_CheckedChanged(object sender, System.EventArgs e)
        {
            if (radioButton10.Checked)
            {
                comboBox1.Enabled = true;
                comboBox1.Select();
            }
            else
                comboBox1.Enabled = false;
        }

        #endregion

        /// <summary>
        /// Choosing OK disables the failure list. Unchecking radioButton10 does the same through
        /// its own handler.
        /// </summary>
        private void radioButton4_CheckedChanged(object sender, System.EventArgs e)
        {
            comboBox1.Enabled = false;
        }

        /// <summary>
        /// Choosing KO disables the failure list.
        /// </summary>
        private void radioButton5_CheckedChanged(object sender, System.EventArgs e)
        {
            comboBox1.Enabled = false;
        }

        /// <summary>
        /// Choosing AT disables the failure list.
        /// </summary>
        private void radioButton6_CheckedChanged(object sender, System.EventArgs e)
        {
            comboBox1.Enabled = false;
        }

        /// <summary>
        /// Choosing BA disables the failure list.
        /// </summary>
        private void radioButton7_CheckedChanged(object sender, System.EventArgs e)
        {
            comboBox1.Enabled = false;
        }

        private void comboBox1_SelectedIndexChanged(object sender, System.EventArgs e)
        {
        }

        /// <summary>
        /// Fires when radioButton1 becomes checked or unchecked, so the re-authentication flag is
        /// enabled only while that role is selected. The fore colour is reset to the same 0,0,192
        /// blue used by the panel's other controls.
        /// </summary>
        private void radioButton1_CheckedChanged(object sender, System.EventArgs e)
        {
            checkBox1.Enabled = ((RadioButton) sender).Checked;
            checkBox1.ForeColor = Color.FromArgb(((int) (((byte) (0)))), ((int) (((byte) (0)))), ((int) (((byte) (192)))));
        }
        
        /// <summary>
        /// Same pattern as radioButton10 for the VERIFIBAN panel: comboBox2 is enabled and focused
        /// while the failure choice is checked, and disabled otherwise.
        /// </summary>
        private void radioButton20_CheckedChanged(object sender, EventArgs e)
        {
            if (radioButton20.Checked)
            {
                comboBox2.Enabled = true;
                comboBox2.Select();
            }
            else
                comboBox2.Enabled = false;
        }
    }
}
