/*
 * Lays out a variable list of ucD1 items, then ucD2 items, then one ucD1PlusD2 block, top to
 * bottom across a stack of fixed-height ucPageDeuxItem pages inside panel1. Setting D1Count or
 * D2Count runs setUp, which grows or shrinks the item lists, renumbers every field code, assigns
 * each item a page, sets PageCount (which rebuilds the pages) and moves each item onto its page.
 * The add and delete buttons on items change the lists and then the counts, so the same path runs
 * after each click. Value, validation and focus events from the items are passed on to the host,
 * along with page, item-count and statut changes.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace TALDERA
{
    public partial class ucPageDeuxItemsContainer : System.Windows.Forms.UserControl
    {
        /// <summary>
        /// Creates one throwaway page only to measure it: its height replaces the 1367 default as
        /// the page height, and its width sets the panel width.
        /// </summary>
        public ucPageDeuxItemsContainer()
        {
            InitializeComponent();

            ucPageDeuxItem oPage = new ucPageDeuxItem();
            this.iPageHeight1367 = oPage.Height;
            // The field initializer has already set the header to 220; this converts it to display
            // units once, so the constructor must not run this step twice.
            this.iPageHeaderHeight211 = System.Convert.ToInt32(global.convertToDisplaySize(this, this.iPageHeaderHeight211));

            panel1.Width = oPage.Width;
            oPage.Dispose();
            panel1.BackColor = this.BackColor;
        }

        /// <summary>
        /// Each fire method raises its event only when a handler is attached, so events with no
        /// subscriber are dropped silently.
        /// </summary>
        public event valueChangeEventHandler valueChangedEvent;
        public delegate void valueChangeEventHandler(ucChamp ucChamp);
        protected virtual void fireValueChangedEvent(ucChamp ucChamp)
        {
            if (valueChangedEvent != null) valueChangedEvent(ucChamp);
        }

        public event focusChangeEventHandler focusChangeEvent;
        public delegate void focusChangeEventHandler(ucChamp ucChamp, bool bFocus);
        protected virtual void fireFocusChangeEvent(ucChamp ucChamp, bool bFocus)
        {
            if (focusChangeEvent != null) focusChangeEvent(ucChamp, bFocus);
        }

        public event valueValidateEventHandler valueValidateEvent;
        public delegate void valueValidateEventHandler(ucChamp ucChamp, string RG_Validation, ref bool bCancel);
        protected virtual void fireValueValidateEvent(ucChamp ucChamp, string RG_Validation, ref bool bCancel)
        {
            if (valueValidateEvent != null) valueValidateEvent(ucChamp, RG_Validation, ref bCancel);
        }


        private int _PageCount;
        private int _D1Count;
        private int _D2Count;
        /// <summary>
        /// Hold the counts last reported through notaireCountChangedEvent, so the event fires only
        /// when a count really differs.
        /// </summary>
        private int oldD1Count;
        private int oldD2Count;


        public event pageCountChangedEventHandler pageCountChangedEvent;
        public delegate void pageCountChangedEventHandler(int pageCount);
        protected virtual void firePageCountChangedEvent(int pageCount)
        {
            if (pageCountChangedEvent != null) pageCountChangedEvent(pageCount);
        }

        public event notaireCountChangedEventHandler notaireCountChangedEvent;
        public delegate void notaireCountChangedEventHandler(int nD1, int nD2);
        protected virtual void fireNotaireCountChangedEvent(int nD1, int nD2)
        {
            if (notaireCountChangedEvent != null) notaireCountChangedEvent(nD1, nD2);
        }

        public event statutCountChangedEventHandler statutCountChangedEvent;
        public delegate void statutCountChangedEventHandler(ucD1 ucD1, int nStatut);
        protected virtual void fireStatutCountChangedEvent(ucD1 ucD1, int nStatut)
        {
            if (statutCountChangedEvent != null) statutCountChangedEvent(ucD1, nStatut);
        }

        /// <summary>
        /// itemList holds the pages in display order; an item's page number from setUp, minus one,
        /// indexes into it.
        /// </summary>
        public List<ucPageDeuxItem> itemList = new List<ucPageDeuxItem>();
        public List<ucD1> ucD1List = new List<ucD1>();
        public List<ucD2> ucD2List = new List<ucD2>();
        public ucD1PlusD2 ucD1PlusD2 = new ucD1PlusD2();
        /// <summary>
        /// Starts at zero so that the first page build, from no pages, does not raise
        /// pageCountChangedEvent.
        /// </summary>
        private int oldPageCount = 0;

        /// <summary>
        /// Rewrites a field code so its index is i + 1, matching the prefix without regard to case;
        /// for example, with prefix d1 and i = 0, both "d1[3].nom" and "d1.nom" become "d1[1].nom".
        /// Codes with any other prefix come back unchanged.
        /// </summary>
        private string calculFieldIndex(string sCodeChamp, string sPrefixe, int i)
        {

            if (sCodeChamp.ToUpper().StartsWith(sPrefixe.ToUpper() + "["))
                sCodeChamp = sPrefixe + "[" + (i + 1).ToString() + "]" + sCodeChamp.Substring(sCodeChamp.IndexOf("."));
            // Only an unindexed code reaches this branch, because the first branch already gave an
            // indexed code a "[" after the prefix; Substring(2) drops exactly a two-character
            // prefix.
            if (sCodeChamp.ToUpper().StartsWith(sPrefixe.ToUpper() + "."))
                sCodeChamp = sPrefixe + "[" + (i + 1).ToString() + "]" + sCodeChamp.Substring(2);
            return sCodeChamp;
        }

        /// <summary>
        /// Renumbers every ucChamp found in each ucD1 by its current list position, so it must run
        /// after every insert or remove.
        /// </summary>
        private void setFieldIndex_d1()
        {
            string s = "d1";
            for (int i = 0; i < this.ucD1List.Count; i++)
            {
                List<ucChamp> list = global.GetControlsUcChamp(this.ucD1List[i]);

                for (int j = 0; j < list.Count; j++)
                {
                    list[j].codeChamp = calculFieldIndex(list[j].codeChamp, s, i);
                    list[j].codeChampXML = calculFieldIndex(list[j].codeChampXML, s, i);
                }
                // Re-reports each item's statut on every renumber, so the host gets one
                // statutCountChangedEvent per ucD1 each time.
                fireStatutCountChangedEvent(this.ucD1List[i], this.ucD1List[i].ucStatut1.nStatut);
            }
        }

        private void setFieldIndex_d2()
        {
            string s = "d2";
            for (int i = 0; i < this.ucD2List.Count; i++)
            {
                List<ucChamp> m_Controls = global.GetControlsUcChamp(this.ucD2List[i]);
                for (int j = 0; j < m_Controls.Count; j++)
                {
                    m_Controls[j].codeChamp = calculFieldIndex(m_Controls[j].codeChamp, s, i);
                    m_Controls[j].codeChampXML = calculFieldIndex(m_Controls[j].codeChampXML, s, i);
                }
            }
        }

        /// <summary>
        /// Wires the new item's size changes to a full relayout and passes its value, validation
        /// and focus events on to the host.
        /// </summary>
        private ucD1 ucD1Create()
        {
            ucD1 ItemD1 = new ucD1();
            ItemD1.SetUp();

            ItemD1.SizeChanged += new EventHandler(this.itemD1orD2_SizeChanged);
            ItemD1.actionClickEvent += new ucD1.actionClickEventHandler(this.itemD1_actionClickEvent);

            ItemD1.valueChangedEvent += new ucPage.valueChangedEventHandler(this.itemD1_valueChangedEvent);
            ItemD1.valueValidateEvent += new ucPage.valueValidateEventHandler(this.itemD1_valueValidateEvent);
            ItemD1.focusChangeEvent += new ucPage.focusChangeEventHandler(this.itemD1_focusChangeEvent);

            return ItemD1;
        }

        private void itemD1_focusChangeEvent(ucChamp ucChamp, bool bFocus)
        {
            fireFocusChangeEvent(ucChamp, bFocus);
        }

        private void itemD1_valueValidateEvent(ucChamp ucChamp, string RG_Validation, ref bool cancel)
        {
            fireValueValidateEvent(ucChamp, RG_Validation, ref cancel);
        }

        void itemD1_valueChangedEvent(ucChamp ucChamp)
        {
            fireValueChangedEvent(ucChamp);
        }

        /// <summary>
        /// Unlike ucD1, a ucD2 gets no focus forwarding, and it starts visible.
        /// </summary>
        private ucD2 ucD2Create()
        {
            ucD2 ItemD2 = new ucD2();
            ItemD2.SetUp();
            ItemD2.bItemVisible = true;

            ItemD2.SizeChanged += new EventHandler(this.itemD1orD2_SizeChanged);
            ItemD2.actionClickEvent += new ucD2.actionClickEventHandler(this.itemD2_actionClickEvent);

            ItemD2.valueChangedEvent += new ucPage.valueChangedEventHandler(this.itemD2_valueChangedEvent);
            ItemD2.valueValidateEvent += new ucPage.valueValidateEventHandler(this.itemD2_valueValidateEvent);

            return ItemD2;
        }

        void itemD2_valueValidateEvent(ucChamp ucChamp, string RG_Validation, ref bool cancel)
        {
            fireValueValidateEvent(ucChamp, RG_Validation, ref cancel);
        }

        void itemD2_valueChangedEvent(ucChamp ucChamp)
        {
            fireValueChangedEvent(ucChamp);
        }

        bool bSetScroll = false;
        int iScrollItemD1 = 0;
        Point ptSetScroll;

        /// <summary>
        /// Reconciles both lists with the counts, lays out and paginates every item, then reparents
        /// it. It is called from both count setters and from any item's SizeChanged.
        /// </summary>
        private void setUp()
        {
            int i, j;
            ucD1 ItemD1;

            if (this.ucD1List.Count < this.D1Count)
            {
                for (i = this.ucD1List.Count; i < this.D1Count; i++) this.ucD1List.Add(ucD1Create());
            }
            // Removes from the end, so existing items keep their positions and their entered
            // values.
            while (this.ucD1List.Count > this.D1Count)
            {
                ItemD1 = ucD1List[this.ucD1List.Count - 1];
                ucD1List.Remove(ItemD1);
                ItemD1.Dispose();
            }
            setFieldIndex_d1();




            // When D2Count is zero, the first ucD2 stays in the list but is hidden, so ucD2List
            // can hold one item while D2Count is 0. This line shows it again once the count goes
            // above zero.
            if (D2Count > 0 && ucD2List.Count > 0 && ucD2List[0].bItemVisible == false) ucD2List[0].bItemVisible = true;
            if (this.ucD2List.Count < this.D2Count)
            {
                for (i = this.ucD2List.Count; i < this.D2Count; i++) this.ucD2List.Add(ucD2Create());
            }
            while (this.ucD2List.Count > D2Count)
            {
                // This keeps the last remaining ucD2 and hides it rather than disposing it.
                if (D2Count == 0)
                {
                    if (ucD2List[0].bItemVisible) ucD2List[0].bItemVisible = false;
                    break;
                }
                ucD2 ItemD2 = ucD2List[ucD2List.Count - 1];
                ucD2List.Remove(ItemD2);
                ItemD2.Dispose();
            }
            setFieldIndex_d2();


            // Items stack downward from just under the page header. For example, with a page
            // height of 1367, a header of 220 and items 500 high, items go at 220 and 720; the
            // third would end at 1720, so it starts page 2 at 220.
            int i_page = 1;
            int iPageHeight = this.iPageHeight1367;
            int iStartTop = this.iPageHeaderHeight211;
            i = this.iPageHeaderHeight211;
            int iTop = i;

            for (i = 0; i < this.ucD1List.Count; i++)
            {
                if (iTop + ucD1List[i].Height > iPageHeight)
                {
                    i_page++;
                    iTop = iStartTop;
                }
                ucD1List[i].Top = iTop;
                // A section title shows on the first item of a section and on any item that starts
                // a page.
                ucD1List[i].TitleVisible = (i == 0 || iTop == iStartTop);
                iTop += ucD1List[i].Height;

                ucD1List[i].Tag = i_page;
            }
            for (i = 0; i < this.ucD2List.Count; i++)
            {
                if (iTop + this.ucD2List[i].Height > iPageHeight)
                {
                    i_page++;
                    iTop = iStartTop;
                }
                this.ucD2List[i].Top = iTop;
                this.ucD2List[i].TitleVisible = (i == 0 || iTop == iStartTop);
                iTop = iTop + this.ucD2List[i].Height;

                this.ucD2List[i].Tag = i_page;
            }
            // The summary block follows the last ucD2 and also moves to a new page if it does not
            // fit.
            if (iTop + this.ucD1PlusD2.Height > iPageHeight)
            {
                i_page++;
                iTop = iStartTop + System.Convert.ToInt32(global.convertToDisplaySize(this, 0));
            }
            this.ucD1PlusD2.Top = iTop;
            this.ucD1PlusD2.Tag = i_page;


            // Before PageCount changes, this moves items onto pages that already exist. Disposing
            // a surplus page in setUpPageCount also disposes its child controls, so items must
            // leave those pages first.
            for (i = 0; i < this.ucD1List.Count; i++)
            {
                j = System.Convert.ToInt32(this.ucD1List[i].Tag);
                if (j <= this.PageCount) this.ucD1List[i].Parent = this.itemList[j - 1];
            }
            for (i = 0; i < this.ucD2List.Count; i++)
            {
                j = System.Convert.ToInt32(this.ucD2List[i].Tag);
                if (j <= this.PageCount) this.ucD2List[i].Parent = this.itemList[j - 1];
            }
            j = System.Convert.ToInt32(this.ucD1PlusD2.Tag);
            if (j <= this.PageCount) this.ucD1PlusD2.Parent = this.itemList[j - 1];

            // The setter rebuilds itemList to i_page pages, so the reparenting below can index any
            // page an item was assigned to.
            this.PageCount = i_page;

            // Besides final placement, each item gets an "n/total" reference; the add button
            // always shows, and delete shows only when there is more than one ucD1, so the last
            // ucD1 cannot be deleted from its button.
            for (i = 0; i < this.ucD1List.Count; i++)
            {
                j = System.Convert.ToInt32(this.ucD1List[i].Tag);

                ucD1List[i].Parent = this.itemList[j - 1];
                ucD1List[i].SetRef((i + 1).ToString() + "/" + ucD1List.Count.ToString());

                ucD1List[i].ActionShowHide(1, true);
                ucD1List[i].ActionShowHide(2, (ucD1List.Count > 1));
            }
            for (i = 0; i < this.ucD2List.Count; i++)
            {
                j = System.Convert.ToInt32(this.ucD2List[i].Tag);

                ucD2List[i].Parent = itemList[j - 1];
                ucD2List[i].SetRef((i + 1).ToString() + "/" + ucD2List.Count.ToString());

                ucD2List[i].ActionShowHide(1, true);
                // The D2 delete button follows the first item's visibility, so it disappears while
                // the section is empty and its first item is hidden.
                ucD2List[i].ActionShowHide(2, (ucD2List.Count >= 1 ? ucD2List[0].bItemVisible : false));
            }

            j = System.Convert.ToInt32(this.ucD1PlusD2.Tag);
            this.ucD1PlusD2.Parent = itemList[j - 1];

            // Both old counts are updated before the event is raised, so the host receives the new
            // values.
            if (D1Count != oldD1Count || D2Count != oldD2Count)
            {
                oldD1Count = D1Count;
                oldD2Count = D2Count;
                fireNotaireCountChangedEvent(oldD1Count, oldD2Count);
            }
            if (bSetScroll)
            {
                bSetScroll = false;
            }
        }

        /// <summary>
        /// Handles D2 add (1) and delete (2) for the clicked item; i is its position before any
        /// change.
        /// </summary>
        private void itemD2_actionClickEvent(ucD2 ucD2, int iAction)
        {
            this.Cursor = Cursors.WaitCursor;

            fCapture oCap = global.CaptureScreen(this);

            int i = ucD2List.IndexOf(ucD2);

            if (iAction == 1)
            {
                ucD2 ItemD2 = null;

                // Première ajout depuis l'interface graphique etant donnée que le premier D2 est cacher et neanmoins
                // present dans la liste grâce au behaviour du PDF, on fait juste un setVisible pour ne pas avoir de error 
                // de null reference exception comme si on faisait un add dans la liste donné qu'il est déjà dans la liste
                if (ucD2.bItemVisible == false)
                {
                    ucD2.bItemVisible = true;
                    ItemD2 = ucD2;
                }
                else
                {
                    // The new item goes right after the clicked one. It is inserted before D2Count
                    // is raised, so setUp finds the list already at the new count and does not add
                    // a second item.
                    ItemD2 = ucD2Create();
                    ucD2List.Insert(i + 1, ItemD2);
                }

                // The setter runs a full setUp, which reflows the pages and renumbers fields.
                D2Count += 1;
                setFieldIndex_d2();




                ItemD2.InitSuivantRegime(global.data.GetFieldValue("office_regimeFiscal"), global.data.status);
                ItemD2.EnableFields();

                ItemD2.FocusFirst();
            }
            if (iAction == 2 && D2Count >= 1)
            {
                ucD2 ItemD2 = ucD2;

                string sNom = (ItemD2.ucChamp2.getValue() + " " + ItemD2.ucChamp3.getValue()).Trim();
                // Asks for confirmation only when the item has a name; No is the default button,
                // and an empty entry is deleted without asking.
                bool bDelete = (sNom == "" ? true : MessageBox.Show("Voulez-vous vraiment supprimer le notaire " +
                                    sNom + " du cadre D2 ?", "Suppression d'un notaire",
                                    MessageBoxButtons.YesNo,
                                    MessageBoxIcon.Question,
                                    MessageBoxDefaultButton.Button2) == DialogResult.Yes);

                if (bDelete)
                {
                    // Deleting the only ucD2 hides it and keeps it in the list, preserving the
                    // one-hidden-item rule that setUp relies on.
                    if (D2Count == 1)
                    {
                        ucD2.bItemVisible = false;
                        ucD2.FocusFirst();
                    }
                    else
                    {
                        ucD2List.Remove(ItemD2);
                        ItemD2.Dispose();
                    }

                    D2Count -= 1;
                    setFieldIndex_d2();

                    // Focus moves to the previous item, or to the item now at index 0 when the
                    // first was deleted.
                    if (i > 0) i--;
                    ucD2List[i].FocusTitre();
                }
            }

            oCap.Close();
            this.Cursor = Cursors.Arrow;
        }

        /// <summary>
        /// Handles D1 add (1), confirmed delete (2) and delete without confirmation (-2) for the
        /// clicked item.
        /// </summary>
        private void itemD1_actionClickEvent(ucD1 ucD1, int iAction)
        {
            this.Cursor = Cursors.WaitCursor;

            fCapture oCap = global.CaptureScreen(this);

            int i = ucD1List.IndexOf(ucD1);

            if (iAction == 1)
            {
                ucD1 ItemD1 = ucD1Create();
                // Inserting before raising D1Count lets setUp find the list already complete, as
                // in the D2 handler.
                ucD1List.Insert(i + 1, ItemD1);

                bSetScroll = true;
                iScrollItemD1 = i + 1;
                this.ptSetScroll = new Point(this.AutoScrollPosition.X, ucD1.Top + ucD1.Height);

                D1Count += 1;
                setFieldIndex_d1();


                ItemD1.EnableNbAction();
                ItemD1.InitSuivantRegime(global.data.GetFieldValue("office_regimeFiscal"), global.data.status);

                ItemD1.FocusFirst();
            }
            if ((iAction == 2 || iAction == -2) && D1Count > 0)
            {
                ucD1 ItemD1 = ucD1;

                string sNom = (ItemD1.ucChamp1.getValue() + " " + ItemD1.ucChamp2.getValue() + " " + ItemD1.ucChamp3.getValue()).Trim();
                bool bDelete = true;
                // A negative action, or an empty name, skips the confirmation prompt.
                if (sNom != "" && iAction > 0)
                    bDelete= MessageBox.Show("Voulez-vous vraiment supprimer le notaire " +
                    sNom + " du cadre D1 ?", "Suppression d'un notaire",
                    MessageBoxButtons.YesNo,
                    MessageBoxIcon.Question,
                    MessageBoxDefaultButton.Button2) == DialogResult.Yes;

                if (bDelete)
                {
                    ucD1List.Remove(ItemD1);
                    ItemD1.Dispose();

                    // If this removed the only ucD1, the setter clamps the count back to 1 and
                    // setUp creates a fresh empty item, so section D1 never ends up empty.
                    D1Count -= 1;
                    setFieldIndex_d1();
                }
            }


            oCap.Close();
            this.Cursor = Cursors.Arrow;
        }

        /// <summary>
        /// Any change in an item's height can move items across pages, so every resize triggers a
        /// full layout.
        /// </summary>
        private void itemD1orD2_SizeChanged(object sender, System.EventArgs e)
        {
            setUp();
        }


        /// <summary>
        /// Adds or disposes pages to match PageCount, stacks them with a 20-pixel margin, and sizes
        /// panel1 to fit them.
        /// </summary>
        private void setUpPageCount()
        {
            int iLocationY = 20;
            int iHeight = 0;
            ucPageDeuxItem ItemPage;

            for (int i = this.itemList.Count; i < this.PageCount; i++)
            {
                // Each new page goes 20 pixels below the current last page; the first page goes at
                // y = 20.
                if (i != 0) iLocationY = itemList[itemList.Count - 1].Top + itemList[itemList.Count - 1].Height + 20;

                ItemPage = new ucPageDeuxItem();
                this.panel1.Controls.Add(ItemPage);
                ItemPage.Location = new Point(0, iLocationY);

                iHeight = ItemPage.Height;
                ItemPage.Visible = true;
                this.itemList.Add(ItemPage);
            }
            while (this.itemList.Count > this.PageCount)
            {
                ItemPage = itemList[itemList.Count - 1];
                this.itemList.Remove(ItemPage);
                ItemPage.Dispose();
            }

            for (int i = 0; i < this.PageCount; i++)
            {
                // Pages are labelled "n/total" only when there are several; a single page gets an
                // empty label.
                if (this.PageCount > 1)
                    this.itemList[i].setNumPage((i + 1).ToString() + "/" + this.PageCount.ToString());
                else
                    this.itemList[i].setNumPage("");
            }


            int iTop = 0;
            // With three pages, panel1 ends 20 pixels below the third page; with no pages its
            // height is 0.
            if (itemList.Count > 0) iTop = itemList[itemList.Count - 1].Top + itemList[itemList.Count - 1].Height + 20;
            this.panel1.Height = iTop;

            if (PageCount != oldPageCount)
            {
                if (oldPageCount != 0) this.firePageCountChangedEvent(this.PageCount);
                oldPageCount = PageCount;
            }
        }

        public int PageCount
        {
            set
            {
                _PageCount = value;
                if (_PageCount < 0) _PageCount = 0;
                setUpPageCount();
            }
            get
            {
                return _PageCount;
            }
        }

        
        public int D1Count
        {
            get { return _D1Count; }
            // Clamped to at least 1, so section D1 always has at least one entry.
            set { _D1Count = value; if (_D1Count < 1) _D1Count=1; setUp(); }
        }

        public int D2Count
        {
            get { return _D2Count; }
            // A negative value sets the count again to 0, so setUp runs for the clamped value as
            // well.
            set { _D2Count= value; if (D2Count<0) D2Count=0; setUp(); }
        }

        /// <summary>
        /// Centers panel1 when the control is wider than the page, shifted 9 pixels left; otherwise
        /// it is aligned to the left edge.
        /// </summary>
        private void ucPageContainer_SizeChanged(object sender, EventArgs e)
        {
            if (this.Width > panel1.Width)
                panel1.Left = (this.Width - panel1.Width) / 2 - 9;
            else
                panel1.Left = 0;
        }

        /// <summary>
        /// Applies the office's fiscal regime and status to every item in both lists, including a
        /// hidden first ucD2.
        /// </summary>
        public void InitSuivantRegime()
        {
            string regimeFiscal = global.data.GetFieldValue("office_regimeFiscal");

            for (int i = 0; i < ucD1List.Count; i++)
            {
                if (global.data != null) ucD1List[i].InitSuivantRegime(regimeFiscal,global.data.status);
            }
            for (int i = 0; i < this.ucD2List.Count; i++)
            {
                if (global.data != null) ucD2List[i].InitSuivantRegime(regimeFiscal, global.data.status);
            }
        }

        /// <summary>
        /// The page height is replaced by the measured page height in the constructor, and the
        /// header height is converted to display units there.
        /// </summary>
        private int iPageHeight1367=1367;
        private int iPageHeaderHeight211=220;

        private void ucPageDeuxItemsContainer_Paint(object sender, PaintEventArgs e)
        {
        }
    }
}
