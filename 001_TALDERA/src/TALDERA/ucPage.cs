/*
 * Base user control for the declaration pages, used both on screen and for printing. When child
 * controls are added, it subscribes to their field and warning events and raises them again as its
 * own events, so the form listens to one page rather than to every field. It can lock or unlock
 * all fields according to the declaration status. To print, it copies an embedded TIFF background
 * for the page and draws each field's value over it. Screen coordinates are scaled by the ratio of
 * the on-screen panel width to the background width. It then adds the header line and, in draft
 * mode, a watermark.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace TALDERA
{
    /// <summary>
    /// Classe de base des pages (n° sur deux chiffres)
    /// Initialise la demande de progression et le calcul des dimensions de la fenêtre
    /// </summary>
    public class ucPage : System.Windows.Forms.UserControl
    {
        /// <summary>
        /// Resource name template: PageBackground replaces %1 with a page code and loads it from
        /// the embedded resources under "TALDERA.Resources.".
        /// </summary>
        private const string strTIFFond = "DAP2012 - page %1.tif";

        private System.ComponentModel.IContainer components = null;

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
            // ucPage
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Name = "ucPage";
            this.Size = new System.Drawing.Size(325, 101);
            this.ControlAdded += new System.Windows.Forms.ControlEventHandler(this.ucPage_ControlAdded);
            this.ResumeLayout(false);
        }
   
        #region constructeur
        public ucPage()
        {
            // 635
            global.doProgress();
            InitializeComponent();
        }

    
        #endregion

        #region masquage des contenu après envoi norminet
     
        /// <summary>
        /// A sent declaration locks every field, while an existing or new one unlocks them; any
        /// other status leaves each field's Locked value as it is.
        /// </summary>
        public void EnableContent(enumStatusDAP status, int numDAP)
        {
            Control ctlPage = GetPagePanel();

            // Types that GetPagePanel does not list yield null, and then nothing is changed.
            if (ctlPage != null)
            {
                List<ucChamp> lucChamp = global.GetControlsUcChamp(ctlPage);
                if (lucChamp != null)
                {
                    for (int i = 0; i < lucChamp.Count; i++)
                    {
                        switch (status)
                        {
                            case enumStatusDAP.sentDAP:
                                lucChamp[i].Locked = true;
                                break;

                            case enumStatusDAP.existingDAP:
                                lucChamp[i].Locked = false;
                                break;

                            case enumStatusDAP.newDAP:
                                lucChamp[i].Locked = false;
                                break;
                        }
                    }
                }
            }
        }

        private void ucPage_ControlAdded(object sender, ControlEventArgs e)
        {

            // Fields get the three event subscriptions that the page re-raises; list fields also
            // get the wheel handler, so scrolling over the page does not act on them.
            if (e.Control is ucChamp)
            {
                ((ucChamp)e.Control).valueChangedEvent += new ucChamp.valueChangeEventHandler(ucChamp_valueChangedEvent);
                ((ucChamp)e.Control).valueValidateEvent += new ucChamp.valueValidateEventHandler(ucChamp_valueValidateEvent);
                ((ucChamp)e.Control).focusChangeEvent += new ucChamp.focusChangeEventHandler(ucChamp_focusChangeEvent);
                if (((ucChamp)e.Control).typeChamp == ucChamp.typeChampEnum.Liste)
                    ((ucChamp)e.Control).MouseWheel += new MouseEventHandler(ucPage_MouseWheel);
            }
            else
            {
                // A ucWarning only has its click event wired; its own children are not walked
                // here.
                if (e.Control is ucWarning) // les ucWarning peuvent contenir des ucChamp (par exemple panelD1PlusD2)
                {
                    ((ucWarning)e.Control).clickEvent += new ucWarning.clickEventHandler(ucPage_clickEvent);
                }
                else
                    for (int i = 0; i < e.Control.Controls.Count; i++)
                    {
                        // WinForms raises ControlAdded only for direct children, so this recursion
                        // wires the fields already inside a container at the moment the container
                        // is added.
                        ucPage_ControlAdded(e.Control, new ControlEventArgs(e.Control.Controls[i]));
                    }
            }
        }
     
        #endregion
     
        /// <summary>
        /// Returns the panel that holds the page's fields, with the item container for ucPageDeux;
        /// each test overwrites the previous result, so the last matching type wins.
        /// </summary>
        public Control GetPagePanel()
        {
            Control ctlPage = null;
            if (this is ucPageUn) ctlPage = ((ucPageUn)this).panel1;
            if (this is ucPageDeux) ctlPage = ((ucPageDeux)this).ucPageDeuxItemsContainer1;
            if (this is ucPageTrois) ctlPage = ((ucPageTrois)this).panel1;
            if (this is ucPageTrois_2016) ctlPage = ((ucPageTrois_2016)this).panel1;
            if (this is ucPageTrois_2017) ctlPage = ((ucPageTrois_2017)this).panel1;
            if (this is ucPageQuatre) ctlPage = ((ucPageQuatre)this).panel1;
            if (this is ucPageCinq) ctlPage = ((ucPageCinq)this).panel1;
            if (this is ucPageSix) ctlPage = ((ucPageSix)this).panel1;
            if (this is ucPageSix_2016) ctlPage = ((ucPageSix_2016)this).panel1;
            if (this is ucPageSept) ctlPage = ((ucPageSept)this).panel1;
            if (this is ucPageHuit) ctlPage = ((ucPageHuit)this).panel1;
            if (this is ucPageNeuf) ctlPage = ((ucPageNeuf)this).panel1;
            return ctlPage;
        }

        public void CaptureEcran(string sVolet)
        {
            Control ctlPage = GetPagePanel();
            if (ctlPage != null)
            {
                // Renders the panel at its on-screen size and saves it as a JPEG named after
                // sVolet at the root of drive C.
                Rectangle SrcRect = new Rectangle(0, 0, ctlPage.Width, ctlPage.Height);
                Bitmap bmFormulaire = new Bitmap(SrcRect.Width, SrcRect.Height);
                ctlPage.DrawToBitmap(bmFormulaire, SrcRect);
                bmFormulaire.Save(@"C:\" + sVolet + ".JPG", ImageFormat.Jpeg);
                bmFormulaire.Dispose();
            }
        }

       
        public int pageCount()
        {
            int iPageCount = 0;

            // Page two prints one page per item of its container; every other page prints exactly
            // one.
            if (this is ucPageDeux)
            {
                iPageCount = ((ucPageDeux)this).ucPageDeuxItemsContainer1.PageCount;
            }
            else
                iPageCount = 1;

            return iPageCount;
        }


        /// <summary>
        /// Gives the reference frame that field positions are measured from when printing; a
        /// ucPageDeuxItem is its own frame. PageWidth and PageHeight dereference it, so they need
        /// one of the listed types.
        /// </summary>
        public Control BackgroundPanel() // utilisé uniquement pour composantes fixes ucDD1 ou ucDD2
        {
            if (this is ucPageUn) return ((ucPageUn)this).panel1;
            else if (this is ucPageDeuxItem) return (ucPageDeuxItem)this;
            else if (this is ucPageTrois) return ((ucPageTrois)this).panel1;
            else if (this is ucPageTrois_2016) return ((ucPageTrois_2016)this).panel1;
            else if (this is ucPageTrois_2017) return ((ucPageTrois_2017)this).panel1;
            else if (this is ucPageQuatre) return ((ucPageQuatre)this).panel1;
            else if (this is ucPageCinq) return ((ucPageCinq)this).panel1;
            else if (this is ucPageSix) return ((ucPageSix)this).panel1;
            else if (this is ucPageSix_2016) return ((ucPageSix_2016)this).panel1;
            else if (this is ucPageSept) return ((ucPageSept)this).panel1;
            else if (this is ucPageHuit) return ((ucPageHuit)this).panel1;
            else if (this is ucPageNeuf) return ((ucPageNeuf)this).panel1;
            else return null;
        }
        
        public int PageWidth()
        {
            return BackgroundPanel().Width;
        }
        public int PageHeight()
        {
            return BackgroundPanel().Height;
        }

        /// <summary>
        /// retourne une image à partir d'un nom de fichier attendu
        /// </summary>
        /// <param name="aCtl"></param>
        /// <returns></returns>
        public System.Drawing.Image GetImage(Control aCtl)
        {
            // Picks an embedded image for the page-two pieces, first by control type and then by
            // control name. It returns null when nothing matches, the resource is absent, or
            // loading fails, because exceptions are swallowed.
            Bitmap bmImage = null;
            string sFileName = "";

            // adaptation version 2016
            if (aCtl is ucPageDeuxHeader) sFileName = "DAP2012 - page 2 - header volet 2.tif";
            if (aCtl.Name == "panelTitreD1") sFileName = "DAP2012 - page 2 - titre D1.tif";
            if (aCtl.Name == "panelTitreD2") sFileName = "DAP2012 - page 2 - titre D2.tif";
            if (aCtl.Name == "panelItemD1_1") sFileName = "DAP2012 - page 2 - item D1-1.tif";
            if (aCtl.Name == "panelItemD1_2") sFileName = "DAP2012 - page 2 - item D1-2.tif";
            if (aCtl.Name == "panelItemD2") sFileName = "DAP2012 - page 2 - item D2.tif";
            if (aCtl.Name == "panelD1PlusD2") sFileName = "DAP2012 - page 2 - total D1 + D2.tif";

            if (sFileName != "")
            {
                try
                {
                    System.IO.Stream oFileStream = null;
                    oFileStream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("TALDERA.Resources." + sFileName);
                    if (oFileStream != null) bmImage = new Bitmap(oFileStream);
                }
                catch { }
            }
            return bmImage;
        }

        public System.Drawing.Image PageBackground()
        {
            // "0" stays for any unlisted type. Later tests overwrite earlier ones; for example,
            // ucPageTrois_2016 gives "3_2016", which loads "DAP2012 - page 3_2016.tif".
            string strPage = "0";
            if (this is ucPageUn) strPage = "1";
            if (this is ucPageDeuxItem) strPage = "2";
            if (this is ucPageTrois) strPage = "3";
            if (this is ucPageTrois_2016) strPage = "3_2016";
            if (this is ucPageTrois_2017) strPage = "3_2017";
            if (this is ucPageQuatre) strPage = "4";
            if (this is ucPageCinq) strPage = "5";
            if (this is ucPageSix) strPage = "6";
            if (this is ucPageSix_2016) strPage = "6_2016";
            if (this is ucPageSept) strPage = "7";
            if (this is ucPageHuit) strPage = "8";
            if (this is ucPageNeuf) strPage = "9";

            Bitmap bmFond = null;
            try
            {
                System.IO.Stream oFileStream = null;
                oFileStream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("TALDERA.Resources." + strTIFFond.Replace("%1", strPage));
                // A missing resource or a load error leaves the result null.
                if (oFileStream != null) bmFond = new Bitmap(oFileStream);
            }
            catch { }
            return bmFond;
        }

        public bool CreatePageDeuxImage(string sFileName, ImageFormat imageFormat, int iPage)
        {
            ucPage ctlPage = null;
            // iPage is the global page number, so page 2 is itemList[0] and page 3 is itemList[1].
            // A number beyond the item count returns false. The casts require this to be a
            // ucPageDeux.
            for (int i = 0; i < ((ucPageDeux)this).ucPageDeuxItemsContainer1.PageCount; i++)
            {
                if (iPage == 2 + i)
                {
                    ctlPage = ((ucPageDeux)this).ucPageDeuxItemsContainer1.itemList[i];
                    return CreatePageDeuxImage(sFileName, imageFormat, ctlPage);
                }
            }
            return false;
        }

        /// <summary>
        /// retourne liste de ucPageDeuxHeader, ucD1, ucD2 ou ucD1PlusD2 récursive
        /// </summary>
        /// <param name="aCtl"></param>
        /// <returns></returns>
        private List<Control> GetControlsPageDeux(Control aCtl)
        {
            List<Control> ls = new List<Control>();
            // The control itself is included when it matches, before its descendants, depth first.
            if (aCtl is ucPageDeuxHeader || aCtl is ucD1 || aCtl is ucD2 || aCtl is ucD1PlusD2) ls.Add(aCtl);

            for (int i = 0; i < aCtl.Controls.Count; i++)
            {
                // Only children that have children of their own are visited, so a matching control
                // with no children below a container is not returned.
                if (aCtl.Controls[i].Controls.Count > 0)
                {
                    List<Control> lstCtl = GetControlsPageDeux(aCtl.Controls[i]);
                    for (int j = 0; j < lstCtl.Count; j++) ls.Add(lstCtl[j]);
                }
            }

            return ls;
        }

        /// <summary>
        /// dessine un champ pour une page donnée
        /// </summary>
        /// <param name="ucChamp"></param>
        /// <param name="g"></param>
        /// <param name="rOri"></param>
        /// <param name="prc"></param>
        private void DrawUcChamp(ucChamp ucChamp, Graphics g, RectangleF rOri, float prc)
        {
            // Hidden fields leave the background untouched.
            if (ucChamp.hidden) return;

            RectangleF r = rOri;

            // The field's back colour is painted first, so the text sits on the same fill as on
            // screen.
            using (SolidBrush brFond = new SolidBrush(ucChamp.BackColor)) g.FillRectangle(brFond, r);

            // With iWidth at 0, these two lines leave r unchanged.
            int iWidth = 0;
            r.Width = r.Width - iWidth;
            r.X = r.X + (iWidth / 2);

            StringFormat stringFormat = new StringFormat();
            // Multiline text starts at the top of its box; all other fields are centred
            // vertically. Horizontally, text is left-aligned unless the field is right- or
            // centre-aligned.
            if (ucChamp.typeChamp == ucChamp.typeChampEnum.TexteMultiligne) //modif 2024-01-12 passage multiligne
                stringFormat.LineAlignment = StringAlignment.Near; // modif 2024-01-27
            else
                stringFormat.LineAlignment = StringAlignment.Center;

            if (ucChamp.textAlignment == HorizontalAlignment.Right) stringFormat.Alignment = StringAlignment.Far;
            if (ucChamp.textAlignment == HorizontalAlignment.Center) stringFormat.Alignment = StringAlignment.Center;

            string sOriValue = ucChamp.getValue();
            // The prompt text of an empty choice prints as an indented "Néant" instead.
            if (sOriValue.StartsWith("Cliquez ci-dessous dans")) sOriValue = "              Néant";

            // ajout V2.2.18 - version de schéma
            if (ucChamp.codeChampXML == "statutdap" && global.versionSchema >= 2015)
            {
                // Substring(2, 2) keeps the last two digits of the schema year; for example, 2016
                // appends " - Version de schéma DAP v16".
                sOriValue = sOriValue + " - Version de schéma DAP v" + global.versionSchema.ToString().Substring(2, 2);
                // Four times the width lets the longer text print without being cut at the field's
                // edge.
                r.Width = r.Width * 4; // pour l'écrire en entier sur la page
            }

            // fix 664
            if (ucChamp.bHilited)
            {
                RectangleF rr = new RectangleF(r.Left, r.Top, r.Width, r.Height);
                // Inflate(0, -16) removes 16 units from the top and bottom, so the yellow band is
                // 32 units shorter than the field and centred on it.
                rr.Inflate(0, -16);

                using (SolidBrush brJaune = new SolidBrush(Color.Yellow)) g.FillRectangle(brJaune, rr);
            }


            // Dividing the font size by prc enlarges it to the background's resolution; for
            // example, a 850-pixel panel over a 2550-pixel background gives prc ≈ 0.333, so 8.25
            // pt becomes about 24.75 pt.
            using (Font fntChamp = new Font(ucChamp.Font.Name, (float)ucChamp.Font.Size / prc, ucChamp.Font.Style))
            using (SolidBrush brTexte = new SolidBrush(ucChamp.ForeColor))
                g.DrawString(sOriValue, fntChamp, brTexte, r, stringFormat);
        }

        /// <summary>
        /// Scales a length given at 96 DPI to the screen's horizontal DPI, so at 144 DPI a value of
        /// 100 becomes 150. The vertical DPI is read but not used.
        /// </summary>
        private float conv(float x)
        {
            System.Windows.Forms.Control cX = new Control();
            Graphics gX = cX.CreateGraphics();
            float dpiX, dpiY;
            dpiX = gX.DpiX; dpiY = gX.DpiY;
            gX.Dispose(); cX.Dispose();
            return x * dpiX / 96;
        }

        private void DrawVersionFormulaire(Graphics g, Bitmap bmPage, float prc)
        {
            // 593 - Réduction de font de 9 à 8
            RectangleF r = new RectangleF(bmPage.Width - conv(860) / prc, bmPage.Height - conv(50) / prc, conv(860) / prc, conv(25) / prc);
            r.Offset(-conv(135), 0);
            StringFormat stringFormat = new StringFormat();
            stringFormat.LineAlignment = StringAlignment.Far;
            stringFormat.Alignment = StringAlignment.Far;

            System.IO.FileInfo fe = new System.IO.FileInfo(typeof(AppDAP).Assembly.Location);
            stringFormat.Alignment = StringAlignment.Near;
            // Places the header text in a box conv(500)/prc wide at the right edge and
            // conv(20)/prc from the top.
            r = new RectangleF(bmPage.Width - conv(500) / prc, (float)conv(20) / prc, conv(500) / prc, (float)conv(25) / prc);
            // Unlike the box size, this leftward shift is not divided by prc.
            r.Offset(-conv(135), 0);
            stringFormat.Alignment = StringAlignment.Far;
            // The header is right-aligned, with a font scaled by prc like the field text.
            g.DrawString(global.sHeaderTxt, new Font("Arial", 8 / prc, FontStyle.Regular), new SolidBrush(Color.Black), r, stringFormat);
        }

        private void DrawPageCtl(Control aCtl, Graphics g, RectangleF destRect, float prc)
        {
            // A control with a matching embedded image has it stretched over its destination box
            // before its children are drawn on top.
            Image img = GetImage(aCtl);
            if (img != null)
            {
                RectangleF r = destRect;

                // This item's image is drawn at a fixed height of conv(195)/prc, whatever its box
                // height.
                if (aCtl.Name == "panelItemD1_1")
                {
                    r.Height = conv(195) / prc;
                }

                // The header image is drawn conv(5) higher than its computed position.
                if (aCtl.Name == "ucPageDeuxHeader1")
                {
                    r.Y = r.Y - conv(5);
                }

                g.DrawImage(img, r);
                img.Dispose();
            }

            // The children are copied into a list first and then drawn in that order, so later
            // children paint over earlier ones.
            List<Control> lCtl = new List<Control>();
            for (int i = 0; i < aCtl.Controls.Count; i++)
            {
                lCtl.Add(aCtl.Controls[i]);
            }

            for (int j = 0; j < lCtl.Count; j++)
            {
                RectangleF rOri = new RectangleF(lCtl[j].Location, lCtl[j].Size);
                // Each child's screen position is shifted up and left by one, scaled by prc on
                // both axes, and then offset by the parent's destination origin. This keeps nested
                // controls positioned relative to their container.
                rOri.X = rOri.X - 1;
                rOri.Y = rOri.Y - 1;
                rOri.X = rOri.X / prc;
                rOri.Y = rOri.Y / prc;
                rOri.Width = rOri.Width / prc;
                rOri.Height = rOri.Height / prc;

                rOri.X = rOri.X + destRect.X;
                rOri.Y = rOri.Y + destRect.Y;

                // Fields are drawn as text; any other control is walked recursively for its own
                // image and children.
                if (lCtl[j] is ucChamp)
                {
                    if (!((ucChamp)lCtl[j]).hidden) DrawUcChamp((ucChamp)lCtl[j], g, rOri, prc);
                }
                else
                    DrawPageCtl(lCtl[j], g, rOri, prc);
            }

        }

        /// <summary>
        /// génère une image pour une page de titre donnée
        /// </summary>
        /// <param name="sFileName"></param>
        /// <param name="imageFormat"></param>
        /// <param name="ctlPage"></param>
        /// <returns></returns>
        private bool CreatePageDeuxImage(string sFileName, ImageFormat imageFormat, ucPage ctlPage)
        {
            // The background is copied into a new bitmap that is drawn on and saved, so the
            // embedded image is not drawn on directly.
            Bitmap bmFond;
            using (Image imgFond = ctlPage.PageBackground()) bmFond = new Bitmap(imgFond);
            Graphics g = Graphics.FromImage(bmFond);

            // prc is panel width divided by background width; every screen coordinate is divided
            // by it to reach background pixels.
            float prc = ((float)ctlPage.PageWidth() / bmFond.Width);
            float prc2 = ((float)ctlPage.PageHeight() / bmFond.Height);
            // Page-two items use the horizontal ratio for both axes.
            prc2 = prc;

            List<Control> lCtls = GetControlsPageDeux(ctlPage);

            for (int i = 0; i < lCtls.Count; i++)
            {
                RectangleF rOri = new RectangleF(lCtls[i].Location, lCtls[i].Size);
                rOri.X = rOri.X - 1;
                rOri.Y = rOri.Y - 1;

                int iPanelLeft = 0, iPanelTop = 0;
                Control parent = lCtls[i].Parent;
                // The loop runs once for each ancestor between the control and the background
                // panel, adding that ancestor's Left and Top each time. A direct child of
                // the background panel gets no offset. The loop is skipped when there is no
                // background panel and stops when there are no more parents.
                while (ctlPage.BackgroundPanel() != null &&
                    parent != null && parent != ctlPage.BackgroundPanel())
                {
                    iPanelLeft += parent.Left;
                    iPanelTop += parent.Top;
                    parent = parent.Parent;
                }
                rOri.X = rOri.X + iPanelLeft;
                rOri.Y = rOri.Y + iPanelTop;

                rOri.X = rOri.X / prc;
                rOri.Y = rOri.Y / prc2;
                rOri.Width = rOri.Width / prc;
                rOri.Height = rOri.Height / prc2;

                // Each collected control is drawn at its scaled position, with its image and its
                // nested fields.
                DrawPageCtl(lCtls[i], g, rOri, prc);
            }

            // The header line is drawn after the fields, so it is painted over them.
            DrawVersionFormulaire(g, bmFond, prc);

            if (global.bPrintBrouillon)
            {
                // Rotating by -60° before drawing and +60° after leaves the Graphics transform as
                // it was for any later drawing. The text is drawn in the rotated space at (-2000,
                // 1800), in grey with alpha 50, so the page stays readable.
                g.RotateTransform(-60.0F);
                g.DrawString("PROJET", new Font("Arial", 120 / prc, FontStyle.Bold), new SolidBrush(Color.FromArgb(50, Color.Gray)), new PointF(-2000, +1800));
                g.RotateTransform(60.0F);
            }

            // The image is saved while g is still alive; g and the bitmap are disposed only after
            // saving.
            bmFond.Save(sFileName, imageFormat);

            g.Dispose();
            bmFond.Dispose();

            // The result is true whenever the file exists after saving.
            return System.IO.File.Exists(sFileName);
        }

        [DllImport("user32.dll")]
        static extern IntPtr SendMessage(IntPtr hWnd, int msg, IntPtr wp, IntPtr lp);

        /// <summary>
        /// Renders this page itself, as opposed to one item of page two.
        /// </summary>
        public bool CreatePageImage(string sFileName, ImageFormat imageFormat)
        {
            return CreatePageImage(sFileName, imageFormat, null);
        }

        /// <summary>
        /// Same pipeline as the page-two renderer, except that fields are drawn directly and the
        /// vertical scale has its own ratio.
        /// </summary>
        private bool CreatePageImage(string sFileName, ImageFormat imageFormat, ucPage ctlPage)
        { 
            if (ctlPage == null) ctlPage = this;

            Bitmap bmFond;
            using (Image imgFond = ctlPage.PageBackground()) bmFond = new Bitmap(imgFond);
            Graphics g = Graphics.FromImage(bmFond);

            // redimensionnement
            float prc = ((float)ctlPage.PageWidth() / bmFond.Width);

            // correction DAP2016 02/09/2015 coef erreur
            float prc2 = ((float)ctlPage.PageHeight() / bmFond.Height);

            // Only ucChamp fields are drawn on these pages, since the background already carries
            // the printed form.
            List<ucChamp> lucChamps = global.GetControlsUcChamp(ctlPage);

            for (int i = 0; i < lucChamps.Count; i++)
            {
                RectangleF rOri = new RectangleF(lucChamps[i].Location, lucChamps[i].Size);
                rOri.X = rOri.X - 1;
                rOri.Y = rOri.Y - 1;

                // correction version 1.8.6 le 21/04/2008
                // prise en compte des panels non transparents positionnés dans ucPage
                // mise en place d'un repère primaire lors des calculs - en général le panel ucPageXXXXXPanelBackground
                int iPanelLeft = 0, iPanelTop = 0;
                Control parent = lucChamps[i].Parent;
                // This uses the same ancestor walk as the page-two renderer: one pass per ancestor
                // below the background panel, each adding that ancestor's offset.
                while (ctlPage.BackgroundPanel() != null &&
                    parent != null && parent != ctlPage.BackgroundPanel())
                {
                    iPanelLeft += parent.Left;
                    iPanelTop += parent.Top;
                    parent = parent.Parent;
                }
                rOri.X = rOri.X + iPanelLeft;
                rOri.Y = rOri.Y + iPanelTop;

                rOri.X = rOri.X / prc;
                rOri.Y = rOri.Y / prc2;
                rOri.Width = rOri.Width / prc;
                rOri.Height = rOri.Height / prc2;

                DrawUcChamp(lucChamps[i], g, rOri, prc);
            }

            // Header and watermark follow the same steps and order as on page two.
            DrawVersionFormulaire(g, bmFond, prc);

            if (global.bPrintBrouillon)
            {
                g.RotateTransform(-60.0F);
                g.DrawString("PROJET", new Font("Arial", 120 / prc, FontStyle.Bold), new SolidBrush(Color.FromArgb(50, Color.Gray)), new PointF(-2000, +1800));
                g.RotateTransform(60.0F);
            }

            bmFond.Save(sFileName, imageFormat);

            g.Dispose();
            bmFond.Dispose();
            
            return System.IO.File.Exists(sFileName);
        }

        /// <summary>
        /// Searches the installed image encoders for an exact MIME type match; null when none
        /// matches.
        /// </summary>
        private ImageCodecInfo getEncoderInfo(string mimeType)
        {
            ImageCodecInfo[] encoders = ImageCodecInfo.GetImageEncoders();
            for (int i = 0; i < encoders.Length; i++)
                if (encoders[i].MimeType == mimeType)
                    return encoders[i];

            return null;
        }

        private bool oldCreatePageImage(string sFileName)
        {
            if (this is ucPageUn)
            {
                Image img = ((ucPageUn)this).PageBackground();
                if (img != null)
                {
                    Bitmap bmFond = new Bitmap(((ucPageUn)this).PageWidth(), ((ucPageUn)this).PageHeight());
                    Graphics g = Graphics.FromImage(bmFond);

                    g.Clear(Color.White);
                    g.DrawImage(img, new Rectangle(0, 0, bmFond.Width, bmFond.Height));
                    g.DrawString("coucou", new Font("Verdana", 9, FontStyle.Regular), Brushes.Black, new PointF(0, 0));

                    bmFond.Save(sFileName);

                    g.Dispose();
                    bmFond.Dispose();
                }
            }
            return System.IO.File.Exists(sFileName);
        }

        /// <summary>
        /// affiche ou masque les libellés de commentaires
        /// </summary>
        /// <param name="bVisible"></param>
        public void ShowHideLabel(bool bVisible)
        {
            // Shows or hides the comment labels of every field below this page.
            ShowHideLabelUcPage(this, bVisible);
        }

        private void ShowHideLabelUcPage(Control ctl, bool bVisible)
        {
            // The recursion stops at each ucChamp, whose children are not walked, and it skips
            // controls that have no children.
            for (int i = 0; i < ctl.Controls.Count; i++)
            {
                if (ctl.Controls[i] is ucChamp)
                {
                    ((ucChamp)ctl.Controls[i]).doShowHideLabel(bVisible);
                }
                else
                {
                    if (ctl.Controls[i].Controls.Count > 0)
                    {
                        ShowHideLabelUcPage(ctl.Controls[i], bVisible);
                    }
                }
            }
        }

        private void ucPage_MouseWheel(object sender, MouseEventArgs e)
        {
            // WinForms delivers mouse-wheel events as HandledMouseEventArgs; setting Handled stops
            // the list field's own wheel handling.
            HandledMouseEventArgs ehandled = (HandledMouseEventArgs)e;
            ehandled.Handled = true;
        }

        private void ucPage_clickEvent(ucWarning ucWarning)
        {
            // Click events from warnings are raised again as the page's warningClickEvent.
            fireWarningClickEvent(ucWarning);
        }

        #region propagation des evenements lies au controle
        // ecoute les évènements des ucChamps
        private void ucChamp_focusChangeEvent(ucChamp ucChamp, bool bFocus)
        {
            fireFocusChangeEvent(ucChamp, bFocus);
        }

        // ecoute les évènements des ucChamps
        private void ucChamp_valueChangedEvent(ucChamp ucChamp)
        {
            fireValueChangedEvent(ucChamp);
            // The page's formulas then add the value just typed: the lines computed from others
            // (net values, "autres") first, then the sub-totals and totals.
            for (int nPass = 0; nPass < 2; nPass++)
                foreach (ucChamp uc in global.GetControlsUcChamp(this))
                    if (uc.codeChamp != null && uc.codeChamp.IndexOf('=') > 0 && !uc.codeChamp.EndsWith("=") && uc.codeChamp.Contains("TOT") == (nPass == 1))
                        global.data.CalculChamp(uc.codeChamp);
        }

        // ecoute les évènements des ucChamps
        private void ucChamp_valueValidateEvent(ucChamp ucChamp, string RG_Validation, ref bool bCancel)
        {
            // bCancel is passed by reference, so a listener of the page can cancel the field's
            // validation and the field sees the result.
            fireValueValidateEvent(ucChamp, RG_Validation, ref bCancel);
        }

        /// <summary>
        /// Raised when any wired field gains or loses focus.
        /// </summary>
        public delegate void focusChangeEventHandler(ucChamp ucChamp, bool bFocus);
        public event focusChangeEventHandler focusChangeEvent;

        // propagation pour les fils
        protected virtual void fireFocusChangeEvent(ucChamp ucChamp, bool bFocus)
        {
            // If there are listeners, fire events.
            if (focusChangeEvent != null)
            {
                focusChangeEvent(ucChamp, bFocus);
            }
        }

        public delegate void warningClickEventHandler(ucWarning ucWarning);
        public event warningClickEventHandler warningClickEvent;

        // propagation pour les fils
        protected virtual void fireWarningClickEvent(ucWarning ucWarning)
        {
            // If there are listeners, fire events.
            if (warningClickEvent != null)
            {
                warningClickEvent(ucWarning);
            }
        }

        /// <summary>
        /// Raised after any wired field's value changes, with that field as the argument.
        /// </summary>
        public delegate void valueChangedEventHandler(ucChamp ucChamp);
        public event valueChangedEventHandler valueChangedEvent;

        // propagation pour les fils
        protected virtual void fireValueChangedEvent(ucChamp ucChamp)
        {
            // If there are listeners, fire events.
            if (valueChangedEvent != null)
            {
                valueChangedEvent(ucChamp);
            }
        }

        /// <summary>
        /// Raised while a field validates; RG_Validation is passed through unchanged from the
        /// field.
        /// </summary>
        public delegate void valueValidateEventHandler(ucChamp ucChamp, string RG_Validation, ref bool cancel);
        public event valueValidateEventHandler valueValidateEvent;

        // propagation pour les fils
        protected virtual void fireValueValidateEvent(ucChamp ucChamp, string RG_Validation, ref bool cancel)
        {
            // If there are listeners, fire events.
            if (valueValidateEvent != null)
            {
                // All listeners share the same cancel flag, so the last assignment made by any of
                // them is what the field receives.
                valueValidateEvent(ucChamp, RG_Validation, ref cancel);
            }
        }

        #endregion

    }
}
