/*
 * Runs every coherence check on the loaded declaration before signing and fills dataGridAnomalie
 * with one row per problem found. AnomalieCheck reads values from dataCompta, either by field key
 * or by XML code, and reads counts and status lists from the notary pages under ucPageDeux1. It
 * compares them with each other and with office data held in global. The checks run in a fixed
 * order: the web-service gate, identity fields, D1 duplicates and counts, field validation on
 * eight tab pages, the comment rule, the rule codes in strrg, and finally schema validation of an
 * exported XML file. Rows are only ever appended, so their order on screen follows this sequence.
 */
using System;
using System.IO;
using System.Collections.Generic;
using System.Windows.Forms;

namespace TALDERA
{
    public partial class fDAP : System.Windows.Forms.Form
    {
        /// <summary>
        /// Expects a form whose pages and dataCompta are already loaded, because it indexes
        /// tabControl1.TabPages 0 to 7, tabPage9 and the D1/D2 item lists directly. Anomalies go
        /// out through two helpers. AnomalieAddRow receives a message, a category, a tab page and a
        /// control (or null when no single control is at fault). AnomalieAdd receives only a
        /// message and the rule code. The progress display opened at the start is closed only at
        /// the end.
        /// </summary>
        private void AnomalieCheck()
        {
            // The locals from here down are scratch values that every rule below reuses, including
            // b, nTemp, iTemp, the three dTemp values, the tmp strings and the notaires… counters.
            // A case must assign anything it reads before reading it, because otherwise it gets
            // whatever an earlier rule left behind.
            bool b = false;
            string statutdap = "";
            // The three dates are read once, as raw strings. RG7 compares status end dates with
            // dateCloture as plain text, while RG76 to RG78 parse them through the global date
            // helpers.
            string dateDebut = dataCompta.GetFieldValueOnCodeChampXML("datedebutperiode");
            string dateCloture = dataCompta.GetFieldValueOnCodeChampXML("dateclotureperiode");
            string dateExtraction = dataCompta.GetFieldValueOnCodeChampXML("dateextraction");
            // Upper-cased once so that RG20 and RG84 can compare it with "DEFINITIVE" and
            // "PROVISOIRE" whatever the case of the stored value.
            string statutDeclaration = dataCompta.GetFieldValueOnCodeChampXML("statutdap").ToUpper();
            int nTemp = 0;
            int notairesneufau131900 = 0;
            int notairesneufapres200920 = 0;
            int iTemp = 0;
            int omp = 4;

            string tmp1;
            string tmp2;
            string tmp3;
            string tmp3r;
            decimal dTemp = 0;
            decimal dTemp1 = 0;
            decimal dTemp2 = 0;
            string[] rg;
            string[] actifs;
            string actif;
            string strTemp = "";
            List<ucChamp> lstChamp;
            List<int> lstTemp;
            string res = "";
            // Emptying the grid first means each run shows only the anomalies of the current data,
            // with no leftovers from an earlier check.
            dataGridAnomalie.RowCount = 0;

            global.doProgress("Contrôle de cohérence en cours", "Recherche des anomalies...");
            // The office lookup gate raises a blocking row only when global.wsGetOfficeOK is false
            // and the lookup has not been set to be ignored.
            if (global.wsGetOfficeOK == false && global.IgnoreWsFicen() == false)
            {
                // When the Internet connection is missing, no row is added here. The later D1
                // count comparison against global.lstNoLORROZA is also skipped in that case.
                if (!global.Internet_MissingConnection())
                    AnomalieAddRow("L'interrogation du WS-FICEN ayant échoué, la signature et l'envoi ne sont pas autorisés !§Fermez puis rouvrez la déclaration afin d'essayer l'interrogation du WS-FICEN une nouvelle fois.§Si vous ne disposez pas d'une connexion REAL, contactez DORLELIO.", "Interrogation WS-FICEN obligatoire", null, null);
            }

            // Either the holder's name or the first company-name line is enough. Only when both
            // are empty after trimming is one anomaly raised, and it points at ucChamp6 on the
            // first tab.
            string t1 = dataCompta.GetFieldValue("titulaire_nom").Trim();
            string t2 = dataCompta.GetFieldValue("raisonSociale_ligne1").Trim();

            if ((t1 == "" | t1 == null) && (t2 == "" | t2 == null))
            {
                AnomalieAddRow("le nom du titulaire ou la raison sociale est obligatoire !", "Champ obligatoire", tabControl1.TabPages[0], ucPageUn1.ucChamp6);
            }

            // Round-trip check: the trimmed value must equal its own numeric value written with
            // six digits. For example, "001234" becomes 1234 and then "001234", which passes. A
            // bare "1234" becomes "001234", which differs from the input and raises the anomaly.
            string codeOfficeLORROZA = dataCompta.GetFieldValue("codeOfficeLORROZA").Trim();
            if (codeOfficeLORROZA != global.StringToLong(dataCompta.GetFieldValue("codeOfficeLORROZA")).ToString("000000"))
            {
                AnomalieAddRow("le numéro LORROZA de l'office sur 6 positions est obligatoire !", "Champ obligatoire", tabControl1.TabPages[0], null);
            }
            // Same round-trip rule with five digits. "00789" passes, while "789" is rewritten as
            // "00789" and is flagged.
            string codeOfficeCRPCEN = dataCompta.GetFieldValue("codeOfficeCRPCEN").Trim();
            if (codeOfficeCRPCEN != global.StringToLong(dataCompta.GetFieldValue("codeOfficeCRPCEN")).ToString("00000"))
            {
                AnomalieAddRow("le numéro CRPCEN de l'office sur 5 positions est obligatoire !", "Champ obligatoire", tabControl1.TabPages[0], null);
            }

            // noRG collects LORROZA codes that have already been reported. This way each duplicated
            // code is examined only from its first occurrence and later occurrences of the same
            // code do not report the pair a second time.
            List<string> noRG = new List<string>();
            for (int ibouc = 0; ibouc < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; ibouc++)
            {
                // D1 keys are 1-based: the template's ?1 is replaced by index plus one, so item 0
                // reads "d1[1].codeLORROZA". The same pattern builds every d1[...] and d2[...] key
                // below.
                tmp1 = "d1[?1].codeLORROZA";
                tmp1 = tmp1.Replace("?1", (ibouc + 1).ToString());
                actif = dataCompta.GetFieldValue(tmp1);
                // Example: if codes at positions 1, 2 and 3 are equal, the pass for position 1
                // reports the pairs 1–2 and 1–3. Positions 2 and 3 are then skipped because the
                // code is already in noRG.
                if (noRG.Contains(actif) == false)
                {
                    for (int iboucnienfou = 0; iboucnienfou < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; iboucnienfou++)
                    {
                        tmp1 = "d1[?1].codeLORROZA";
                        tmp1 = tmp1.Replace("?1", (iboucnienfou + 1).ToString());
                        strTemp = dataCompta.GetFieldValue(tmp1);
                        // The index test keeps an entry from matching itself. Each further
                        // occurrence produces its own row, naming both notary numbers.
                        if (actif == strTemp && ibouc != iboucnienfou)
                        {
                            noRG.Add(actif);
                            AnomalieAddRow("le numéro LORROZA '?1' ne peut être mentionné qu'une seule fois au cadre D1, or il est mentionné pour les notaires n°?2 et n°?3 !".Replace("?1", actif).Replace("?2", (ibouc + 1).ToString()).Replace("?3", (iboucnienfou + 1).ToString()), "FICEN", tabControl1.TabPages[1], null);
                        }
                    }
                }
            }

            // The D1 count is compared with the number of LORROZA codes in global.lstNoLORROZA only when
            // the connection is present and the lookup is not ignored, since that list is only
            // meaningful after a lookup.
            if (global.Internet_MissingConnection() == false && global.IgnoreWsFicen() == false)
            {
                tmp2 = dataCompta.GetFieldValue("office_type").ToUpper();
                // Office types starting with "SEL" must list exactly as many D1 notaries as the
                // lookup returned. Example: 3 entries against 2 codes is flagged, and so is 1
                // against 2.
                if (tmp2.StartsWith("SEL"))
                {
                    if (ucPageDeux1.ucPageDeuxItemsContainer1.D1Count != global.lstNoLORROZA.Count)
                    {
                        AnomalieAddRow("le nombre de notaires renseignés au cadre D1 (valeur : ?1) doit être égal au nombre fourni par le WS-FICEN (valeur : ?2).".Replace("?1", ucPageDeux1.ucPageDeuxItemsContainer1.D1Count.ToString()).Replace("?2", global.lstNoLORROZA.Count.ToString()), "FICEN", tabControl1.TabPages[1], null);
                    }
                }
                else
                {
                    // Other office types may list fewer notaries than the lookup but not more.
                    // With 1 entry against 2 codes there is no anomaly; with 3 against 2 there is
                    // one.
                    if (ucPageDeux1.ucPageDeuxItemsContainer1.D1Count > global.lstNoLORROZA.Count)
                    {
                        AnomalieAddRow("le nombre de notaires renseignés au cadre D1 (valeur : ?1) ne peut pas dépasser le nombre fourni par le WS-FICEN (valeur : ?2).".Replace("?1", ucPageDeux1.ucPageDeuxItemsContainer1.D1Count.ToString()).Replace("?2", global.lstNoLORROZA.Count.ToString()), "FICEN", tabControl1.TabPages[1], null);
                    }
                }
            }

            // --------------------- 
            // obligatoire
            // --------------------- 
            for (int i = 0; i < 8; i++)
            {
                // Walks the first eight tab pages. The controls of each page are collected through
                // FindUcPage and GetControlsUcChamp, so the page index passed to AnomalieAddRow
                // matches the page the control lives on.
                lstChamp = global.GetControlsUcChamp(FindUcPage(tabControl1.TabPages[i]));
                ucChampComparer c = new ucChampComparer();
                // Sorting with ucChampComparer fixes the order in which a page's field anomalies
                // are listed, whatever the order in which the controls were collected.
                lstChamp.Sort(c);

                for (int ii = 0; ii < lstChamp.Count; ii++)
                {
                    // Hidden fields are never reported, neither by the field's own check nor by
                    // the second check below.
                    if (lstChamp[ii].hidden == false)
                    {
                        tmp1 = "Champ obligatoire";
                        // tmp1 is preset to "Champ obligatoire" and passed by reference, so the
                        // field's validatingError can replace the category shown in the grid. When
                        // it does not, the default category stays.
                        res = lstChamp[ii].validatingError(ref tmp1);
                        if (res != null && res != "")
                        {
                            // A leading "!" marks a message to keep exactly as written: the marker
                            // is dropped and the case is kept. Every other message is lower-cased
                            // to fit the style of the other rows.
                            if ( res.StartsWith("!") ) res = res.Substring(1);
                            else res = res.ToLower();
                        }
                        if (res != "")
                        {
                            AnomalieAddRow(res, tmp1, tabControl1.TabPages[i], lstChamp[ii]);
                        }

                        // second error / warning
                        res = validatingError(lstChamp[ii]).ToLower();
                        if ( res != "" && res.StartsWith("?") == false)
                        {
                            AnomalieAddRow(res, lstChamp[ii].RG_Validation, tabControl1.TabPages[i], lstChamp[ii]);
                        }
                    }
                }
            }

            // numDAPDEF is the stored count from the "numDAP_DEF" variable, plus one when the
            // office status currently says DEFINITIVE. This includes the sending being prepared.
            int numDAPDEF = global.StringToLong(dataCompta.GetVarValue("numDAP_DEF"));
            if (dataCompta.GetFieldValue("office_statutdap") == "DEFINITIVE") numDAPDEF++;
            // The comment field is required only for a declaration that already has a number, has
            // not been sent yet, and has an empty comment.
            if (dataCompta.numDAP > 0 && dataCompta.status != enumStatusDAP.sentDAP && dataCompta.GetFieldValueOnCodeChampXML("commentaires").Trim() == "")
            {
                // Example: a stored 0 with a DEFINITIVE status gives 1, so no anomaly. A stored 1
                // with DEFINITIVE gives 2, so the comment is demanded. A stored 0 with another
                // status gives 0, and the comment is also demanded.
                if (numDAPDEF != 1)
                {
                    res = "le champ 'Commentaires destinés au LORROZA' doit obligatoirement être complété lors d'un envoi complémentaire !";
                    AnomalieAddRow(res, "Champ obligatoire", tabPage9, this.ucPageNeuf1);
                }
            }

            // Rule codes are checked in the order they are listed here, and that order is the
            // order of their rows in the grid. Codes that share a case block, such as RG28 and
            // RG30, run that block once per code.
            string strrg = "RG7/RG8/RG9/RG10/RG11/RG12/RG13/RG15/RG16/RG17/RG18/RG19/RG20/RG21/RG27/RG28/RG37/RG37B/RG29/RG30/RG32/RG33/RG74/RG39/RG40/RG41/RG34/RG35/RG42/RG43/RG44/RG45/RG46/RG73/RG47/RG48/RG49/RG50/RG75/RG72/RG76/RG77/RG78/RG79/RG80/RG81/RG82/RG84/RG85/RG87/RG86";
            // Schema versions after 2015 add the e-mail check (RG88) and the office-address check
            // (RG89) at the end of the list.
            if (global.versionSchema > 2015)
            {
                strrg = strrg + "/RG88/RG89";
            }
            rg = strrg.Split('/');
            for (int ibouc = 0; ibouc < rg.GetLength(0); ibouc++)
            {
                // Each case reads its own values and builds its message from
                // global.RG_GetTxt(code), replacing ?0 to ?4 with the figures it compared. Amounts
                // are shown through FormatMontant.
                switch (rg[ibouc])
                {
                    // tag : RG68 - AVERTISSEMENT 
                    case "RG68":
                        if (dataCompta.GetFieldValueOnCodeChampXML("nosiretoffice").Length != 14)
                        {
                            res = global.RG_GetTxt(rg[ibouc]);
                            AnomalieAddRow(res, rg[ibouc], tabControl1.TabPages[0], null);
                        }
                        break;
                    // tag : RG7
                    case "RG7":
                        // Applies only to offices typed "office individuel", compared in lower
                        // case. A count above 1 is flagged at once. Example: nbre_notaires of 2
                        // gives a message with ?1 set to "2".
                        tmp2 = dataCompta.GetFieldValue("office_type").ToLower();
                        if (tmp2 == "office individuel")
                        {
                            nTemp = global.StringToLong(dataCompta.GetFieldValue("nbre_notaires"));
                            // 1 seul
                            if (nTemp > 1)
                            {
                                res = global.RG_GetTxt(rg[ibouc]).Replace("?1", nTemp.ToString());
                                AnomalieAddRow(res, rg[ibouc], tabControl1.TabPages[0], ucPageUn1.ucChamp23);
                            }
                            // A declared count of zero is also flagged when some D1 notary has a
                            // "notaire individuel" status whose end date equals the closing date,
                            // compared as text.
                            if (nTemp == 0)
                            {
                                b = false;
                                for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                                {
                                    // nStatut is the number of status entries for that notary.
                                    // They are read as statuts[1] to statuts[nStatut].
                                    iTemp = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].ucStatut1.nStatut;
                                    for (int ii = 0; ii < iTemp; ii++)
                                    {
                                        tmp1 = "d1[?1].statuts[?2].statut";
                                        tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                        tmp1 = tmp1.Replace("?2", (ii + 1).ToString());
                                        statutdap = dataCompta.GetFieldValue(tmp1).ToLower();
                                        if (statutdap == "notaire individuel")
                                        {
                                            tmp1 = "d1[?1].statuts[?2].datefin";
                                            tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                            tmp1 = tmp1.Replace("?2", (ii + 1).ToString());
                                            tmp3 = dataCompta.GetFieldValue(tmp1).ToLower();
                                            if (tmp3 == dateCloture) b = true;
                                        }
                                    }
                                    // The first notary that matches raises a single RG7 anomaly.
                                    // Setting i to D1Count then ends the outer loop, so there is
                                    // never more than one such row.
                                    if (b && nTemp == 0)
                                    {
                                        res = global.RG_GetTxt(rg[ibouc]).Replace("?1", nTemp.ToString());
                                        AnomalieAdd(res, rg[ibouc]);
                                        i = ucPageDeux1.ucPageDeuxItemsContainer1.D1Count;
                                    }
                                }
                            }
                        }
                        break;
                    // tag : RG8
                    case "RG8":
                        // The count of partners in industry only must not be greater than
                        // horsnotairessalaries. Example: 3 against 2 is flagged, 2 against 2
                        // passes.
                        nTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("dontnotairesassociesenindustrieseulement"));
                        notairesneufau131900 = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("horsnotairessalaries"));
                        if (nTemp > notairesneufau131900)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", nTemp.ToString()).Replace("?2", notairesneufau131900.ToString());
                            AnomalieAddRow(res, rg[ibouc], tabControl1.TabPages[0], ucPageUn1.ucChamp24);
                        }
                        break;
                    // tag : RG9
                    case "RG9":
                        // Adds the full-time and part-time counts of six staff categories, twelve
                        // fields in all. The total must equal effectif exactly. Example: 3 plus 2
                        // plus 1 across three fields, with the others at zero, needs effectif 6.
                        nTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("notsalariestpsplein"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("notsalariestpspartiel"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("notassistanttpsplein"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("notassistanttpspartiel"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("notstagiairestpsplein"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("notstagiairestpspartiel"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("autrescadrestpsplein"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("autrescadrestpspartiel"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("autrestechnicienstpsplein"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("autrestechnicienstpspartiel"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("employestpsplein"));
                        nTemp += global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("employestpspartiel"));

                        iTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("effectif"));
                        if (nTemp != iTemp)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", nTemp.ToString()).Replace("?2", iTemp.ToString());
                            AnomalieAddRow(res, rg[ibouc], tabControl1.TabPages[0], ucPageUn1.ucChamp26);
                        }
                        break;
                    // tag : RG10
                    case "RG10":
                        // The number of fixed-term staff (enCDD) may not exceed effectif. Example:
                        // 4 against 3 is flagged.
                        nTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("enCDD"));
                        iTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("effectif"));
                        if (nTemp > iTemp)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", nTemp.ToString()).Replace("?2", iTemp.ToString());
                            AnomalieAddRow(res, rg[ibouc], tabControl1.TabPages[0], ucPageUn1.ucChamp27);
                        }
                        break;
                    // tag : RG11
                    case "RG11":
                        // The declared number of salaried non-partner notaries must equal the
                        // full-time plus part-time salaried notary counts. Example: 3 against 2
                        // plus 1 passes, 3 against 2 plus 0 is flagged.
                        nTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("nombrenotairessalariesnonassocies"));
                        iTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("notsalariestpsplein"));
                        notairesneufau131900 = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("notsalariestpspartiel"));
                        if (nTemp != (iTemp + notairesneufau131900))
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", nTemp.ToString()).Replace("?2", iTemp.ToString()).Replace("?3", notairesneufau131900.ToString());
                            AnomalieAddRow(res, rg[ibouc], tabControl1.TabPages[0], ucPageUn1.ucChamp25);
                        }
                        break;
                    // tag : RG12
                    case "RG12":
                        // Sums the six full-time counts as decimals, because the full-time
                        // equivalent can be fractional.
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("notsalariestpsplein"));
                        dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("notassistanttpsplein"));
                        dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("notstagiairestpsplein"));
                        dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("autrescadrestpsplein"));
                        dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("autrestechnicienstpsplein"));
                        dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("employestpsplein"));

                        dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("equivalenttempspleinenfindexercice"));
                        dTemp2 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("effectif"));
                        // Requires full-time count ≤ full-time equivalent ≤ effectif. Example: 4,
                        // 5.5 and 7 pass. With an equivalent of 3.5, the first inequality breaks
                        // and the row is raised.
                        if ((dTemp <= dTemp1 && dTemp1 <= dTemp2) == false)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", dTemp.ToString()).Replace("?2", dTemp1.ToString()).Replace("?3", dTemp2.ToString());
                            AnomalieAddRow(res, rg[ibouc], tabControl1.TabPages[0], ucPageUn1.ucChamp26);
                        }
                        break;
                    // tag : RG13
                    case "RG13":
                        // The raw strings are kept for the message, while their numeric sum is the
                        // minimum number of D1 entries. Example: 2 notaries plus 1 gives 3, so a
                        // D1 list of 2 is flagged.
                        tmp1 = dataCompta.GetFieldValue("nbre_notaires");
                        tmp2 = dataCompta.GetFieldValue("nbre_notaires_sna");
                        nTemp = global.StringToLong(tmp1) + global.StringToLong(tmp2);
                        if (ucPageDeux1.ucPageDeuxItemsContainer1.D1Count < nTemp)
                        {
                            res = global.RG_GetTxt(rg[ibouc]);
                            res = global.StringReplace(res, "?1", ucPageDeux1.ucPageDeuxItemsContainer1.D1Count.ToString());
                            res = global.StringReplace(res, "?2", tmp1);
                            res = global.StringReplace(res, "?3", tmp2);
                            res = global.StringReplace(res, "?4", (global.StringToLong(tmp1) + global.StringToLong(tmp2)).ToString());
                            AnomalieAddRow(res, rg[ibouc], tabControl1.TabPages[1], ucPageDeux1);
                        }
                        break;
                    // tag : RG15
                    case "RG15":
                        // Counts notaries whose status at index nStatut, the last entry, is
                        // exactly "notaire salarié non associé". Fewer than nbre_notaires_sna is
                        // flagged.
                        nTemp = 0;
                        notairesneufau131900 = global.StringToLong(dataCompta.GetFieldValue("nbre_notaires_sna"));
                        for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                        {
                            iTemp = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].ucStatut1.nStatut;
                            tmp1 = "d1[?1].statuts[?2].statut";
                            tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                            tmp1 = tmp1.Replace("?2", iTemp.ToString());
                            statutdap = dataCompta.GetFieldValue(tmp1).ToLower();
                            if (statutdap == "notaire salarié non associé") nTemp++;
                        }
                        if (nTemp < notairesneufau131900)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", nTemp.ToString()).Replace("?2", notairesneufau131900.ToString());
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG16
                    case "RG16":
                        // The minimum is nbre_notaires. Only the last status of each D1 notary is
                        // read, and it is matched by substring rather than exact text.
                        notairesneufapres200920 = global.StringToLong(dataCompta.GetFieldValue("nbre_notaires"));
                        tmp3 = dataCompta.GetFieldValue("office_type").ToLower();
                        // For an individual office only statuses containing "notaire individuel"
                        // count, and ?0 in the message becomes "notaires individuels".
                        if (tmp3 == "office individuel")
                        {
                            nTemp = 0;
                            for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                            {
                                iTemp = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].ucStatut1.nStatut;
                                tmp1 = "d1[?1].statuts[?2].statut";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                tmp1 = tmp1.Replace("?2", iTemp.ToString());
                                statutdap = dataCompta.GetFieldValue(tmp1).ToLower();
                                if (statutdap.Contains("notaire individuel")) nTemp++;
                            }
                            if (nTemp < notairesneufapres200920)
                            {
                                res = global.RG_GetTxt(rg[ibouc]);
                                res = global.StringReplace(res, "?0", "notaires individuels");
                                res = global.StringReplace(res, "?1", nTemp.ToString());
                                res = global.StringReplace(res, "?2", notairesneufapres200920.ToString());
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        else
                        {
                            // For other offices, statuses containing "notaire associé", the
                            // lower-cased "PDG, DG ou Gérant de SEL", or "notaire individuel" all
                            // count toward the minimum.
                            nTemp = 0;
                            for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                            {
                                iTemp = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].ucStatut1.nStatut;
                                tmp1 = "d1[?1].statuts[?2].statut";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                tmp1 = tmp1.Replace("?2", iTemp.ToString());
                                statutdap = dataCompta.GetFieldValue(tmp1).ToLower();
                                if (statutdap.Contains("notaire associé") || statutdap.Contains("PDG, DG ou Gérant de SEL".ToLower()) || statutdap.Contains("notaire individuel")) nTemp++;
                            }
                            if (nTemp < notairesneufapres200920)
                            {
                                res = global.RG_GetTxt(rg[ibouc]);
                                res = global.StringReplace(res, "?0", "notaires associés");
                                res = global.StringReplace(res, "?1", nTemp.ToString());
                                res = global.StringReplace(res, "?2", notairesneufapres200920.ToString());
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        break;
                    // tag : RG17
                    // un D1 notaire associé doit avoir au moins une part capital ou part industrie
                    case "RG17":
                        // Looks at each D1 notary's last status. Every status other than "notaire
                        // individuel" and "notaire salarié non associé" is treated as a partner
                        // status here.
                        for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                        {
                            iTemp = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].ucStatut1.nStatut;
                            tmp1 = "d1[?1].statuts[?2].statut";
                            tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                            tmp1 = tmp1.Replace("?2", iTemp.ToString());
                            statutdap = dataCompta.GetFieldValue(tmp1).ToLower();
                            // si statut = "notaire associé" alors
                            if (statutdap != "notaire individuel" && statutdap != "notaire salarié non associé")
                            {
                                tmp1 = "d1[?1].nbcapital";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                notairesneufau131900 = global.StringToLong(dataCompta.GetFieldValue(tmp1));
                                tmp1 = "d1[?1].nbindustrie";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                iTemp = global.StringToLong(dataCompta.GetFieldValue(tmp1));
                                bool dateFinPresente = false;
                                // The share check is skipped when the last status's sDateFin
                                // differs from dateclotureperiode. Only partners whose last status
                                // ends exactly at closing are required to hold parts.
                                if (ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].ucStatut1.lastStatus.sDateFin != dataCompta.GetFieldValueOnCodeChampXML("dateclotureperiode"))
                                {
                                    dateFinPresente = true;
                                }
                                // Capital plus industry parts equal to zero is flagged. The
                                // message names the notary through its d1[n].references field.
                                if ((notairesneufau131900 + iTemp) == 0 && dateFinPresente == false)
                                {
                                    res = global.RG_GetTxt(rg[ibouc]);
                                    tmp1 = "d1[?1].references";
                                    tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                    tmp3 = dataCompta.GetFieldValue(tmp1);
                                    res = global.StringReplace(res, "?1", tmp3);
                                    AnomalieAdd(res, rg[ibouc]);
                                }
                            }
                        }
                        break;
                    // tag : RG18
                    case "RG18":
                        // The total number of parts or shares at closing must be positive, except
                        // for an office typed "office individuel". Zero or a negative total is
                        // flagged on the D1-plus-D2 control.
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totalnombrepartsoudactionsclotureexercice"));
                        tmp2 = dataCompta.GetFieldValue("office_type").ToLower();
                        if (dTemp <= 0 && tmp2 != "office individuel")
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp.ToString()));
                            AnomalieAddRow(res, rg[ibouc], tabControl1.TabPages[1], ucPageDeux1.ucPageDeuxItemsContainer1.ucD1PlusD2);
                        }
                        break;
                    // tag : RG19
                    case "RG19":
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totaldescotisationssocialesdesnotaires"));
                        dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("cotisationssocialesdesnotaires"));
                        // Both amounts are passed through FormatMontant and parsed back. The
                        // comparison therefore uses the amounts as they are displayed rather than
                        // the raw decimals. The same step precedes most amount comparisons below.
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        if (dTemp != dTemp1)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp.ToString())).Replace("?2", global.FormatMontant(dTemp1.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG20
                    case "RG20":
                        // Checked only on a DEFINITIVE declaration under regime IR. There, the
                        // distributable profit and both result fields must all be equal, compared
                        // raw without the formatting round-trip.
                        if (statutDeclaration == "DEFINITIVE")
                        {
                            tmp3 = dataCompta.GetFieldValueOnCodeChampXML("regimefiscal");
                            if (tmp3 == "IR")
                            {
                                dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totalbeneficedistribuableouperte"));
                                dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("resultatdelexercice"));
                                dTemp2 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("resultatlexercice"));
                                if (dTemp != dTemp1 || dTemp1 != dTemp2)
                                {
                                    res = global.RG_GetTxt(rg[ibouc]);
                                    res = global.StringReplace(res, "?1", global.FormatMontant(dTemp.ToString()));
                                    res = global.StringReplace(res, "?2", global.FormatMontant(dTemp1.ToString()));
                                    res = global.StringReplace(res, "?3", global.FormatMontant(dTemp2.ToString()));
                                    AnomalieAdd(res, rg[ibouc]);
                                }
                            }
                        }
                        break;
                    // tag : RG21
                    case "RG21":
                        // The total of SEL partner pay must match the pay figure after both are
                        // passed through FormatMontant.
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairesassociesensel"));
                        dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("remunerationdesnotairesassociesensel"));
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        if (dTemp != dTemp1)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp.ToString())).Replace("?2", global.FormatMontant(dTemp1.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG27
                    case "RG27":
                        // A non-zero effectif with zero pay (staff pay plus salaried notary pay)
                        // is flagged. Zero staff with pay is not checked here.
                        nTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("effectif"));
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("remunerationpersonnel"));
                        dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("remunerationdesnotairessalaries"));
                        if (nTemp != 0 && dTemp == 0)
                        {
                            res = global.RG_GetTxt(rg[ibouc]);
                            res = global.StringReplace(res, "?1", nTemp.ToString());
                            res = global.StringReplace(res, "?2", global.FormatMontant(dTemp.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG28 RG30
                    case "RG28":
                    case "RG30":
                        // Counts every status of every D1 notary containing "salarié non associé",
                        // not only the last one. A notary with two such statuses therefore counts
                        // twice.
                        nTemp = 0;
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("remunerationdesnotairessalaries"));
                        // on recherche les notaires salariés
                        for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                        {
                            iTemp = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].ucStatut1.nStatut;
                            for (int ii = 0; ii < iTemp; ii++)
                            {
                                tmp1 = "d1[?1].statuts[?2].statut";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                tmp1 = tmp1.Replace("?2", (ii + 1).ToString());
                                statutdap = dataCompta.GetFieldValue(tmp1).ToLower();
                                if (statutdap.Contains("salarié non associé")) nTemp++;
                            }
                        }
                        if (rg[ibouc] == "RG28")
                        {
                            // RG28 requires salaried notaries and their pay to be both zero or
                            // both non-zero. Example: 0 notaries with 5000 of pay, or 2 notaries
                            // with 0 pay, are both flagged.
                            if (nTemp == 0 && dTemp != 0 || nTemp != 0 && dTemp == 0)
                            {
                                res = global.RG_GetTxt(rg[ibouc]);
                                res = global.StringReplace(res, "?1", nTemp.ToString());
                                res = global.StringReplace(res, "?2", global.FormatMontant(dTemp.ToString()));
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        if (rg[ibouc] == "RG30")
                        {
                            // RG30 flags pay without any salaried notary. A case of pay with zero
                            // notaries therefore yields both an RG28 row and an RG30 row.
                            if (dTemp != 0 && nTemp <= 0)
                            {
                                res = global.RG_GetTxt(rg[ibouc]);
                                res = global.StringReplace(res, "?1", nTemp.ToString());
                                res = global.StringReplace(res, "?2", global.FormatMontant(dTemp.ToString()));
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        break;
                    // tag : RG29
                    case "RG29":
                        // The total of salaried notary pay must match
                        // remunerationdesnotairessalaries after both pass through FormatMontant.
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairessalaries"));
                        dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("remunerationdesnotairessalaries"));
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        if (dTemp != dTemp1)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp.ToString())).Replace("?2", global.FormatMontant(dTemp1.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG32
                    case "RG32":
                        // The cadre H total is used alone. Under schema 2017 only, the negotiation
                        // total and the transaction fees are added to it before it is compared
                        // with honoraires.
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("cadreh.total"));
                        if (global.versionSchema == 2017)
                        {
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totalhonorairesdenegociation"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("honorairesdetransaction"));
                        }
                        dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("honoraires"));
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));

                        if (dTemp != dTemp1)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp.ToString())).Replace("?2", global.FormatMontant(dTemp1.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG33
                    case "RG33":
                        // Three ways to build the left side. Schema 2016 adds negotiation and
                        // transaction amounts to the capping total. Other versions after 2015 use
                        // the capping total alone. Versions up to 2015 start from cadref.total
                        // instead.
                        if (global.versionSchema == 2016)
                        {
                            dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("cadref.totalnetdesecretements"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totalemolumentsnegociation"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("emolumentstransaction"));
                        }
                        else if (global.versionSchema > 2015)
                        {
                            dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("cadref.totalnetdesecretements"));
                        }
                        else
                        {
                            dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("cadref.total"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totalemolumentsnegociation"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("emolumentstransaction"));
                        }
                        // After 2015 the proportional-fee key switches to the longer field name,
                        // and the two capping amounts are added before comparing.
                        tmp1 = "emolumentsproportionnels";
                        if (global.versionSchema > 2015) tmp1 = "emolumentsproportionnelssauf7062019et7062089";
                        dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(tmp1));
                        if (global.versionSchema > 2015)
                        {
                            dTemp1 += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("ecretementsuremolumentsproportionnels"));
                            dTemp1 += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("ecretementsuremolumentsproportionnelsdivers"));
                        }
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        if (dTemp != dTemp1)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp.ToString())).Replace("?2", global.FormatMontant(dTemp1.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG34 RG39 RG40 RG41
                    case "RG34":
                    case "RG39":
                    case "RG40":
                    case "RG41":
                        // RG34 uses a longer asset list than RG39 to RG41. Each list ends with
                        // "/", so the last array element is empty and is skipped by the test
                        // below.
                        if (rg[ibouc] == "RG34")
                        {
                            actifs = "capital souscrit non-appele/immobilisations incorporelles/terrains/constructions/installations, agencements, amenagements/materiel transport/materiel bureau et materiel informatique/mobilier bureau/immobilisations corporelles encours/immobilisation financieres/actif immobilise total/stocksetencours/avancesetacomptesversessurcommandes/creancesclientetcomptesrattaches/creancesnotairesenconcoursetenparticipation/autrescreances/capitalsouscritappelenonverse/valeursmobilieresplacement/etablissementsdepositairesautorises/fondsdetenuspourcomptetiers/chargesconstateesdavance/".Split('/');
                        }
                        else
                        {
                            actifs = "capital souscrit non-appele/immobilisations incorporelles/terrains/constructions/installations, agencements, amenagements/materiel transport/materiel bureau et materiel informatique/mobilier bureau/immobilisations corporelles encours/immobilisation financieres/actif immobilise total/".Split('/');
                        }
                        dTemp = 0;
                        for (int i = 0; i < actifs.GetLength(0); i++)
                        {
                            if (actifs[i] != "")
                            {
                                actif = actifs[i];
                                // Labels become field keys by turning " total" into ".total" and
                                // dropping spaces, hyphens and commas. For example, "actif
                                // immobilise total" becomes "actifimmobilise.total" and
                                // "installations, agencements, amenagements" becomes
                                // "installationsagencementsamenagements".
                                actif = actif.Replace(" total", ".total");
                                actif = actif.Replace(" ", "");
                                actif = actif.Replace("-", "");
                                actif = actif.Replace(",", "");
                                if (rg[ibouc] == "RG34")
                                {
                                    // RG34 raises one anomaly per item whose net value is
                                    // negative, named by its label from
                                    // GetFieldLibLORROZAOnCodeChampXML. It compares no totals.
                                    dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif + ".net"));
                                    if (dTemp < 0)
                                    {
                                        res = global.RG_GetTxt(rg[ibouc]).Replace("?1", dataCompta.GetFieldLibLORROZAOnCodeChampXML(actif + ".net"));
                                        AnomalieAdd(res, rg[ibouc]);
                                    }
                                }
                                else if (rg[ibouc] == "RG39")
                                {
                                    // For RG39, RG40 and RG41 the ".total" item supplies the
                                    // expected total in dTemp1, while every other item adds its
                                    // brut, ammortis or net value to dTemp.
                                    if (actif.Contains(".total")) dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif + ".brut"));
                                    else dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif + ".brut"));
                                }
                                else if (rg[ibouc] == "RG40")
                                {
                                    if (actif.Contains(".total")) dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif + ".ammortis"));
                                    else dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif + ".ammortis"));
                                }
                                else if (rg[ibouc] == "RG41")
                                {
                                    if (actif.Contains(".total")) dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif + ".net"));
                                    else dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif + ".net"));
                                }
                            }
                        }
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        // RG39 and RG40 compare the sum of the detail items with the stated total.
                        // Example: brut values of 100, 50 and 25 need a total of 175.
                        if (rg[ibouc] == "RG39" || rg[ibouc] == "RG40")
                        {
                            if (dTemp != dTemp1)
                            {
                                res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp1.ToString())).Replace("?2", global.FormatMontant(dTemp.ToString()));
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        if (rg[ibouc] == "RG41")
                        {
                            // RG41 also requires the net sum to equal the total brut minus the
                            // total amortisation. Example: a brut total of 175 with 40 amortised
                            // needs a net of 135, both in the net sum and in the net total.
                            dTemp2 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("actifimmobilise.total.brut")) - global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("actifimmobilise.total.ammortis"));
                            dTemp2 = global.StringToDecimal(global.FormatMontant(dTemp2.ToString()));
                            if (dTemp != dTemp1 || dTemp != dTemp2)
                            {
                                res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp1.ToString())).Replace("?2", global.FormatMontant(dTemp.ToString())).Replace("?3", global.FormatMontant(dTemp2.ToString()));
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        break;
                    case "RG42":
                    case "RG43":
                    case "RG44":
                        // The suffix read for every current-asset item depends on the code: brut
                        // for RG42, ammortis for RG43 and net for RG44.
                        tmp1 = "";
                        if (rg[ibouc] == "RG42") tmp1 = "brut";
                        if (rg[ibouc] == "RG43") tmp1 = "ammortis";
                        if (rg[ibouc] == "RG44") tmp1 = "net";
                        actifs = "stocks et encours/avances et acomptes verses sur commandes/creances client et comptes rattaches/creances notaires en concours et en participation/autres creances/capital souscrit appele non verse/valeurs mobilieres placement/etablissements depositaires autorises/fonds detenus pour compte tiers/autres disponibilites/charges constatees d avance/actif circulant et comptes regularisation.total/".Split('/');
                        dTemp = 0;
                        for (int i = 0; i < actifs.GetLength(0); i++)
                        {
                            if (actifs[i] != "")
                            {
                                actif = actifs[i];
                                actif = actif.Replace(" total", ".total");
                                actif = actif.Replace(" ", "");
                                actif = actif.Replace("-", "");
                                actif = actif.Replace(",", "");

                                dTemp2 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif + "." + tmp1));
                                // Funds held for third parties are negated before being added, so
                                // they reduce the sum. Example: stocks of 100 and funds of 30,
                                // with nothing else, give an expected total of 70.
                                if (actif == "fondsdetenuspourcomptetiers") dTemp2 = -dTemp2;

                                if (actif.Contains(".total")) dTemp1 = dTemp2;
                                else dTemp += dTemp2;
                            }
                        }
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        // RG44 additionally requires the net sum to equal the brut total minus the
                        // amortisation total. That difference is compared after the formatting
                        // round-trip.
                        if (rg[ibouc] == "RG44")
                        {
                            dTemp2 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.brut")) - global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.ammortis"));
                            dTemp2 = global.StringToDecimal(global.FormatMontant(dTemp2.ToString()));
                            if (dTemp != dTemp1 || dTemp != dTemp2)
                            {
                                res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp1.ToString())).Replace("?2", global.FormatMontant(dTemp.ToString())).Replace("?3", global.FormatMontant(dTemp2.ToString()));
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        else
                        {
                            if (dTemp != dTemp1)
                            {
                                res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp1.ToString())).Replace("?2", global.FormatMontant(dTemp.ToString()));
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        break;
                    // tag : RG35
                    case "RG35":
                        // The net asset grand total must equal the liabilities grand total after
                        // both are passed through FormatMontant.
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("actif.totalgeneral.net"));
                        dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("passif.totalgeneral"));
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        if (dTemp != dTemp1)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp.ToString())).Replace("?2", global.FormatMontant(dTemp1.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG37
                    case "RG37":
                        // An individual office may declare at most two salaried non-partner
                        // notaries; three or more are flagged.
                        nTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("nombrenotairessalariesnonassocies"));
                        tmp2 = dataCompta.GetFieldValue("office_type").ToLower();
                        if (tmp2 == "office individuel" && nTemp > 2)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(nTemp.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG37B
                    case "RG37B":
                        // Only for schemas after 2015 and offices other than "office individuel".
                        // The salaried count must not exceed omp (4) times horsnotairessalaries.
                        // Example: 2 gives a limit of 8, so 9 is flagged; with 0, any salaried
                        // notary is flagged.
                        if (global.versionSchema > 2015)
                        {
                            omp = 4;
                            nTemp = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("nombrenotairessalariesnonassocies"));
                            notairesneufau131900 = global.StringToLong(dataCompta.GetFieldValueOnCodeChampXML("horsnotairessalaries"));
                            tmp2 = dataCompta.GetFieldValue("office_type").ToLower();
                            if (tmp2 != "office individuel" && nTemp > omp * notairesneufau131900)
                            {
                                res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(nTemp.ToString())).Replace("?2", global.FormatMontant(notairesneufau131900.ToString())).Replace("?3", omp.ToString());
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }

                        break;
                    // tag : RG45
                    case "RG45":
                        b = false;
                        tmp2 = dataCompta.GetFieldValue("office_type").ToLower();
                        // Two passes, both only for individual offices. The first flags any
                        // non-zero reserve among three fields, the second a non-zero
                        // carry-forward. Each pass that fails adds its own row, with ?0 naming the
                        // item.
                        for (int i = 1; i <= 2; i++)
                        {
                            if (i == 1)
                            {
                                strTemp = "'Réserves'";
                                dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("reserveslegales"));
                                dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("reservesstatutairesoucontractuelles"));
                                dTemp2 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("autresreserves"));
                                b = (tmp2 == "office individuel") && ((dTemp != 0 || dTemp1 != 0) || (dTemp2 != 0));
                            }
                            if (i == 2)
                            {
                                strTemp = "'Report à nouveau'";
                                dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("reportanouveau"));
                                b = (tmp2 == "office individuel") && dTemp != 0;
                            }
                            if (b)
                            {
                                res = global.RG_GetTxt(rg[ibouc]);
                                res = global.StringReplace(res, "?0", strTemp);
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        break;
                    // tag : RG46
                    case "RG46":
                        strTemp = "'Comptes du ou des notaires associés'";
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("comptesduoudesnotairesassocies"));
                        tmp3 = dataCompta.GetFieldValueOnCodeChampXML("regimefiscal");
                        tmp2 = dataCompta.GetFieldValue("office_type").ToUpper();
                        b = false;
                        // Partner current accounts are allowed only when the office type starts
                        // with SCP, SEL or OFFICE INDIVIDUEL and the regime is IR. The empty block
                        // leaves b false for that case, and any other combination with a non-zero
                        // amount is flagged.
                        if ((tmp2.StartsWith("SCP") || tmp2.StartsWith("SEL") || tmp2.StartsWith("OFFICE INDIVIDUEL")) && tmp3 == "IR") { }
                        else
                        {
                            b = (dTemp != 0);
                        }
                        if (b)
                        {
                            res = global.RG_GetTxt(rg[ibouc]);
                            res = global.StringReplace(res, "?0", strTemp);
                            res = global.StringReplace(res, "?1", global.FormatMontant(dTemp.ToString()));
                            res = global.StringReplace(res, "?2", tmp2.ToUpper());
                            res = global.StringReplace(res, "?3", tmp3);
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG47 RG48
                    case "RG47":
                    case "RG48":
                        // RG47 sums the equity items and RG48 the debt items, read under their
                        // keys with no suffix. In both lists the item whose label ends in " total"
                        // is the expected total.
                        if (rg[ibouc] == "RG47")
                        {
                            actifs = "capital/primes d emission, fusion, d apport/ecart reevaluation/reserves legales/reserves statutaires ou contractuelles/autres reserves/report a nouveau/resultat l exercice/comptes du ou des notaires associes/subvention d investissement/provisions reglementees/capitaux propres total".Split('/');
                        }
                        else
                        {
                            actifs = "emprunts et dettes aupres des etablissements credit/emprunts aupres des associes/emprunts et dettes financieres divers/dettes fournisseurs et comptes rattaches/dettes fiscales et sociales/dettes sur immobilisations et comptes rattaches/dettes notaires en concours et en participation/autres dettes/produits constates d avance/dettes et comptes de regularisation total/".Split('/');
                        }
                        dTemp = 0;
                        dTemp1 = 0;
                        for (int i = 0; i < actifs.GetLength(0); i++)
                        {
                            if (actifs[i] != "")
                            {
                                actif = actifs[i];
                                actif = actif.Replace(" total", ".total");
                                actif = actif.Replace(" ", "");
                                actif = actif.Replace("-", "");
                                actif = actif.Replace(",", "");
                                // Example: "capitaux propres total" maps to
                                // "capitauxpropres.total" and supplies dTemp1, while every other
                                // label adds its amount to dTemp. The two are compared after
                                // rounding.
                                if (actif.Contains(".total")) dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif));
                                else dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(actif));
                            }
                        }
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        if (dTemp != dTemp1)
                        {
                            res = global.RG_GetTxt(rg[ibouc]);
                            res = global.StringReplace(res, "?1", global.FormatMontant(dTemp1.ToString()));
                            res = global.StringReplace(res, "?2", global.FormatMontant(dTemp.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG49 RG50
                    case "RG49":
                    case "RG50":
                        if (rg[ibouc] == "RG49")
                        {
                            // RG49 compares the sum that CalculeFormule returns for the formula
                            // string with produitexploitation.total.
                            dTemp = (decimal)dataCompta.CalculeFormule("X=NUM70+NUM71+NUM74+NUM75+NUM781+NUM791");
                            dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("produitexploitation.total"));
                        }

                        if (rg[ibouc] == "RG50")
                        {
                            // RG50 negates each of the three formula results and adds them. The
                            // sum is compared with chargesdexploitation.total after both pass
                            // through FormatMontant.
                            dTemp = (decimal)dataCompta.CalculeFormule("X=-(NUM60+NUM61+NUM62)");
                            dTemp += (decimal)dataCompta.CalculeFormule("X=-(NUM63)");
                            dTemp += (decimal)dataCompta.CalculeFormule("X=-(NUM64+NUM65+NUM681)");
                            dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("chargesdexploitation.total"));
                        }
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        if (dTemp != dTemp1)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp1.ToString())).Replace("?2", global.FormatMontant(dTemp.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }

                        break;
                    // tag : RG72
                    case "RG72":
                        dTemp = (decimal)dataCompta.CalculeFormule("X=NUM67");
                        dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                        dTemp1 = (decimal)dataCompta.CalculeFormule("X=NUM77");
                        dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        dTemp2 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("plusvalueoumoinsvaluesurcessiondoffice"));
                        // A zero value in plusvalueoumoinsvaluesurcessiondoffice is never flagged.
                        // Otherwise a negative value must not exceed, in absolute size, the NUM77
                        // formula result, and a positive value must not exceed the NUM67 result.
                        // When both results are zero, any non-zero value is flagged. Example: −500
                        // against a NUM77 result of 300 is flagged.
                        if (dTemp2 != 0)
                        {
                            if ((dTemp2 < 0 && Math.Abs(dTemp2) > Math.Abs(dTemp1)) || (dTemp2 > 0 && Math.Abs(dTemp2) > Math.Abs(dTemp)) || ((Math.Abs(dTemp) + Math.Abs(dTemp1) == 0 && dTemp2 != 0)))
                            {
                                res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(Math.Abs(dTemp).ToString())).Replace("?2", global.FormatMontant(Math.Abs(dTemp1).ToString())).Replace("?3", global.FormatMontant(dTemp2.ToString()));
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        break;
                    // tag : RG73
                    case "RG73":
                        dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("reserveslegales"));
                        tmp3 = dataCompta.GetFieldValueOnCodeChampXML("regimefiscal");
                        tmp2 = dataCompta.GetFieldValue("office_type").ToUpper();

                        // Non-zero legal reserves are accepted only under regime IS; any other
                        // regime value raises RG73.
                        if (dTemp != 0)
                        {
                            b = (tmp3 == "IS");
                            if (b == false)
                            {
                                res = global.RG_GetTxt(rg[ibouc]);
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        break;
                    // tag : RG74
                    case "RG74":
                        // Under schema 2017 the four fee detail fields must add up to
                        // totalhonorairesdenegociation. Other schemas add the three emolument
                        // detail fields and compare them with totalemolumentsnegociation.
                        if (global.versionSchema == 2017)
                        {
                            dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("honorairesnegociationdimmeubles"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerce"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("honorairesnegociationbauxdhabitation"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("autreshonorairesnégociation"));
                            dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totalhonorairesdenegociation"));
                            dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                            dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        }
                        else
                        {
                            dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("emolumentsnegociationdimmeubles"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("emolumentsnegociationbaux"));
                            dTemp += global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("autresémolumentsnégociation"));
                            dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totalemolumentsnegociation"));
                            dTemp = global.StringToDecimal(global.FormatMontant(dTemp.ToString()));
                            dTemp1 = global.StringToDecimal(global.FormatMontant(dTemp1.ToString()));
                        }
                        if (dTemp != dTemp1)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp.ToString())).Replace("?2", global.FormatMontant(dTemp1.ToString()));
                            AnomalieAdd(res, rg[ibouc]);
                        }

                        break;
                    // tag : RG75
                    case "RG75":
                        // The two part counts are compared as decimals, so "10" and "10.0" would
                        // match if StringToDecimal parses both. The message shows the raw strings.
                        tmp1 = dataCompta.GetFieldValue("nbre_parts");
                        tmp2 = dataCompta.GetFieldValue("totalparts");
                        if (global.StringToDecimal(tmp1) != global.StringToDecimal(tmp2))
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", tmp1).Replace("?2", tmp2);
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG76
                    case "RG76":
                        // The extraction date may not be earlier than the closing date; equal
                        // dates pass.
                        if (global.stringToDateYYYYMMDD(dateExtraction).CompareTo(global.stringToDateYYYYMMDD(dateCloture)) < 0)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", dateDebut).Replace("?2", dateCloture).Replace("?3", dateExtraction);
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG77
                    case "RG77":
                        // The closing date must come strictly after the start date; equal dates
                        // are flagged.
                        if (global.stringToDateYYYYMMDD(dateCloture).CompareTo(global.stringToDateYYYYMMDD(dateDebut)) <= 0)
                        {
                            res = global.RG_GetTxt(rg[ibouc]).Replace("?1", dateDebut).Replace("?2", dateCloture);
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG78
                    case "RG78":
                        // Start and closing must fall in the same year, compared through
                        // stringToDateYYYY.
                        if (global.stringToDateYYYY(dateCloture) != global.stringToDateYYYY(dateDebut))
                        {
                            res = global.RG_GetTxt(rg[ibouc]);
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG80
                    case "RG80":
                        // When isRG80Suspended returns true, the check is skipped entirely.
                        // Otherwise, under regime IS the two result fields and the profit
                        // distributable to partners must all be equal.
                        if (!isRG80Suspended())
                        {
                            dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("resultatlexercice"));
                            dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("resultatdelexercice"));
                            dTemp2 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML("totalbeneficedistribuableauxassocies"));
                            tmp3 = dataCompta.GetFieldValueOnCodeChampXML("regimefiscal");
                            if (tmp3 == "IS")
                            {
                                if (dTemp != dTemp1 || dTemp2 != dTemp)
                                {
                                    res = global.RG_GetTxt(rg[ibouc]).Replace("?1", global.FormatMontant(dTemp2.ToString())).Replace("?2", global.FormatMontant(dTemp1.ToString())).Replace("?3", global.FormatMontant(dTemp.ToString()));
                                    AnomalieAdd(res, rg[ibouc]);
                                }
                            }
                        }
                        break;
                    // tag : RG81
                    // tag : RG82
                    case "RG81":
                    case "RG82":
                        tmp2 = "";
                        tmp3 = "";
                        // RG81 pairs regime IR with each notary's quotepartbeneficeouperte, and
                        // RG82 pairs IS with beneficedistribuablealassocie. When the declared
                        // regime is not the paired one, each D1 notary with a non-zero value gets
                        // its own row, numbered from 1.
                        if (rg[ibouc] == "RG81") { tmp2 = "IR"; tmp3 = "quotepartbeneficeouperte"; }
                        else { tmp2 = "IS"; tmp3 = "beneficedistribuablealassocie"; }
                        tmp3r = dataCompta.GetFieldValueOnCodeChampXML("regimefiscal");
                        if (tmp3r != tmp2)
                        {
                            for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                            {
                                tmp1 = "d1[?1]." + tmp3;
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(tmp1));
                                if (dTemp != 0)
                                {
                                    res = global.RG_GetTxt(rg[ibouc]);
                                    res = global.StringReplace(res, "?1", (i + 1).ToString());
                                    AnomalieAdd(res, rg[ibouc]);
                                }
                            }
                        }
                        break;
                    // tag : RG84
                    case "RG84":
                        // Runs only for a PROVISOIRE declaration where isSTON() or isINDIV()
                        // holds.
                        if ((isSTON() || isINDIV()) && statutDeclaration == "PROVISOIRE")
                        {
                            // lstTemp gathers D1 indices holding non-zero capital or industry
                            // shares, each index added once. D2 entries with non-zero shares are
                            // then appended. A count of exactly one raises RG84, while zero or two
                            // or more entries pass.
                            lstTemp = new List<int>();
                            for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                            {
                                tmp1 = "d1[?1].nbpartsoudactionsclotureexercicecomptablecapital";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(tmp1));
                                if (dTemp != 0)
                                {
                                    if (lstTemp.Contains(i) == false)
                                    {
                                        lstTemp.Add(i);
                                    }
                                }
                                tmp1 = "d1[?1].nbpartsoudactionsclotureexercicecomptableindustrie";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                dTemp1 = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(tmp1));
                                if (dTemp1 != 0)
                                {
                                    if (lstTemp.Contains(i) == false)
                                    {
                                        lstTemp.Add(i);
                                    }
                                }
                            }
                            for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D2Count; i++)
                            {
                                tmp1 = "d2[?1].nombrepartsoudactionsclotureexercice";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(tmp1));
                                if (dTemp != 0)
                                {
                                    lstTemp.Add(i);
                                }
                            }
                            // si lstTemp.Count a 1
                            if (lstTemp.Count == 1)
                            {
                                res = global.RG_GetTxt(rg[ibouc]);
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        break;
                    // tag : RG85 / RG87 
                    case "RG85":
                    case "RG87":
                        b = false;
                        // RG85 applies when isINDIV() holds and RG87 when isAlsaceMoselle() does.
                        // Either one then flags each D1 notary with non-zero professional loan
                        // interest, one row per notary.
                        if (rg[ibouc] == "RG85") b = isINDIV();
                        if (rg[ibouc] == "RG87") b = isAlsaceMoselle();
                        if (b)
                        {
                            for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                            {
                                tmp1 = "d1[?1].interetsdesempruntsprofessionnelsassocie";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(tmp1));
                                if (dTemp != 0)
                                {
                                    res = global.RG_GetTxt(rg[ibouc]);
                                    res = global.StringReplace(res, "?1", (i + 1).ToString());
                                    AnomalieAdd(res, rg[ibouc]);
                                }
                            }
                        }
                        break;
                    // tag : RG86
                    case "RG86":
                        // For each D1 notary, a non-zero remunerationnotairesalarie requires at
                        // least one status exactly equal to "notaire salarié non associé" among
                        // all of its statuses. Otherwise a row names that notary's number.
                        for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
                        {
                            tmp1 = "d1[?1].remunerationnotairesalarie";
                            tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                            dTemp = global.StringToDecimal(dataCompta.GetFieldValueOnCodeChampXML(tmp1));

                            iTemp = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List[i].ucStatut1.nStatut;
                            b = false;
                            // on recherche les notaires salariés
                            for (int ii = 0; ii < iTemp; ii++)
                            {
                                tmp1 = "d1[?1].statuts[?2].statut";
                                tmp1 = tmp1.Replace("?1", (i + 1).ToString());
                                tmp1 = tmp1.Replace("?2", (ii + 1).ToString());
                                statutdap = dataCompta.GetFieldValue(tmp1).ToLower();
                                if (statutdap == "notaire salarié non associé") b = true;
                            }
                            if (b == false && dTemp != 0)
                            {
                                res = global.RG_GetTxt(rg[ibouc]);
                                res = global.StringReplace(res, "?1", (i + 1).ToString());
                                AnomalieAdd(res, rg[ibouc]);
                            }
                        }
                        break;
                    // tag : RG88
                    case "RG88":
                        tmp1 = dataCompta.GetFieldValueOnCodeChampXML("adressecourrielreferentdapoffice");
                        b = true;
                        // First rejects the address if it contains "..", a comma or a semicolon,
                        // or if it starts or ends with a dot.
                        b = (tmp1.Contains("..") == false && tmp1.Contains(",") == false && tmp1.Contains(";") == false && !tmp1.StartsWith(".") && !tmp1.EndsWith("."));
                        if (b)
                        {
                            nTemp = 0;
                            // Then exactly one "@" must occur. An empty value has none, so it
                            // always ends up flagged.
                            for (int i = 0; i < tmp1.Length; i++)
                            {
                                if (tmp1.Substring(i, 1) == "@") nTemp++;
                            }
                            b = (nTemp == 1);
                            if (b)
                            {
                                string[] ss = tmp1.Split('@');
                                if (ss.Length == 2 && ss[1] != null)
                                {
                                    // The part after "@" must split on dots into exactly two
                                    // pieces, the first at least 3 characters and the second at
                                    // least 2. Example: "abc.de" passes, while "ab.de" or
                                    // "abc.de.fg" fails.
                                    ss = ss[1].Split('.');
                                    b = (ss.Length == 2);
                                    if (b)
                                    {
                                        b = (ss[0].Length >= 3 && ss[1].Length >= 2);
                                    }
                                }
                            }
                        }
                        if (b == false)
                        {
                            res = global.RG_GetTxt(rg[ibouc]);
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    // tag : RG89
                    case "RG89":
                        // The office's head-office postcode must not be empty, and its locality
                        // must have at least three characters.
                        if (dataCompta.GetFieldValue("siege_cp") == "" || (dataCompta.GetFieldValue("siege_loc").Length < 3))
                        {
                            res = global.RG_GetTxt(rg[ibouc]);
                            AnomalieAdd(res, rg[ibouc]);
                        }
                        break;
                    default:
                        break;
                }
            }

            // validation xsd
            cDataLORROZA cdataCompta = new cDataLORROZA(dataCompta, global.versionSchema);
            string filename1 = Path.GetTempPath() + "testXSD-DAP.XML";

            cdataCompta.SaveToXML(filename1);
            // An empty result means the file matched the schema. A non-empty one triggers a second
            // validation with cdataCompta.version, whose text is split on newlines so that each
            // line becomes an "XSD" anomaly row.
            res = global.XmlValidateDoc(filename1, global.versionSchema);
            if (res != "")
            {
                string[] ss = global.XmlValidateDoc(filename1, cdataCompta.version).Split('\n');
                for (int i = 0; i < ss.GetLength(0); i++)
                {
                    AnomalieAdd(ss[i].Replace("\n", ""), "XSD");
                }
            }

            // Called after every row has been added, so MaintainPanelAnomalies sees the complete
            // list.
            MaintainPanelAnomalies();
            global.doProgress(null, null);
        }
    }
}
