/*
 * Drives the declaration form's tab flow and its signing step. When a tab is being selected, the
 * second volet's items are re-enabled, a lock banner is laid over pages once the declaration has
 * been sent, and the coherence check runs before the anomaly or signing tabs open; outside test
 * mode the move is cancelled while anomalies remain. MaintainTabPageEnvoi rebuilds the signing
 * page from the period, notary and highlighted-field discrepancies and from the send count.
 * btSign1_Click checks the LORROZA codes, then signs and sends, or takes the demo or no-connection
 * path. It then archives a PDF and the XML files in a per-version history folder, increments
 * numDAP and refreshes every page through EnableContent. The bCheckAnomaliesDone, bShowAnomalies
 * and currentTabPage fields carry state between the Selecting handler, timer1_Tick and the send
 * routine, so the check is not run twice and tab switches can be deferred.
 */
using System;
using System.IO;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;
using System.Data;
using System.Linq;
using System.Resources;
using System.Security.Permissions;


namespace TALDERA
{
    public partial class fDAP : Form
    {
        /// <summary>
        /// Declaration store read by every method here (status, numDAP, field and variable values).
        /// It is dereferenced without a null check, so it must be set before any tab event fires.
        /// </summary>
        private cDataPMS dataCompta;

        /// <summary>
        /// Shows exactly one of the two anomaly panels, chosen by whether the grid has rows. It
        /// then recomputes row heights through the resize handler, which ignores its arguments, and
        /// parks focus on btNoFocus.
        /// </summary>
        void MaintainPanelAnomalies()
        {
            panelAnomalie.Visible = dataGridAnomalie.RowCount != 0;
            panelAnomalie.Dock = DockStyle.Fill;
            panelNoAnomalie.Visible = dataGridAnomalie.RowCount == 0;
            panelNoAnomalie.Dock = DockStyle.Fill;

            dataGridAnomalie_Resize( null, new EventArgs() );
            btNoFocus.Focus();
        }

        // Sélection de page
        public void tabControl1_Selecting( object sender, TabControlCancelEventArgs e )
        {
            // Before the anomaly or signing tab opens, each D1 and D2 item of the second volet has
            // its suspension flag cleared and its enabling rules reapplied; tabControl1_Selected
            // does the same when tabPage2 is shown.
            if ( e.TabPage == tabPage10 || e.TabPage == tabPage11 )
            {
                for ( int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List.Count; i++ )
                {
                    ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].bSuspendEnableAction = false;
                    ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].EnableNbAction();
                }

                for ( int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.ucD2List.Count; i++ )
                {
                    ucPageDeux1.ucPageDeuxItemsContainer1.ucD2List[i].bSuspendEnableAction = false;
                    ucPageDeux1.ucPageDeuxItemsContainer1.ucD2List[i].EnableFields();
                }
            }


            // Called on every tab change, whatever the target page.
            ucPageUn1.forceDefinitive();

            // Keys equality means the XML buttons appear only when Control alone is held during
            // the switch; Ctrl+Shift does not count.
            btXML1.Visible = Control.ModifierKeys == Keys.Control;
            btXML2.Visible = Control.ModifierKeys == Keys.Control;


            // The lock banner never shows on the anomaly or signing tabs. On other tabs it is
            // moved onto the incoming page only when the declaration has already been sent.
            if ( e.TabPage == tabPage10 || e.TabPage == tabPage11 )
            {
                panelLocked.Visible = false;
            }
            else
            {
                if ( dataCompta.status == enumStatusDAP.sentDAP )
                {
                    panelLocked.Parent = e.TabPage;
                    // Upper-casing lets the status be compared and substituted as PROVISOIRE or
                    // DEFINITIVE whatever its stored case.
                    String sStatut = dataCompta.GetFieldValue( "office_statutdap" ).ToUpper();

                    if ( sStatut == "PROVISOIRE" )
                        label7.Text = "Pour déverrouiller et établir une déclaration DEFINITIVE ou une déclaration complémentaire ?2 en corrigeant les anomalies et/ou en complétant le volet 'Commentaires', cliquez dans le bouton ci-dessous :";
                    else
                        label7.Text = "Pour déverrouiller et établir une déclaration complémentaire ?2 en corrigeant les anomalies et/ou en complétant le volet 'Commentaires', cliquez dans le bouton ci-dessous :";

                    // label8 is rewritten in place on every switch, so earlier substitutions are
                    // first turned back into placeholders: the previous sID becomes ?1 and either
                    // status word becomes ?2. Both are then filled with current values. The guard
                    // below is needed because String.Replace throws ArgumentException on an empty
                    // search string.
                    label8.Text = label8.Text.Replace( "DEFINITIVE", "?2" );
                    if ( sID != "" )
                        label8.Text = label8.Text.Replace( sID, "?1" );
                    sID = dataCompta.GetVarValue( "ID_PLANETE" );
                    label8.Text = label8.Text.Replace( "?1", sID );
                    label8.Text = label8.Text.Replace( "PROVISOIRE", "?2" );
                    label8.Text = label8.Text.Replace( "DEFINITIVE", "?2" );
                    label8.Text = label8.Text.Replace( "?2", sStatut );

                    label7.Text = label7.Text.Replace("?2", sStatut);

                    // Dock is cleared first so that Location, Width and Height take effect.
                    // Docking to Top then stretches the banner across the page while keeping the
                    // fixed 114-pixel height.
                    panelLocked.Dock = DockStyle.None;
                    panelLocked.Location = new Point( 0, 0 );
                    panelLocked.Width = e.TabPage.Width - 100;
                    panelLocked.Height = 114;
                    panelLocked.Dock = DockStyle.Top;

                    // Any ucPage child of the incoming page is set to Fill, so it shares the page
                    // with the top-docked banner.
                    for ( int i = 0; i < e.TabPage.Controls.Count; i++ )
                    {
                        if ( e.TabPage.Controls[i] is ucPage )
                            e.TabPage.Controls[i].Dock = DockStyle.Fill;
                    }


                    panelLocked.BringToFront();
                    panelLocked.SendToBack();
                }
                // Visibility is applied outside the sent block, so a banner left over from an
                // earlier switch is hidden when the declaration is no longer in the sent state.
                if ( !(dataCompta.status == enumStatusDAP.sentDAP) )
                    panelLocked.Hide();
                else 
                    panelLocked.Show();
            }

