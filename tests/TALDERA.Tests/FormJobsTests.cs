/*
 * The form's editing jobs, each run in the form that the example host (stubs/ExampleHost) opens
 * through AppDAP: a field typed and left with Enter, notaries and status lines added and removed
 * with their links and buttons, the anomaly check and the jump to a field, reopening a sent
 * declaration, saving and reloading DAP-FORM.XML, and the page images for printing. Where a path
 * shows a message box, ModalAnswer answers it as the user would.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using System.Xml;
using TALDERA;
using Xunit;

namespace TALDERA.Tests
{
    /// <summary>
    /// xUnit creates a new instance for each test, so every test starts from a freshly opened form
    /// over an empty data folder of its own, and Dispose removes both.
    /// </summary>
    public class FormJobsTests : IDisposable
    {
        /// <summary>
        /// Not readonly because two tests dispose the form and open a second one over the same
        /// folder. Dispose then releases whichever form is current.
        /// </summary>
        private AppDAP app;
        private readonly string sPathData;

        public FormJobsTests()
        {
            // A GUID keeps each test's DAP-FORM.XML and exports apart. The trailing separator lets
            // the tests build paths by plain concatenation, as in sPathData + "DAP-FORM.XML".
            sPathData = Path.Combine(Path.GetTempPath(), "taldera-jobs-" + Guid.NewGuid().ToString("N")) + Path.DirectorySeparatorChar;
            Directory.CreateDirectory(sPathData);
            app = Open();
        }

        private AppDAP Open()
        {
            // The office file is read from the data folder beside the test assembly. The second
            // argument is the folder the form saves into, so a DAP-FORM.XML written there before a
            // later Open is what that Open loads.
            AppDAP a = ExampleHost.Program.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "office.txt"), sPathData);
            a.Show(0);
            // Lets the messages queued by Show run, so the form's controls are set up before a
            // test reads or drives them.
            Application.DoEvents();
            return a;
        }

        public void Dispose()
        {
            // The form is released before its folder is deleted.
            app.fDAP.Dispose();
            Directory.Delete(sPathData, true);
        }

        private ucChamp Field(string sCodeChamp)
        {
            // Fields are found by their code. Indexed codes such as "d1[2].nom" belong to the
            // second notary row and are found only once that row has been added.
            return app.dataCompta.fieldGetUcChamp(sCodeChamp);
        }

        private static object Call(object o, Type t, string sMethod, params object[] args)
        {
            // GetMethod with these flags finds public and protected instance methods, inherited
            // ones included. Invoking one taken from a base type such as Control still dispatches
            // a virtual method to the control's own override. A name that is not found gives null,
            // and the Invoke then throws a NullReferenceException.
            return t.GetMethod(sMethod, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).Invoke(o, args);
        }

        /// <summary>
        /// Types the value into the field's editor and presses Enter, which validates the field
        /// and moves on, as the user leaves a field.
        /// </summary>
        private static void TypeAndEnter(ucChamp uc, string sValue)
        {
            // The value is put in the field first. The key press below is what makes the editor
            // act on it.
            uc.setValue(sValue);
            Control editor = (Control)Call(uc, typeof(ucChamp), "getUcControl");
            // (char)13 is the carriage return that Enter produces. Raising OnKeyPress directly
            // runs the editor's handlers without the field holding keyboard focus.
            Call(editor, typeof(Control), "OnKeyPress", new KeyPressEventArgs((char)13));
        }

        /// <summary>
        /// Types the value and leaves the field with the mouse: the editor validates, as WinForms
        /// has it do when the focus moves away (a multi-line field keeps Enter for itself). True when
        /// the leave is cancelled.
        /// </summary>
        private static bool TypeAndLeave(ucChamp uc, string sValue)
        {
            uc.setValue(sValue);
            Control editor = (Control)Call(uc, typeof(ucChamp), "getUcControl");
            // A fresh CancelEventArgs starts with Cancel false. A handler that rejects the value
            // sets it, and that is what the caller gets back, as with a blocking RG8 error.
            CancelEventArgs e = new CancelEventArgs();
            Call(editor, typeof(Control), "OnValidating", e);
            return e.Cancel;
        }

        /// <summary>
        /// A mouse click moves the focus to the link, then raises its click.
        /// </summary>
        private static void ClickLink(LinkLabel lnk)
        {
            lnk.Focus();
            // The click is raised for the link's first entry, Links[0], which is the whole text of
            // a single-link label.
            Call(lnk, typeof(LinkLabel), "OnLinkClicked", new LinkLabelLinkClickedEventArgs(lnk.Links[0]));
        }

        private static void ClickButton(Control owner, string sField)
        {
            // Buttons are private fields of the owning control, read by their field name.
            // PerformClick raises Click only when the button can be selected, so the page holding
            // it must be shown.
            Button bt = (Button)owner.GetType().GetField(sField, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(owner);
            bt.Focus();
            bt.PerformClick();
        }

        /// <summary>
        /// Opens the anomaly tab, which runs the coherence check, and returns its rows as
        /// "rule | text".
        /// </summary>
        private List<string> CheckAnomalies()
        {
            // The OK answer covers any box the tab changes show. The first tab is selected before
            // tabPage10 so that the second change is a real one, which starts the check even when
            // the anomaly tab was already selected.
            using (new ModalAnswer("OK"))
            {
                app.fDAP.tabControl1.SelectedTab = app.fDAP.tabPage1;
                Application.DoEvents();
                app.fDAP.tabControl1.SelectedTab = app.fDAP.tabPage10;
                Application.DoEvents();
            }
            List<string> lst = new List<string>();
            foreach (DataGridViewRow row in app.fDAP.dataGridAnomalie.Rows)
                lst.Add(row.Cells[1].Value + " | " + row.Cells[0].Value);
            return lst;
        }

        [Fact]
        public void EditingANotaryInterestRecomputesTheTotalAndTheDependentField()
        {
            const string TOT_F3_13 = "TOT_F3_13=TOT_F3_12+P93+P94+P95+P96";
            // The total is read before the edit so that only the change is checked. Typing 1200 of
            // interest gives totalinteretsdesemprunts = 1200 and P95 = -1200, and the total, which
            // adds P95, drops by 1200.
            decimal dTotal = global.StringToDecimal(app.dataCompta.GetFieldValue(TOT_F3_13));
            TypeAndEnter(Field("d1[1].interetsdesemprunts"), "1200");

            Assert.Equal(1200m, global.StringToDecimal(app.dataCompta.GetFieldValue("d1[1].interetsdesemprunts")));
            Assert.Equal(1200m, global.StringToDecimal(app.dataCompta.GetFieldValue("totalinteretsdesemprunts")));
            Assert.Equal(-1200m, global.StringToDecimal(app.dataCompta.GetFieldValue("P95")));
            Assert.Equal(dTotal - 1200m, global.StringToDecimal(app.dataCompta.GetFieldValue(TOT_F3_13)));
        }

        [Fact]
        public void ChoosingAnIndividualOfficeMovesTheCompanyNameToTheOwner()
        {
            // False means the leave was not cancelled, so the new type is accepted. The company
            // name then moves into the owner's field, the company line is emptied and disabled,
            // and the tax regime becomes IR.
            Assert.False(TypeAndLeave(Field("office_type"), "Office Individuel"));

            Assert.Equal("SCP MARTIN ET DURAND", app.dataCompta.GetFieldValue("titulaire_nom"));
            Assert.Equal("", app.dataCompta.GetFieldValue("raisonSociale_ligne1"));
            Assert.True(Field("titulaire_nom").Enabled);
            Assert.False(Field("raisonSociale_ligne1").Enabled);
            Assert.Equal("IR", app.dataCompta.GetFieldValue("office_regimeFiscal"));
        }

        [Fact]
        public void ABlockingErrorKeepsTheFieldWhileAConfirmedWarningLetsItGo()
        {
            // RG8 blocks more notaries in industry only than notaries; RG7 asks to confirm a zero.
            Assert.False(TypeAndLeave(Field("nbre_notaires"), "2"));
            // With two notaries, three in industry only breaks RG8. The single box is answered OK,
            // and the leave stays cancelled, so the field keeps its value under edit.
            using (ModalAnswer box = new ModalAnswer("OK"))
            {
                Assert.True(TypeAndLeave(Field("nbre_notaires_industrie"), "3"));
                Assert.Single(box.Texts);
                Assert.StartsWith("Ce champ doit être inférieur ou égal au nombre de notaires", box.Texts[0]);
            }
            // A zero asks for RG7's confirmation. Yes lets the field go, and the box text is
            // recorded once.
            using (ModalAnswer box = new ModalAnswer("Yes"))
            {
                Assert.False(TypeAndLeave(Field("nbre_notaires"), "0"));
                Assert.Equal(new[] { "Veuillez confirmer la saisie d'une valeur nulle..." }, box.Texts);
            }
            // No cancels the leave, so the zero is not accepted.
            using (new ModalAnswer("No"))
                Assert.True(TypeAndLeave(Field("nbre_notaires"), "0"));
        }

        [Fact]
        public void AddingThenRemovingANotaryChangesTheCountsTheExportReads()
        {
            // Page two is selected so its notary rows are shown and their links and buttons can
            // take the focus and clicks.
            app.fDAP.tabControl1.SelectedTab = app.fDAP.tabPage2;
            ucPageDeuxItemsContainer container = app.fDAP.ucPageDeux1.ucPageDeuxItemsContainer1;
            // lnkAction1 of the first notary row adds a second notary, d1[2]. The D2 list's add
            // link, read from a private field, adds a D2 row.
            ClickLink(container.ucD1List[0].ucAddRemove1.lnkAction1);
            ClickLink(((ucAddRemove)typeof(ucD2).GetField("ucAddRemove1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(container.ucD2List[0])).lnkAction1);
            TypeAndEnter(Field("d1[2].nom"), "DURAND");
            // button1 of the second notary adds a status line, bringing nStatut[2] to 2.
            ClickButton(container.ucD1List[1], "button1");

            Assert.Equal(2, container.D1Count);
            // nNotaireD1, nNotaireD2, nStatut[2]
            Assert.Equal("2 1 2", app.dataCompta.GetVarValue("nNotaireD1") + " " + app.dataCompta.GetVarValue("nNotaireD2") + " " + app.dataCompta.GetVarValue("nStatut[2]"));
            // The export is written and read back, so the counts are checked in the XML itself:
            // two notary nodes, the second with two status children.
            XmlNodeList d1 = Export().SelectNodes(D1);
            Assert.Equal(2, d1.Count);
            Assert.Equal(2, d1[1].SelectNodes("*[local-name()='les-statuts']/*").Count);

            // button2 removes a status line, bringing the count back to 1. The notary is then
            // removed through lnkAction2, whose confirmation is answered Yes.
            ClickButton(container.ucD1List[1], "button2");
            Assert.Equal("1", app.dataCompta.GetVarValue("nStatut[2]"));
            using (new ModalAnswer("Yes"))
                ClickLink(container.ucD1List[1].ucAddRemove1.lnkAction2);
            Assert.Equal(1, container.D1Count);
            Assert.Equal("1", app.dataCompta.GetVarValue("nNotaireD1"));
            Assert.Equal(1, Export().SelectNodes(D1).Count);
        }

        [Fact]
        public void RemovingANotaryTakesHisAmountsOutOfTheTotals()
        {
            app.fDAP.tabControl1.SelectedTab = app.fDAP.tabPage2;
            ucPageDeuxItemsContainer container = app.fDAP.ucPageDeux1.ucPageDeuxItemsContainer1;
            // The D2 row's add/remove control is kept because its links are used twice.
            ucAddRemove d2Links = (ucAddRemove)typeof(ucD2).GetField("ucAddRemove1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(container.ucD2List[0]);
            ClickLink(container.ucD1List[0].ucAddRemove1.lnkAction1);
            ClickLink(d2Links.lnkAction1);
            // Amounts use a comma as the decimal separator. 8000,50 + 12000 + 1000 gives 21000.50
            // in totalbenefperte.
            TypeAndEnter(Field("d1[1].benefperte"), "8000,50");
            TypeAndEnter(Field("d1[2].benefperte"), "12000");
            TypeAndEnter(Field("d1[2].interetsdesemprunts"), "300");
            TypeAndEnter(Field("d2[1].benefperte"), "1000");
            Assert.Equal(21000.50m, global.StringToDecimal(app.dataCompta.GetFieldValue("totalbenefperte")));

            // Removing the D2 row takes its 1000 out, leaving 20000.50. Removing the second notary
            // then takes its 12000 and its 300 of interest out, leaving 8000.50, zero interest and
            // P95 back at zero.
            ClickLink(d2Links.lnkAction2);
            Assert.Equal(20000.50m, global.StringToDecimal(app.dataCompta.GetFieldValue("totalbenefperte")));
            ClickLink(container.ucD1List[1].ucAddRemove1.lnkAction2);
            Assert.Equal(8000.50m, global.StringToDecimal(app.dataCompta.GetFieldValue("totalbenefperte")));
            Assert.Equal(0m, global.StringToDecimal(app.dataCompta.GetFieldValue("totalinteretsdesemprunts")));
            Assert.Equal(0m, global.StringToDecimal(app.dataCompta.GetFieldValue("P95")));

            // Every page of volet 2 shows the office in its header; the original values stay.
            ClickLink(container.ucD1List[0].ucAddRemove1.lnkAction1);
            ClickLink(container.ucD1List[1].ucAddRemove1.lnkAction1);
            Assert.True(container.itemList.Count > 1);
            foreach (ucPageDeuxItem page in container.itemList)
                Assert.Equal("12345", global.GetControlsUcChamp(page).Find(uc => uc.codeChamp == "codeOfficeCRPCEN").getValue());
            // The original value is the one loaded from the office file, and the edits above leave
            // it as it was.
            Assert.Equal("LYON", app.dataCompta.GetFieldOriginalValue("siege_loc"));
        }

        /// <summary>
        /// local-name() makes the path match whatever namespace the export uses. It selects each
        /// notary node under cadre-d1.
        /// </summary>
        private const string D1 = "//*[local-name()='cadre-d1']/*[local-name()='notaires-porteurs-parts-ou-d-actions-cloture-exercice-comptable']";

        private XmlDocument Export()
        {
            // Each call overwrites the same file in the data folder, so the XML always reflects
            // the latest state.
            string sFile = sPathData + "DAP-LORROZA.XML";
            app.SaveToXmlLORROZA(sFile);
            XmlDocument xml = new XmlDocument();
            xml.Load(sFile);
            return xml;
        }

        [Fact]
        public void TheAnomalyCheckListsABrokenRuleJumpsToItsFieldAndClearsWhenFixed()
        {
            // RG8: notaries in industry only may not outnumber the notaries that are not employed.
            app.dataCompta.SetFieldValue("nbre_notaires", "1");
            // Values set on the data directly, without the editor, raise no box. Only the check
            // finds the broken rule.
            app.dataCompta.SetFieldValue("nbre_notaires_industrie", "3");
            List<string> lst = CheckAnomalies();
            int i = lst.FindIndex(s => s.StartsWith("RG8 |"));
            // When RG8 is missing, the assertion message lists every row found.
            Assert.True(i >= 0, string.Join("\n", lst));
            // The office's phone number, 0478000000, is whole: its ten digits are read without the
            // mask's spaces.
            Assert.DoesNotContain(lst, s => s.Contains("'No de téléphone'"));

            DataGridView grid = app.fDAP.dataGridAnomalie;
            grid.ClearSelection();
            grid.Rows[i].Selected = true;
            // With only the RG8 row selected, a double-click jumps to that row's field. The row's
            // Tag holds the field's control, and the tab switches to the page that holds it.
            Call(grid, typeof(Control), "OnMouseDoubleClick", new MouseEventArgs(MouseButtons.Left, 2, 10, 10, 0));
            Assert.Same(Field("nbre_notaires_industrie"), grid.Rows[i].Tag);
            Assert.Same(app.fDAP.tabPage1, app.fDAP.tabControl1.SelectedTab);

            // One notary in industry no longer outnumbers the one notary, so a fresh check drops
            // RG8.
            app.dataCompta.SetFieldValue("nbre_notaires_industrie", "1");
            lst = CheckAnomalies();
            Assert.DoesNotContain(lst, s => s.StartsWith("RG8 |"));
        }

        [Fact]
        public void ATypedBalanceSheetLineReachesTheTotalsTheChecksCompare()
        {
            // RG47 compares the equity total with the sum of its lines, RG35 the liabilities total
            // with the assets.
            TypeAndEnter(Field("B08"), "1000");
            // The liabilities grand total is read by its XML code and takes the typed 1000.
            Assert.Equal(1000m, global.StringToDecimal(app.dataCompta.GetFieldValueOnCodeChampXML("passif.totalgeneral")));
            Assert.DoesNotContain(CheckAnomalies(), s => s.StartsWith("RG47 |"));
        }

        [Fact]
        public void SavingTheFormThenReloadingItGivesTheSameValues()
        {
            app.fDAP.tabControl1.SelectedTab = app.fDAP.tabPage2;
            ucPageDeuxItemsContainer container = app.fDAP.ucPageDeux1.ucPageDeuxItemsContainer1;
            ClickLink(container.ucD1List[0].ucAddRemove1.lnkAction1);
            TypeAndEnter(Field("d1[2].nom"), "DURAND");
            ClickButton(container.ucD1List[1], "button1");
            TypeAndEnter(Field("siege_cp"), "69003");
            // The data is saved into the file the next Open loads. The form is disposed first, so
            // only one form is open at a time.
            app.dataCompta.FormDataGet().SaveToXML(sPathData + "DAP-FORM.XML");
            app.fDAP.Dispose();

            app = Open();
            container = app.fDAP.ucPageDeux1.ucPageDeuxItemsContainer1;
            Assert.Equal(2, container.D1Count);
            // The second notary's two status lines come back, as do the typed values, and the
            // status reads existingDAP after the load.
            Assert.Equal(2, container.ucD1List[1].ucStatut1.nStatut);
            Assert.Equal("DURAND", Field("d1[2].nom").getValue());
            Assert.Equal("69003", Field("siege_cp").getValue());
            Assert.Equal(enumStatusDAP.existingDAP, app.dataCompta.status);
        }

        [Fact]
        public void TypingACommentReopensASentDeclaration()
        {
            app.dataCompta.status = enumStatusDAP.sentDAP;
            app.dataCompta.numDAP = 1;
            // A sent status with send number 1 is saved and reopened, so the form starts in its
            // locked, sent state.
            app.dataCompta.FormDataGet().SaveToXML(sPathData + "DAP-FORM.XML");
            app.fDAP.Dispose();
            app = Open();
            Assert.Equal(enumStatusDAP.sentDAP, app.dataCompta.status);
            Assert.True(Field("siege_cp").Locked);

            // The returned cancel flag is not checked. What counts is that the status goes back to
            // existingDAP and the fields unlock.
            TypeAndLeave(Field("commentaires"), "Correction du chiffre d'affaires");
            Assert.Equal(enumStatusDAP.existingDAP, app.dataCompta.status);
            Assert.False(Field("siege_cp").Locked);
        }

        [Fact]
        public void EveryPrintedPageGetsItsImage()
        {
            int n = app.printImage.pageCount;
            // Volet 1, the pages of volet 2, volets 3 to 8; volet 9 once a declaration was sent.
            Assert.Equal(7 + app.fDAP.ucPageDeux1.pageCount(), n);
            // Pages run from 1 to n, and each image must exceed 500 pixels each way. Asking for
            // page n + 1 gives false, so pageCount is the last page.
            for (int i = 1; i <= n; i++)
            {
                string sFile = sPathData + "DAP-PAGE" + i + ".PNG";
                Assert.True(app.printImage.CreatePageImage(i, sFile), "page " + i);
                // Image.FromFile keeps the file open until the image is disposed, so the using
                // block frees it before Dispose deletes the folder.
                using (Image img = Image.FromFile(sFile))
                    Assert.True(img.Width > 500 && img.Height > 500, "page " + i);
            }
            Assert.False(app.printImage.CreatePageImage(n + 1, sPathData + "DAP-PAGE.PNG"));
        }
    }

    /// <summary>
    /// Answers each message box that opens while it lives by clicking the named button, and
    /// keeps the texts of the boxes.
    /// </summary>
    internal sealed class ModalAnswer : IDisposable
    {
        /// <summary>
        /// The box texts, in the order the boxes were taken.
        /// </summary>
        public readonly List<string> Texts = new List<string>();
        /// <summary>
        /// A WinForms timer ticks from the UI thread's message loop, including the nested loop of a
        /// modal box. That is how a box opened inside a call is answered before the call returns.
        /// </summary>
        private readonly Timer timer = new Timer();

        public ModalAnswer(string sButton)
        {
            timer.Interval = 50;
            timer.Tick += delegate
            {
                // A copy of OpenForms is walked, since clicking a button closes a box and changes
                // the collection.
                foreach (Form f in new List<Form>(System.Linq.Enumerable.OfType<Form>(Application.OpenForms)))
                {
                    // Only forms of type MessageBoxForm are handled. Each box taken is tagged, so
                    // a later tick, while it is still closing, neither counts it again nor clicks
                    // twice, and a box tagged elsewhere is skipped.
                    if (f.GetType().Name != "MessageBoxForm" || !f.Visible || f.Tag != null) continue;
                    f.Tag = this;
                    // The message is read from the private msgbox_text field, because the form's
                    // Text is its title.
                    Texts.Add((string)f.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(f));
                    // Only a direct child button whose text equals the given one is clicked. With
                    // no match the box stays open.
                    foreach (Control c in f.Controls)
                        if (c is Button && c.Text == sButton) ((Button)c).PerformClick();
                }
            };
            timer.Start();
        }

        public void Dispose()
        {
            // Stopped before it is disposed, so no tick runs once the using block ends.
            timer.Stop();
            timer.Dispose();
        }
    }
}