            //Commentaires
            if ( e.TabPage == tabPage9)
            {
                // The comments page is refreshed with the current status and send count each time
                // it is entered.
                ucPageNeuf1.MaintainComment( dataCompta.status, dataCompta.numDAP );
            }
            
            //Anomalies en post controle
            if (e.TabPage == tabPage10 || e.TabPage == tabPage11)
            {
                // Going from anomalies to signing with rows still in the grid is blocked outside
                // test mode. In test mode the message still appears but the switch goes through.
                if ( e.TabPage == tabPage11 && currentTabPage == tabPage10 && dataGridAnomalie.RowCount != 0 )
                {
                    MessageBox.Show( "Le contrôle de cohérence a détecté " + dataGridAnomalie.RowCount.ToString() + " anomalie(s) !\r\n\r\nLa déclaration ne peut pas être envoyée tant que ces anomalies ne sont pas corrigées.", tabPage10.Text, MessageBoxButtons.OK, MessageBoxIcon.Error );
                    
                    if ( @global.executionMode != enumExecutionMode.test )
                        e.Cancel = true;
                }
                else
                {
                    if ( ( e.TabPage == tabPage10 || e.TabPage == tabPage11 ) && currentTabPage == tabPage11 )
                    {
                        bCheckAnomaliesDone = true;
                    }

                    bool noCheckAnomalie = false;
                    // Once the declaration is sent, the signing tab opens without a re-check and
                    // without the anomaly block below, so the sent panel and history stay
                    // reachable.
                    if ( e.TabPage == tabPage11 && dataCompta.status == enumStatusDAP.sentDAP )
                        noCheckAnomalie = true;

                    if ( !bCheckAnomaliesDone && !noCheckAnomalie )
                    {
                        Cursor = Cursors.WaitCursor;
                        // The RowCount tests below read dataGridAnomalie as left by this call.
                        AnomalieCheck();
                        Cursor = Cursors.Default;
                    }
                    bCheckAnomaliesDone = false;


                    // Entering signing with anomalies on an unsent declaration still rebuilds the
                    // envoi page. Outside test mode the selection is then cancelled and the timer
                    // is armed, so the switch to the anomaly tab is deferred to timer1_Tick.
                    // Setting bCheckAnomaliesDone makes that deferred selection skip a second
                    // check.
                    if ( !noCheckAnomalie && e.TabPage == tabPage11 && dataGridAnomalie.RowCount != 0 && dataCompta.status != enumStatusDAP.sentDAP )
                    {
                        MessageBox.Show( "Le contrôle de cohérence a détecté  " + dataGridAnomalie.RowCount.ToString() + " anomalie(s) !\r\n\r\nLa déclaration ne peut pas être envoyée tant que ces anomalies ne sont pas corrigées.", tabPage10.Text, MessageBoxButtons.OK, MessageBoxIcon.Error );
                        MaintainTabPageEnvoi();
                        if ( @global.executionMode == enumExecutionMode.test )
                            return;
                        e.Cancel = true;
                        bShowAnomalies = true;
                        bCheckAnomaliesDone = true;
                        timer1.Enabled = true;
                    }
                    else
                        MaintainTabPageEnvoi();
                }
            }
            else
            {
                // Leaving for any other tab clears the one-shot flag, so the next entry runs a
                // fresh check.
                bCheckAnomaliesDone = false;
            }                
        }

        /// <summary>
        /// Rebuilds the signing page. dataGridView1 gets one three-column row per discrepancy
        /// (message, then two values), and each row's Tag holds a related control or null. Button
        /// visibility, panels, labels and history are then refreshed from the status and numDAP.
        /// </summary>
        void MaintainTabPageEnvoi()
        {
            // Each call starts from an empty grid. Rows are appended with RowCount++ and filled
            // through the last index.
            dataGridView1.RowCount = 0;

            //a) les dates de période
            string sParamPeriodeFin_Ant = dataCompta.GetVarValue("periodeFin_Ant");
            // Periods must be contiguous: the previous end plus one day, formatted dd/MM/yyyy,
            // must equal the start field text exactly. For example, if the previous period ended
            // on the last day of a month, the start must be the first of the next month. The
            // comparison is on strings, so the start field must be stored in that same format.
            if ( sParamPeriodeFin_Ant != "" )
            {
                string[] re = new string[3];
                DateTime dt = Convert.ToDateTime(sParamPeriodeFin_Ant);
                re[1] = dt.AddDays(1).ToString("dd/MM/yyyy");
                re[2] = dataCompta.GetFieldValue("periodeDebut");
                if (re[1] != re[2])
                {
                    dataGridView1.RowCount++;
                    re[0] = "RG79 - La date de début de période de la DAP devrait être égale à la date de fin de période de la DAP précédente + 1 jour (les périodes des DAP sont toujours contigües)";
                    dataGridView1.Rows[dataGridView1.RowCount - 1].SetValues( (object[])re );
                    dataGridView1.Rows[dataGridView1.RowCount - 1].Selected = false;
                    dataGridView1.Rows[dataGridView1.RowCount - 1].Tag = null;
                }
            }
               


            //1) notaires qui ne sont pas dans le FICEN
            List<ucChamp> list = global.GetControlsUcChamp( this );
            
            // Each D1 notary's LORROZA (ucChamp1) is collected for the FICEN comparison below. A row
            // is added when the first status start or the last status end differs from the item's
            // own date fields; its Tag keeps the status start-date control.
            List<string> listD1 = new List<string>();
            for ( int n = 0; n < ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List.Count; n++ )
            {
                string sLORROZA = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[n].ucChamp1.getValue() + " - " + ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[n].ucChamp2.getValue();
                listD1.Add( ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[n].ucChamp1.getValue() );

                string sDebut1 = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[n].ucStatut1.firstStatus.sDateDeb;
                string sFin1 = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[n].ucStatut1.lastStatus.sDateFin;
                string sDeb2 = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[n].ucDtDeb.getValue();
                string sFin2 = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[n].ucDtFin.getValue();
                if ( sDebut1 != sDeb2 || sFin1 != sFin2 )
                {
                    dataGridView1.RowCount++;
                    string[] re = new string[3];
                    re[0] = "Volet 2, cadre D1 - " + sLORROZA + " : la période d'exercice renseignée dans le(s) statut(s) ne correspond pas a celle indiquée dans le FICEN";
                    re[2] =sDebut1 + " - " + sFin1;
                    re[1] = sDeb2 + " - " + sFin2;
                    dataGridView1.Rows[dataGridView1.RowCount - 1].SetValues( (object[])re );
                    dataGridView1.Rows[dataGridView1.RowCount - 1].Selected = false;
                    dataGridView1.Rows[dataGridView1.RowCount - 1].Tag = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[n].ucStatut1.ucDateDeb;
                }
            }

            // Each FICEN entry is trimmed and its first six characters are taken as the code to
            // look for among the D1 codes. Both lists share indices, so the message can split the
            // matching lstNoLORROZA entry on '@' and use fields 0, 2 and 1.
            List<string> listFICENCSN = new List<string>();
            for ( int i = 0; i < global.lstNoLORROZA.Count; i++ )
            {
                listFICENCSN.Add( global.lstNoLORROZA[i].ToString().Trim().Substring(0, 6) );
            }
            for ( int i = 0; i < listFICENCSN.Count; i++ )
            {
                if ( !(listD1.Contains(listFICENCSN[i])) )
                {
                    dataGridView1.RowCount++;
                    string[] re = new string[3];
                    string[] az = global.lstNoLORROZA[i].Split('@');
                    re[0] = "Volet 2 : le notaire " + az[0].Trim() + " - " + az[2].Trim() + " " + az[1].Trim() + " est renseigné dans le FICEN mais ne figure pas dans le cadre D1";
                    re[2] = "";
                    re[1] = "";
                    dataGridView1.Rows[dataGridView1.RowCount - 1].SetValues( (object[])re );
                    dataGridView1.Rows[dataGridView1.RowCount - 1].Selected = false;
                    dataGridView1.Rows[dataGridView1.RowCount - 1].Tag = null ;
                }
            }

            //2) champs surlignés de la 
            for ( int i = 0; i < list.Count; i++ )
            {
                if ( list[i].bHilited )
                {
                    dataGridView1.RowCount++;
                    string[] re = new string[3];
                    re[0] = list[i].ucWarning.infoTitle;
                    re[2] = dataCompta.GetFieldValue(list[i].codeChamp);
                    re[1] = dataCompta.GetFieldOriginalValue(list[i].codeChamp);
                    if(list[i].typeChamp == ucChamp.typeChampEnum.Montant)
                        re[1] = global.FormatMontant(re[1]);
                    dataGridView1.Rows[dataGridView1.RowCount - 1].SetValues( (object[])re );
                    dataGridView1.Rows[dataGridView1.RowCount - 1].Selected = false;
                    dataGridView1.Rows[dataGridView1.RowCount - 1].Tag = list[i];
                }
            }

            //hauteur de sPaneldemande
            panelHilited.Height = 150;
            // The discrepancy panel is shown only when at least one row was added above.
            panelHilited.Visible = dataGridView1.RowCount > 0;


            //b)
            label14.Visible = global.enumExercice == enumExercice.encours;
            // The test-mode buttons appear only after a first send (numDAP > 0). Signing is
            // enabled only for an earlier exercise or in test mode; for the exercise in progress,
            // label14 is shown.
            button6.Visible = dataCompta.numDAP>0 && global.executionMode == enumExecutionMode.test;
            button4.Visible = dataCompta.numDAP>0 && global.executionMode == enumExecutionMode.test;
            btSign1.Enabled = (global.enumExercice == enumExercice.anterieur || (global.executionMode == enumExecutionMode.test));
            button4.Enabled = ( global.enumExercice == enumExercice.anterieur || ( global.executionMode == enumExecutionMode.test ) );
    
            panelEnvoiAFaire.Dock = DockStyle.Fill;
            panelEnvoiFait.Dock = DockStyle.Fill;

            // Exactly one of the two envoi panels is visible, chosen by sent status.
            panelEnvoiAFaire.Visible = !(dataCompta.status == enumStatusDAP.sentDAP);
            panelEnvoiFait.Visible = dataCompta.status == enumStatusDAP.sentDAP;

            if(dataCompta.GetVarValue("periodeFin_Ant") == "")
                label15.Text = "";
            else
                label15.Text = "Fin de période de la DAP précédente : " + dataCompta.GetVarValue("periodeFin_Ant");

            //b1)
            int iEnvoi = dataCompta.numDAP;
            if(dataCompta.status == enumStatusDAP.sentDAP)
                iEnvoi-=1;

            // c)
            string sStatut = "DEFINITIVE";
            if(dataCompta.GetFieldValue( "office_statutdap" ).ToUpper() == "PROVISOIRE" )
                sStatut = "PROVISOIRE";

            if ( iEnvoi <= 0 )
            {
                label13.Text = "Signature et envoi de la déclaration initiale ?1 :".Replace( "?1", sStatut );
                label10.Text = "         La déclaration a été signée et envoyée. ";
            }
            else
            {
                label13.Text = "Signature et envoi d'une déclaration complémentaire ?1 (envoi n°".Replace( "?1", sStatut ) + (iEnvoi+ 1).ToString() + ") :";
                label10.Text = "         La déclaration complémentaire (envoi n°" + (iEnvoi+ 1).ToString() + ") a été signée et envoyée. ";
            }

            label9.Text = "         Le contrôle de cohérence n'a détecté aucune anomalie, la déclaration ?1 peut être signée et envoyée."; ;
            label9.Text = label9.Text.Replace( "?1", dataCompta.GetFieldValue( "office_statutdap" ).ToUpper() );


            //e) maintien de l'historique
            HistoLoad();
            panelHisto.Height = 150;
            panelHisto.Dock = DockStyle.Bottom;
        }

        /// <summary>
        /// Estimates each row's height. The message, with each CRLF collapsed to one character, is
        /// put into lblErr, and the label's width is used as the text length. Integer division by
        /// the grid width minus 200, plus one, gives the line count, with a minimum of 2, at 22
        /// pixels per line. Example: a width of 1500 on a grid 950 wide gives 1500/750 + 1 = 3
        /// lines, so 66 pixels.
        /// </summary>
        private void dataGridAnomalie_Resize( object sender, EventArgs e )
        {
            for ( int i = 0; i < dataGridAnomalie.Rows.Count; i++ )
            {
                string s = dataGridAnomalie.Rows[i].Cells[0].Value.ToString();
                s = s.Replace("\r\n", "§");
                lblErr.Text = s;
                int n = lblErr.Width;
                int lig = n/(dataGridAnomalie.Width - 200) + 1; 
                if(lig < 2)
                    lig = 2;
                dataGridAnomalie.Rows[i].Height = lig * 22;

            }
        }

        /// <summary>
        /// Walks up the parents of the given control to the nearest TabPage, selects it, scrolls
        /// the first ucPage on it to the control's Top and focuses the control. The new TabPage
        /// serves only for its type, so the match is on the exact type. A null control, or one
        /// outside any TabPage, does nothing. Setting i to Count stops the loop after the first
        /// ucPage. DoEvents lets the tab switch and scroll be processed before focus moves.
        /// </summary>
        void DoubleClicTag( Control ucChamp )
        {
            if ( ucChamp != null )
            {
                TabPage lookFor = new TabPage();
                Control control = ucChamp.Parent;
                while ( control != null && control.GetType() != lookFor.GetType() )
                {
                    control = control.Parent;
                }
                if ( control != null && control.GetType() == lookFor.GetType() )
                {
                    tabControl1.SelectedTab = (TabPage)control;
                    for ( int i = 0; i < tabControl1.SelectedTab.Controls.Count; i++ )
                    {
                        if ( tabControl1.SelectedTab.Controls[i] is ucPage )
                        {
                            ( (ScrollableControl)tabControl1.SelectedTab.Controls[i] ).AutoScrollPosition = new Point( 0, ucChamp.Top );
                            i = tabControl1.SelectedTab.Controls.Count;
                            Application.DoEvents();
                            ucChamp.Focus();
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Each selected row's Tag is cast to Control. Null tags pass through and are ignored by
        /// DoubleClicTag, and with several rows selected the last one keeps focus.
        /// </summary>
        private void dataGridAnomalie_MouseDoubleClick( object sender, MouseEventArgs e )
        {
            if ( dataGridAnomalie.SelectedRows.Count > 0 )
            {
                for ( int i = 0; i < dataGridAnomalie.SelectedRows.Count; i++ )
                {
                    DoubleClicTag((Control)dataGridAnomalie.SelectedRows[i].Tag);
                }
            }
        }

        /// <summary>
        /// Runs tab switches deferred from the Selecting handler. Each flag is cleared and the
        /// timer stopped before selecting, because the selection re-enters tabControl1_Selecting,
        /// which may arm the timer again.
        /// </summary>
        private void timer1_Tick( object sender, EventArgs e )
        {
            if ( bShowAnomalies )
            {
                bShowAnomalies = false;

                timer1.Enabled = false;
                tabControl1.SelectedTab = tabPage10;
            }

            if ( bShowVoletSignature )
            {
                bShowVoletSignature = false;
                timer1.Enabled = false;
                tabControl1.SelectedTab = tabPage11;
            }

        }

        
        /// <summary>
        /// Records the page actually shown; tabControl1_Selecting compares against it to know which
        /// tab the user is leaving. tabPage2.Tag is cleared on every selection.
        /// </summary>
        private void tabControl1_Selected( object sender, TabControlEventArgs e )
        {
            currentTabPage = e.TabPage;
            tabPage2.Tag = null;

            // On entering the second volet, the D1 and D2 items have their enabling reapplied and
            // the page is repainted.
            if ( e.TabPage == tabPage2 )
            {
                for ( int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List.Count; i++ )
                {
                    ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].bSuspendEnableAction = false;
                    ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].EnableNbAction();
                }

                for ( int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.ucD2List.Count; i++ )
                {
                    ucPageDeux1.ucPageDeuxItemsContainer1.ucD2List[i].bSuspendEnableAction = false;
                    ucPageDeux1.ucPageDeuxItemsContainer1.ucD2List[i].EnableFields();
                }
                
                tabPage2.Invalidate();
            }
        }


        /// <summary>
        /// Returns an empty string when every LORROZA passes, or else a complete user message listing
        /// the offending notaries by their position. A code passes only if its text equals
        /// StringToLong's result formatted with at least six digits, and "000000" always fails. D1
        /// codes may not be blank, while blank D2 codes are accepted.
        /// </summary>
        string ControleNoLORROZA()
        {
            string sResult = "";

            string s;
            for ( int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List.Count; i++ )
            {
                s = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].ucChamp1.getValue();
                if (s != global.StringToLong(s).ToString("000000") || s == "000000")
                {
                    if (sResult != "")
                        sResult += "\r\n";

                    sResult += "- Cadre D1, notaire n°" + (i + 1).ToString() + " : " + s;
                }
            }
            // Together with the newline added before the first D2 entry, this leaves a blank line
            // between the D1 and D2 lists.
            if (sResult != "")
                sResult += "\r\n";

            for ( int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.ucD2List.Count; i++ )
            {
                s = ucPageDeux1.ucPageDeuxItemsContainer1.ucD2List[i].ucChamp6.getValue();
                if ( ( s.Trim() != "" && s != global.StringToLong( s ).ToString( "000000" ) ) || s == "000000" )
                {
                    if ( sResult != "" )
                        sResult += "\r\n";

                    sResult += "- Cadre D2, notaire n°" + (i + 1).ToString() + " : " + s;
                }
            }
            if ( sResult != "" )
            {
                sResult = "Le code LORROZA du (des) notaire(s) ci-dessous doit être complété sur 6 chiffres.\r\n\r\n" + sResult;
                sResult += "\r\n\r\nLa signature et l'envoi ne sont pas autorisés tant que cette (ces) anomalie(s) ne sont pas corrigées.";
                sResult += "\r\n\r\nAu besoin, prenez contact avec votre Chambre départementale ou avec le LORROZA.";
            }

            return sResult;
        }
        
        /// <summary>
        /// Picks the tab icon from status (19 unsent with no prior send, 20 unsent after earlier
        /// sends, 21 sent) and applies it to tab pages 0 through 8; once a declaration has been
        /// sent, page 0 shows image 7 instead. Each page control then applies
        /// the status and numDAP, and the signing page is rebuilt last. The numbers index
        /// imageList1's key list, so the image order matters.
        /// </summary>
        public void EnableContent(enumStatusDAP status, int numDAP)
        {
            //Images des onglets
            int tabIndex = 19;
            if(status == enumStatusDAP.sentDAP)
            {
                tabIndex = 21;
            }
            else
            {
                if(numDAP >0)
                    tabIndex = 20;
            }
            MaintainVoletCommentaires();

            int p = 0;
            int q = p + 8;
            if(dataCompta.numDAP > 0)
            {
                tabControl1.TabPages[p].ImageKey = imageList1.Images.Keys[7];
                p++;
            }

            for ( int i = p; i <= q; i++ )
            {
                tabControl1.TabPages[i].ImageKey = imageList1.Images.Keys[tabIndex];
            }

            //Volet U
            ucPageUn1.EnableContent( status, numDAP );

            //Vollet D
            ucPageDeux1.EnableContent( status, numDAP );

            // The comparison is case-sensitive. Once a DEFINITIVE declaration has been sent
            // (numDAP_DEF non-zero), ucChamp2 on page one is locked.
            if(dataCompta.GetFieldValue( "office_statutdap" ) == "DEFINITIVE")
            {
                int numDAP_DEF = global.StringToLong(dataCompta.GetVarValue("numDAP_DEF"));
                ucPageUn1.ucChamp2.Enabled = numDAP_DEF == 0;
            }

            //Volet E
            ucPageTrois1.EnableContent( status, numDAP );

            //Volet F
            ucPageQuatre1.EnableContent( status, numDAP );

            //Volet G
            ucPageCinq1.EnableContent( status, numDAP );

            //Volet H
            ucPageSix1.EnableContent( status, numDAP );

            //Volet I
            ucPageSept1.EnableContent( status, numDAP );

            //Volet B
            ucPageHuit1.EnableContent( status, numDAP);

            //Volet C
            MaintainTabPageEnvoi();
        }

        /// <summary>
        /// Turns text shaped like dd/MM/yyyy into yyyyMMdd by fixed positions, without validation.
        /// Empty input gives an empty result, and non-empty text shorter than ten characters makes
        /// Substring throw.
        /// </summary>
        string stringToDateYYYYMMDD(string s)
        {
            string sResult = "";
            if(s == "")
                return sResult;
            string sTT = s.Substring(0, 2);
            string sMM = s.Substring(3, 2);
            string sYYYY = s.Substring(6, 4);
            sResult = sYYYY + sMM + sTT;
            return sResult;
        }

        /// <summary>
        /// Builds the history folder as the data path plus
        /// "DAP-&lt;start&gt;-&lt;end&gt;-V&lt;nn&gt;\", where nn is numDAP on two digits.
        /// btSign1_Click calls it after incrementing numDAP, so the first send is archived under
        /// V01.
        /// </summary>
        string pathHisto()
        {
            string sDateDebutPeriode = stringToDateYYYYMMDD(dataCompta.GetFieldValueOnCodeChampXML("datedebutperiode"));
            string sDateFinPeriode = stringToDateYYYYMMDD(dataCompta.GetFieldValueOnCodeChampXML("dateclotureperiode"));
            return dataCompta.sPathData + "DAP-" + sDateDebutPeriode + "-" + sDateFinPeriode + "-V" + dataCompta.numDAP.ToString("00") + "\\";
        }

        /// <summary>
        /// Selects the signing tab, which rebuilds the history list through the Selecting handler,
        /// and lets pending paints run. It then selects the first history entry and invokes its
        /// double-click handler; with an empty list nothing else happens.
        /// </summary>
        public void PrintLastSent()
        {
            tabControl1.SelectedTab = tabPage11;
            Update();
            listView1.SelectedItems.Clear();
            if ( listView1.Items.Count > 0 )
            {
                listView1.Items[0].Selected = true;
                listView1.Focus();
                listView1_DoubleClick( listView1, new EventArgs() );
            }
        }


        /// <summary>
        /// Builds an A4 PDF with one page per rendered image. Each page goes to a temporary JPG in
        /// the data folder, is drawn stretched over the whole page and is then deleted; pages whose
        /// image was not created are skipped. Errors while deleting the old PDF are swallowed.
        /// </summary>
        void printToPDF(string sFilePDF)
        {
            try
            {
                File.Delete(sFilePDF);
            }
            catch
            {
            }

            String sPathData = dataCompta.sPathData;

            O2S.Components.PDF4NET.PDFDocument pdf = new O2S.Components.PDF4NET.PDFDocument();
            pdf.SerialNumber = "<PDF4NET_SERIAL_NUMBER>";

            global.doProgress("Archivage PDF de la déclaration", "Préparation...");

            for ( int i = 1; i <= dataCompta.AppDAP.printImage.pageCount; i++ )
            {
                global.doProgress("Archivage PDF de la déclaration", "Impression PDF de la page n° " + i.ToString() + " / " + dataCompta.AppDAP.printImage.pageCount.ToString() + "...");

                String sFile;
                sFile = sPathData + "DAP-PAGE" + i.ToString() + ".JPG";
                dataCompta.AppDAP.printImage.CreatePageImage(i, sFile);
                if ( File.Exists( sFile ) )
                {
                    O2S.Components.PDF4NET.PDFPage page = pdf.AddPage();
                    page.Size = O2S.Components.PDF4NET.PDFPageSize.A4;
                    // The Bitmap keeps its file open until disposed, so it is disposed before
                    // File.Delete.
                    Bitmap bmp = new Bitmap( sFile );
                    page.Canvas.DrawImage( bmp, 0, 0, page.Width - 0, page.Height - 0 );
                    bmp.Dispose();
                    File.Delete( sFile );
                }
            }

            pdf.Save(sFilePDF);
            pdf.Dispose();
            // Null arguments end the progress display started above.
            global.doProgress( null, null );
        }

        /// <summary>
        /// Validates the LORROZA codes, then signs and sends, archives the result and refreshes the UI.
        /// The form stays disabled from the start of the exchange until the final refresh.
        /// </summary>
        private void btSign1_Click( object sender, EventArgs e )
        {
            string sMesg;

            //d'abord on vérifie les LORROZA à 6 chiffres
            sMesg = ControleNoLORROZA() ;
            // Any LORROZA problem is shown and sends the user to the second volet; nothing is signed or saved.
            if ( sMesg != "" )
            {
                MessageBox.Show( sMesg, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Error );
                tabControl1.SelectedTab = tabPage2;
            }
            else
            { 
                bool bArchiver = true;

                // The LORROZA-format export goes to DAP-LORROZA.XML (sFILEXML_FORM), and the form data is
                // saved later to DAP-FORM.XML (sFILEXML_P). Both are archived.
                string sFILEXML_FORM = dataCompta.sPathData + "DAP-LORROZA.XML";
                string sFILEXML_P = dataCompta.sPathData + "DAP-FORM.XML";
                string sFILEPDF = dataCompta.sPathData + "DAP-FORM.PDF";
                // Comments are cleared only before the very first send.
                if ( dataCompta.numDAP == 0 )
                    dataCompta.SetFieldValue( "commentaires", "" );
                global.data.AppDAP.SaveToXmlLORROZA( sFILEXML_FORM );
                
                string sCRPCEN_Destination = global.data.GetFieldValue("codeOfficeCRPCEN");
                // The ini key DAP_CRPCEN_SIGNATURE, whose default "***" means no override,
                // redirects signing and sending to another CRPCEN, and the user is told.
                if ( global.ReadIni( "PARAM", "DAP_CRPCEN_SIGNATURE", "***", "TALDERA.ini" ).ToUpper() != "***" )
                {
                    sCRPCEN_Destination = global.ReadIni( "PARAM", "DAP_CRPCEN_SIGNATURE", "***", "TALDERA.ini" ).ToUpper() ;
                    MessageBox.Show(  "Le flux " + global.data.GetFieldValue("codeOfficeCRPCEN") + " va être signé et envoyé sous le CRPCEN " + sCRPCEN_Destination + "." , "Signature et envoi", MessageBoxButtons.OK, MessageBoxIcon.Information );
                }

                //Fichier DAP
                string sDAPFileXML = "";
                string sIDPlanete = "";
                sMesg = "";
                bool bNoConnection = false;
                this.Enabled = false;
                // There are three paths. DEMO in the ini uses the demo sender, and a missing
                // internet connection uses the offline sender (which also changes the confirmation
                // wording). Otherwise the file is signed, then sent. Each path fills sDAPFileXML
                // and sIDPlanete by reference and leaves sMesg empty on success.
                if ( global.ReadIni( "PARAM", "DAP_SIGNATURE", "TRUSTY", "TALDERA.ini" ).ToUpper() == "DEMO" )
                {
                    sMesg = global.PlaneteSendToDemo(sCRPCEN_Destination, sFILEXML_FORM, ref sDAPFileXML, ref sIDPlanete);
                }
                else
                {
                    if ( global.Internet_MissingConnection() )
                    {
                        bNoConnection = true;
                        sMesg = global.PlaneteSendMissingConnection( sCRPCEN_Destination, sFILEXML_FORM, ref sDAPFileXML, ref sIDPlanete );
                    }
                    else
                    {
                        sMesg = global.PlaneteSign( sFILEXML_FORM, sCRPCEN_Destination, lblProgress, ref sDAPFileXML );
                        lblProgress.Text = "";
                        // "***CANCEL" is not shown as an error, but being non-empty it still
                        // counts as a failure below.
                        if ( sMesg != "" && sMesg != "***CANCEL" )
                            MessageBox.Show( "L'erreur ci-dessous s'est produite durant la signature :\r\n" + sMesg, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Error );
                        Select();
                        Focus();
                        Cursor = Cursors.WaitCursor;
                        // Sending runs only if signing produced the file without error.
                        if ( File.Exists( sDAPFileXML ) && sMesg == "" )
                        {
                            sMesg = global.PlaneteSendTo( sDAPFileXML, sCRPCEN_Destination, false, ref sIDPlanete);
                            if ( sMesg != "" )
                                MessageBox.Show( "L'erreur ci-dessous s'est produite durant l'envoi :\r\n" + sMesg, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Error );
                            Select();
                            Focus();
                            Cursor = Cursors.WaitCursor;
                        }
                    }
                }

                // Success needs both the produced file and an empty message.
                if ( File.Exists(sDAPFileXML) && sMesg == "")
                {
                    bArchiver = true;

                    // Storing ID_PLANETE lets the lock banner (label8) show this identifier.
                    dataCompta.SetVarValue( "ID_PLANETE", sIDPlanete);
                    bCheckAnomaliesDone = true;

                    String sSent = "La déclaration a été signée et envoyée.";
                    if ( bNoConnection )
                        sSent = "La déclaration est terminée.";
                    MessageBox.Show( sSent + "\r\n(" + sIDPlanete + ")\r\n\r\nSon équivalent 'papier' va être archivé au format PDF.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information );
                
                    String sSendType = "Déclaration initiale";
                    if ( dataCompta.numDAP > 0 )
                        sSendType = "Déclaration complémentaire (envoi n°" + (dataCompta.numDAP + 1).ToString() + ")";

                    // No FTP log in DEMO mode. The log receives numDAP before it is incremented.
                    if ( global.ReadIni( "PARAM", "DAP_SIGNATURE", "TRUSTY", "TALDERA.ini" ).ToUpper() != "DEMO" )
                        FtpLog( sCRPCEN_Destination, dataCompta.numDAP, sIDPlanete );
                
                    // The header text is set only for the duration of the PDF printing and cleared
                    // right after.
                    global.sHeaderTxt = dataCompta.GetFieldValue("logicielNom") + " V" + dataCompta.GetFieldValue("logicielVersion") + " - Edition d'archivage du " + System.DateTime.Now.ToString("dd.MM.yyyy à HH:mm:ss") + "\r\n" + sSendType + " - " + sIDPlanete;
                    printToPDF( sFILEPDF );
                    global.sHeaderTxt = "";
                            
                    // After archiving, the declaration becomes sent, numDAP is incremented and a
                    // DEFINITIVE send also increments numDAP_DEF. Example: a first definitive send
                    // takes numDAP from 0 to 1 and numDAP_DEF from 0 to 1, so EnableContent then
                    // locks page one's ucChamp2.
                    dataCompta.status = enumStatusDAP.sentDAP;
                    dataCompta.numDAP++;
                    int numDAP_DEF = global.StringToLong(dataCompta.GetVarValue("numDAP_DEF"));
                    if ( dataCompta.GetFieldValue( "office_statutdap" ) == "DEFINITIVE" )
                    {
                        numDAP_DEF++;
                    }
                    dataCompta.SetVarValue( "numDAP_DEF", numDAP_DEF.ToString() );
                    bJustSigned = true;
                    EnableContent(dataCompta.status, dataCompta.numDAP);
                }
                else
                {
                    // On failure, the pages are refreshed with the status unchanged and any
                    // partial signed file is deleted, ignoring errors.
                    bArchiver = false;
                    bJustSigned = true;
                    EnableContent( dataCompta.status, dataCompta.numDAP );
                    try
                    {
                        File.Delete(sDAPFileXML );
                    }
                    catch { }
                }

                // bJustSigned is raised only around the EnableContent calls in both branches.
                bJustSigned = false;

                // The form data is saved whatever the outcome.
                dataCompta.FormDataGet().SaveToXML(sFILEXML_P);

                //on copie certains fichiers dans le sous repertoire ddes historiques
                if ( bArchiver )
                {
                    // The PDF, both XML files and the signed file are copied into the version
                    // folder; the first three overwrite existing copies. Copy errors are
                    // swallowed, and sentCompleted is raised even when copying failed.
                    try
                    {
                        string sHistoduel = pathHisto();
                        Directory.CreateDirectory(sHistoduel);
                        File.Copy(sFILEPDF, sHistoduel + new FileInfo(sFILEPDF).Name, true);
                        File.Copy(sFILEXML_P, sHistoduel + new FileInfo(sFILEXML_P).Name, true);
                        File.Copy(sFILEXML_FORM, sHistoduel + new FileInfo(sFILEXML_FORM).Name, true);
                        File.Copy(sDAPFileXML, sHistoduel + new FileInfo(sDAPFileXML).Name);
                    }
                    catch
                    {
                    }
                    EventSendEvent(new cDAPEvent(enumEventType.sentCompleted, null));
                }
                bCheckAnomaliesDone = true;
                MaintainTabPageEnvoi();
                currentTabPage = null;
                tabControl1.SelectTab(tabPage11);
                this.Enabled = true;
                Select();
                Focus();
                Cursor = Cursors.Default;
            }
        }

    }

}
