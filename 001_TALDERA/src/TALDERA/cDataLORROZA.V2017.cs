/*
 * Fills the 2017 declaration held in _dap2017 from one cDataPMS record, in a single pass through
 * SetData_v2017. Most values are fetched by key with GetFieldValueOnCodeChampXML, converted with
 * stringToDapDate, stringToDapInt, strinToPhoneNumber or @global.StringToDecimal, and written into
 * nested PELRAZO2017 objects that are created just before their members are set. The repeating rows
 * for current and former notaries are counted through GetVarValue and read under one-based indexed
 * keys such as d1[1].nom. Totals are copied from stored values rather than summed here. Several
 * deductions change sign on the way in, and optional amounts are marked present only when they are
 * non-zero.
 */

namespace TALDERA
{
    //*****************************************************
    // DAP LORROZA
    //*****************************************************
    
    public partial class cDataLORROZA
    {
        
        #region

        /// <summary>
        /// Rebuilds every section of _dap2017 from data: each section object is replaced by a new
        /// instance before its members are set, so nothing from an earlier fill survives in the
        /// sections. The order of steps matters. A parent such as dap, volet1 or bilan has to exist
        /// before a child is reached through it, otherwise the assignment throws
        /// NullReferenceException. Any exception from a lookup, a conversion, a cast or Enum.Parse
        /// stops the method and leaves _dap2017 partly filled. The one exception is the status
        /// parse inside the d1 loop, which is guarded.
        /// </summary>
        private void SetData_v2017(cDataPMS data)
        {
            // Cadre A
            _dap2017.datedebutperiode = stringToDapDate(data.GetFieldValueOnCodeChampXML("datedebutperiode"));
            // The closing date is converted once and kept in a local, so the calendar year and the
            // stored closing date both come from the same converted string.
            var dateclotureperiode1 = stringToDapDate(data.GetFieldValueOnCodeChampXML("dateclotureperiode"));
            // The year is cut from characters 6 to 9 of the converted closing date, so that value
            // must be at least ten characters long or Substring throws
            // ArgumentOutOfRangeException. For a value shaped like 31/12/2017 the result is 2017.
            // The year follows the closing date, not the start date, so a period that runs across
            // two years is filed under the year in which it ends.
            _dap2017.anneecivile = dateclotureperiode1.Substring(6, 4);
            _dap2017.dateclotureperiode = dateclotureperiode1;
            // The extraction date goes through the same converter as the two period dates, so all
            // three dates reach the declaration in one format.
            _dap2017.dateextraction = stringToDapDate(data.GetFieldValueOnCodeChampXML("dateextraction"));
            // statutdapSpecified is raised unconditionally, so the status is always part of the
            // output. Under the XmlSerializer convention used by the generated PELRAZO2017 types, a
            // member paired with a true Specified flag is written.
            _dap2017.statutdapSpecified = true;
            // The comparison is exact and case-sensitive. PROVISOIRE gives P, while an empty
            // value, a lower-case provisoire or any other text falls through to D. This key is
            // read with GetFieldValue, not with the code-based lookup used for most fields.
            if (data.GetFieldValue("office_statutdap") == "PROVISOIRE")
                _dap2017.statutdap = PELRAZO2017.Statut_Dap_Type.P;
            else
                _dap2017.statutdap = PELRAZO2017.Statut_Dap_Type.D;

            // The identifier is a fixed string, the same for every office and every run.
            _dap2017.id = "DonneesOFFICE";
            // The dap container, then volet1, then cadrea must be created in this order, because
            // every later assignment in volet 1 reaches its target through this chain of objects.
            _dap2017.dap = new PELRAZO2017.dap();
            _dap2017.dap.volet1 = new PELRAZO2017.volet1();
            _dap2017.dap.volet1.cadrea = new PELRAZO2017.cadrea();
            // The LORROZA and CRPCEN codes and the holder's name are copied as text, with no trimming
            // or format check in this method.
            _dap2017.dap.volet1.cadrea.codecsn = data.GetFieldValueOnCodeChampXML("codecsn");
            _dap2017.dap.volet1.cadrea.codecrpcen = data.GetFieldValueOnCodeChampXML("codecrpcen");
            _dap2017.dap.volet1.cadrea.nomtitulaireoffice = data.GetFieldValueOnCodeChampXML("nomtitulaireoffice");
            // Both lines of the company name are carried over. The second line is read with
            // GetFieldValue under raisonSociale_ligne2 and is stored in
            // entreebatimentimmeubleresidencezi, not in a name member.
            string raisonsocialeoudenomination = data.GetFieldValueOnCodeChampXML("raisonsocialeoudenomination");
            string entreebatimentimmeubleresidencezi = data.GetFieldValue("raisonSociale_ligne2");
            _dap2017.dap.volet1.cadrea.raisonsocialeoudenomination = raisonsocialeoudenomination;
            _dap2017.dap.volet1.cadrea.entreebatimentimmeubleresidencezi = entreebatimentimmeubleresidencezi;

            _dap2017.dap.volet1.cadrea.numeroetlibellelavoie = (data.GetFieldValueOnCodeChampXML("numeroetlibellelavoie"));

            // The postal code and the locality from siege_loc are joined with one space, so 75008
            // and Paris give 75008 Paris. An empty locality leaves a trailing space, and an empty
            // code leaves a leading one.
            _dap2017.dap.volet1.cadrea.codepostalcadreA = data.GetFieldValueOnCodeChampXML("codepostalcadreA") + " " + data.GetFieldValue("siege_loc");

            // The SIRET is stored exactly as read, without reformatting, and is reused just below
            // to derive the SIREN.
            string nosiretoffice =
                data.GetFieldValueOnCodeChampXML("nosiretoffice");
            _dap2017.dap.volet1.cadrea.nosiretoffice = nosiretoffice;

            // The SIREN is the first nine characters of the SIRET, so 12345678900012 gives
            // 123456789. A value shorter than nine characters leaves nosirenoffice unassigned
            // instead of failing. A null value would throw NullReferenceException when Length is
            // read.
            if (nosiretoffice.Length >= 9)
                _dap2017.dap.volet1.cadrea.nosirenoffice = nosiretoffice.Substring(0, 9);

            // The phone and fax numbers both pass through strinToPhoneNumber, so the two numbers
            // share one layout in the declaration.
            _dap2017.dap.volet1.cadrea.notelephone = strinToPhoneNumber(data.GetFieldValueOnCodeChampXML("notelephone"));
            _dap2017.dap.volet1.cadrea.notelecopie = strinToPhoneNumber(data.GetFieldValueOnCodeChampXML("notelecopie"));
            
            // The referent's e-mail address is copied verbatim, with no format check here.
            _dap2017.dap.volet1.cadrea.adressecourrielreferentdapoffice = data.GetFieldValueOnCodeChampXML("adressecourrielreferentdapoffice");

            // Cadre B
            _dap2017.dap.volet1.cadreb = new PELRAZO2017.cadreb();
            // Counts are stored as decimal text. StringToDecimal reads the value, the int cast
            // truncates any fraction toward zero (152.9 becomes 152, -3.5 becomes -3), and
            // ToString renders the integer as text. A value beyond the int range makes the cast
            // throw OverflowException, because decimal conversions are always checked.
            _dap2017.dap.volet1.cadreb.nombredactesaurepertoire = ((int) @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredactesaurepertoire"))).ToString();
            _dap2017.dap.volet1.cadreb.nombredeclarationssuccession = ((int) @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredeclarationssuccession"))).ToString();
            // Spaces are removed before Enum.Parse, so a stored label written with spaces matches
            // the member name written without them. Any other difference, including letter case,
            // makes Enum.Parse throw ArgumentException and stops the whole fill.
            _dap2017.dap.volet1.cadreb.typedoffice =
                (PELRAZO2017.Type_Office_Type)
                    System.Enum.Parse(typeof (PELRAZO2017.Type_Office_Type), data.GetFieldValueOnCodeChampXML("typedoffice").Replace(" ", ""));
            // The office count is written only when it is positive. Zero, or a negative value,
            // leaves nombredofficeslasdn unassigned. The key is read and converted twice, once for
            // the test and once for the value, so both reads see the same stored text.
            if ((int) @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredofficeslasdn")) > 0)
                _dap2017.dap.volet1.cadreb.nombredofficeslasdn =
                    ((int) @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredofficeslasdn"))).ToString();
            // Unlike typedoffice, the stored fiscal regime is passed to Enum.Parse as it is, with
            // no spaces removed, so it must spell a regimefiscal member exactly, case included.
            _dap2017.dap.volet1.cadreb.regimefiscal =
                (PELRAZO2017.regimefiscal) System.Enum.Parse(typeof (PELRAZO2017.regimefiscal), data.GetFieldValueOnCodeChampXML("regimefiscal"));
            // The share count goes through a long rather than an int, so it accepts counts above
            // the int range. The fraction is still truncated, so 1000.6 becomes 1000.
            _dap2017.dap.volet1.cadreb.nbpartsactioncapitalsocialsociete =
                ((long) @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nbpartsactioncapitalsocialsociete"))).ToString();

            // Cadre C
            _dap2017.dap.volet1.cadrec = new PELRAZO2017.cadrec();
            // The two notary counts live in a nested object, which has to be created before either
            // of its members is set.
            _dap2017.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries = new PELRAZO2017.nombresnotaireshorsnotairessalaries();
            // All head counts in this section go through stringToDapInt, not through the decimal
            // truncation used for the counts in cadre B.
            _dap2017.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries.horsnotairessalaries = stringToDapInt(data.GetFieldValueOnCodeChampXML("horsnotairessalaries"));
            _dap2017.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries.dontnotairesassociesenindustrieseulement =
                stringToDapInt(data.GetFieldValueOnCodeChampXML("dontnotairesassociesenindustrieseulement"));
            _dap2017.dap.volet1.cadrec.nombrenotairessalariesnonassocies = stringToDapInt(data.GetFieldValueOnCodeChampXML("nombrenotairessalariesnonassocies"));
            // The staff count declared to CRPCEN at the end of the period is another nested object
            // with two counts, effectif and encdd, and it is created before they are set.
            _dap2017.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode = new PELRAZO2017.effectifdeclarecrpcenaladatefinperiode();
            _dap2017.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode.effectif = stringToDapInt(data.GetFieldValueOnCodeChampXML("effectif"));
            _dap2017.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode.encdd = stringToDapInt(data.GetFieldValueOnCodeChampXML("encdd"));
            // Each staff category is filed as two separate counts, one full time and one part
            // time, each read under its own key.
            _dap2017.dap.volet1.cadrec.notsalariestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notsalariestpsplein"));
            _dap2017.dap.volet1.cadrec.notsalariestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notsalariestpspartiel"));
            _dap2017.dap.volet1.cadrec.notassistanttpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notassistanttpsplein"));
            _dap2017.dap.volet1.cadrec.notassistanttpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notassistanttpspartiel"));
            _dap2017.dap.volet1.cadrec.notstagiairestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notstagiairestpsplein"));
            _dap2017.dap.volet1.cadrec.notstagiairestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notstagiairestpspartiel"));
            _dap2017.dap.volet1.cadrec.autrescadrestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrescadrestpsplein"));
            _dap2017.dap.volet1.cadrec.autrescadrestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrescadrestpspartiel"));
            _dap2017.dap.volet1.cadrec.autrestechnicienstpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrestechnicienstpsplein"));
            _dap2017.dap.volet1.cadrec.autrestechnicienstpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrestechnicienstpspartiel"));
            _dap2017.dap.volet1.cadrec.employestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("employestpsplein"));
            _dap2017.dap.volet1.cadrec.employestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("employestpspartiel"));
            // This count alone is looked up with GetFieldValue under autre_plein_partiel rather
            // than by its declaration code. It is a single figure, with no split between full time
            // and part time.
            _dap2017.dap.volet1.cadrec.autrespersonnesappointees = stringToDapInt(data.GetFieldValue("autre_plein_partiel"));
            // The full-time equivalent keeps its decimal part, so 3.5 stays 3.5, unlike the
            // whole-number head counts above.
            _dap2017.dap.volet1.cadrec.equivalenttempspleinenfindexercice = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("equivalenttempspleinenfindexercice"));
            // The accounting software name, version and receipt number are copied as text, without
            // conversion.
            _dap2017.dap.volet1.cadrec.nomlogiciel = data.GetFieldValueOnCodeChampXML("nomlogiciel");
            _dap2017.dap.volet1.cadrec.noversion = data.GetFieldValueOnCodeChampXML("noversion");
            _dap2017.dap.volet1.cadrec.norecepisselogicielcomptable = data.GetFieldValueOnCodeChampXML("norecepisselogicielcomptable");

            // Volet 2
            _dap2017.dap.volet2 = new PELRAZO2017.volet2();

            // Cadre 2.D.1
            int nMaxNotaireD1 = (int) @global.StringToLong(data.GetVarValue("nNotaireD1"));
            // The rows for current notaries are sized from the variable nNotaireD1, read through
            // GetVarValue rather than as a field. A count of zero gives an empty array, so the
            // loop body never runs. A negative count makes the array allocation throw
            // OverflowException.
            _dap2017.dap.volet2.cadred1 = new PELRAZO2017.notairesporteurspartsoudactionsclotureexercicecomptable[nMaxNotaireD1];
            for (int iLigneNotaireD1 = 0; iLigneNotaireD1 < nMaxNotaireD1; iLigneNotaireD1++)
            {
                // Field keys are one-based while the array is zero-based. The row at index 0 reads
                // keys with the prefix d1[1]., such as d1[1].nom, and the row at index 2 reads
                // keys with the prefix d1[3]..
                string strNotaireD1 = "d1[" + (iLigneNotaireD1 + 1) + "].";
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1] =
                    new PELRAZO2017.notairesporteurspartsoudactionsclotureexercicecomptable();
                // references is the one-based row number as text, so the first row is 1 and the
                // second is 2. It matches the number inside the key prefix of the same row.
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].references = (iLigneNotaireD1 + 1).ToString();
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].codenotaireinterneaucsnencoursexercice =
                    data.GetFieldValueOnCodeChampXML(strNotaireD1 + "codenotaireinterneaucsnencoursexercice");
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].nom = data.GetFieldValueOnCodeChampXML(strNotaireD1 + "nom");
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].prenom = data.GetFieldValueOnCodeChampXML(strNotaireD1 + "prenom");

                // Each notary has a separate number of status periods, read from the variable
                // nStatut[n] with the same one-based n as the row. The first notary uses
                // nStatut[1], and a count of zero gives an empty lesstatuts array.
                int nLigneStatut = (int) @global.StringToLong(data.GetVarValue("nStatut[" + (iLigneNotaireD1 + 1) + "]"));
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].lesstatuts = new PELRAZO2017.statut[nLigneStatut];
                for (int iLigneStatut = 0; iLigneStatut < nLigneStatut; iLigneStatut++)
                {
                    // Status keys nest under the row prefix. For example,
                    // d1[2].lesstatuts[1].datefin holds the end date of the first period of the
                    // second notary.
                    string strStatut = "lesstatuts[" + (iLigneStatut + 1) + "].";
                    _dap2017.dap.volet2.cadred1[iLigneNotaireD1].lesstatuts[iLigneStatut] = new PELRAZO2017.statut();
                    // Both period bounds go through stringToDapDate, the converter already used
                    // for the cadre A dates, so every date in the declaration has one format.
                    _dap2017.dap.volet2.cadred1[iLigneNotaireD1].lesstatuts[iLigneStatut].datedebutperiode =
                        stringToDapDate(
                            data.GetFieldValueOnCodeChampXML(strNotaireD1 + strStatut + "datedebutperiode"));
                    _dap2017.dap.volet2.cadred1[iLigneNotaireD1].lesstatuts[iLigneStatut].datefin =
                        stringToDapDate(data.GetFieldValueOnCodeChampXML(strNotaireD1 + strStatut + "datefin"));
                    // Spaces and commas are removed before the parse, so a stored label such as A,
                    // B is matched as AB. A value that still matches no Statut_Type member is
                    // caught here: Value keeps whatever the statut constructor set, and the loop
                    // goes on. This is the only parse in the method whose failure doesn't stop the
                    // fill.
                    try
                    {
                        _dap2017.dap.volet2.cadred1[iLigneNotaireD1].lesstatuts[iLigneStatut].Value =
                            (PELRAZO2017.Statut_Type)
                                System.Enum.Parse(
                                    typeof (PELRAZO2017.Statut_Type),
                                    data.GetFieldValueOnCodeChampXML(strNotaireD1 + strStatut + "Value").Replace(" ", "")
                                        .Replace(",", ""));
                    }
                    catch
                    {
                    }
                }

                // Shares in capital and shares in industry are two separate counts, each read
                // under its own key and truncated through a long, so 10.0 becomes 10.
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].nbpartsoudactionsclotureexercicecomptablecapital =
                    ((long)
                        @global.StringToDecimal(
                            data.GetFieldValueOnCodeChampXML(strNotaireD1 +
                                                             "nbpartsoudactionsclotureexercicecomptablecapital"))).ToString();
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].nbpartsoudactionsclotureexercicecomptableindustrie =
                    ((long)
                        @global.StringToDecimal(
                            data.GetFieldValueOnCodeChampXML(strNotaireD1 +
                                                             "nbpartsoudactionsclotureexercicecomptableindustrie")))
                        .ToString();
                // The income split object must exist before its seven amounts are set. The amounts
                // are copied as decimals with their sign unchanged, so a share of a loss stays
                // negative.
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].repartitiondesresultatsetcertainescharges = new PELRAZO2017.repartitiondesresultatsetcertainescharges();
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].repartitiondesresultatsetcertainescharges.quotepartbeneficeouperte = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD1 + "quotepartbeneficeouperte"));
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].repartitiondesresultatsetcertainescharges.cotisationssocialesnotaire = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD1 + "cotisationssocialesnotaire"));
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].repartitiondesresultatsetcertainescharges.capitalremboursedanslannee = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD1 + "capitalremboursedanslannee"));
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].repartitiondesresultatsetcertainescharges.interetsdesempruntsprofessionnelsassocie = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD1 + "interetsdesempruntsprofessionnelsassocie"));
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].repartitiondesresultatsetcertainescharges.beneficedistribuablealassocie = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD1 + "beneficedistribuablealassocie"));
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].repartitiondesresultatsetcertainescharges.remunerationnotaireassocieensel = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD1 + "remunerationnotaireassocieensel"));
                _dap2017.dap.volet2.cadred1[iLigneNotaireD1].repartitiondesresultatsetcertainescharges.remunerationnotairesalarie = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD1 + "remunerationnotairesalarie"));
            }

            // Cadre 2.D.2
            int nMaxNotaireD2 = (int) @global.StringToLong(data.GetVarValue("nNotaireD2"));
            // The rows for former notaries follow the same pattern as d1. The count comes from
            // nNotaireD2, and the keys use the prefix d2[n]. with a one-based n. There is no
            // nested status list in these rows.
            _dap2017.dap.volet2.cadred2 = new PELRAZO2017.notairespasenexerciceaucourslannee[nMaxNotaireD2];
            for (int iLigneNotaireD2 = 0; iLigneNotaireD2 < nMaxNotaireD2; iLigneNotaireD2++)
            {
                // The prefix for the row at index 0 is d2[1]., so d2[1].nom is the name of the
                // first former notary.
                string strNotaireD2 = "d2[" + (iLigneNotaireD2 + 1) + "].";
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2] =
                    new PELRAZO2017.notairespasenexerciceaucourslannee();
                // The name and the street address are copied as text. The postal code and the
                // country are read but are adjusted below before they are stored.
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].nom = data.GetFieldValueOnCodeChampXML(strNotaireD2 + "nom");
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].prenom = data.GetFieldValueOnCodeChampXML(strNotaireD2 + "prenom");
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].adresse = data.GetFieldValueOnCodeChampXML(strNotaireD2 + "adresse");
                // The postal code is kept in a local because it is stored on the row and also
                // drives the departement worked out below.
                var codepostal = data.GetFieldValueOnCodeChampXML(strNotaireD2 + "codepostal");
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].codepostal = codepostal;
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].localite = data.GetFieldValueOnCodeChampXML(strNotaireD2 + "localite");
                
                // Correction suite à un bug sur WS MAIA
                var pays = data.GetFieldValueOnCodeChampXML(strNotaireD2 + "pays");
                // departement starts as 99, which is the value kept for any country other than
                // France, unless the postal-code test further down replaces it.
                var departement = "99";
                // A null country becomes an empty string, so the ToUpper and Trim calls that
                // follow cannot throw. A missing country is then handled as France.
                if (pays == null) pays = "";
                // France is matched after upper-casing and trimming, so "france " matches. The
                // emptiness test uses the raw text, so a country made only of spaces takes the
                // foreign path with 99. For France the country is blanked and the departement is
                // the first two characters of the postal code, so 69003 gives 69. A one-character
                // code leaves the departement empty.
                if (pays.ToUpper().Trim() == "FRANCE" || pays == "")
                {
                    pays = "";
                    departement = "";
                    if (codepostal != null && codepostal.Length >= 2) departement = codepostal.Substring(0, 2);
                }
                // This test runs last and overrides both branches. With no postal code the
                // departement is 00 whether or not the country is France, so a foreign address
                // without a code gives 00, not 99.
                if (codepostal == "" || codepostal == null) departement = "00";
                
                // The adjusted values replace the ones that were read, so a French address is
                // filed with an empty country and a two-character departement.
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].pays = pays;
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].departement = departement;
                
                
                
                // The profession and the internal LORROZA code are copied as text, without conversion.
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].profession = data.GetFieldValueOnCodeChampXML(strNotaireD2 + "profession");
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].codenotaireinterneaucsn =
                    data.GetFieldValueOnCodeChampXML(strNotaireD2 + "codenotaireinterneaucsn");
                // This share count is truncated through an int, not through a long as in the d1
                // rows. It therefore throws OverflowException above 2,147,483,647, and a fraction
                // such as 12.9 becomes 12.
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].nombrepartsoudactionsclotureexercice =
                    ((int)
                        @global.StringToDecimal(
                            data.GetFieldValueOnCodeChampXML(strNotaireD2 +
                                                             "nombrepartsoudactionsclotureexercice"))).ToString();
                // Former notaries use a separate income split type, which is created before its
                // amounts. It is filled from the same key names as the d1 rows, under the d2
                // prefix.
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].repartitiondesresultatsetcertainescharges =
                    new PELRAZO2017.notairespasenexerciceaucourslanneeRepartitiondesresultatsetcertainescharges();
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].repartitiondesresultatsetcertainescharges.quotepartbeneficeouperte = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD2 + "quotepartbeneficeouperte"));
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].repartitiondesresultatsetcertainescharges.cotisationssocialesnotaire = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD2 + "cotisationssocialesnotaire"));
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].repartitiondesresultatsetcertainescharges.capitalremboursedanslannee =
                    @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD2 + "capitalremboursedanslannee"));
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].repartitiondesresultatsetcertainescharges.interetsdesempruntsprofessionnelsassocie =
                    @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD2 +
                                                                             "interetsdesempruntsprofessionnelsassocie"));
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].repartitiondesresultatsetcertainescharges.beneficedistribuablealassocie =
                    @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD2 + "beneficedistribuablealassocie"));
                _dap2017.dap.volet2.cadred2[iLigneNotaireD2].repartitiondesresultatsetcertainescharges.remunerationnotaireassocieensel =
                    @global.StringToDecimal(data.GetFieldValueOnCodeChampXML(strNotaireD2 + "remunerationnotaireassocieensel"));
            }

            // Cadre 2.E
            _dap2017.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2 = new PELRAZO2017.totalpourtouteslesreferencesdescadresd1etd2();
            // The cadre E totals are copied from their own stored values and are not summed from
            // the d1 and d2 rows here. Changing a row doesn't change these totals, and nothing in
            // this method checks that the two agree. The share total is truncated through an int.
            _dap2017.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalnombrepartsoudactionsclotureexercice =
                ((int) @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalnombrepartsoudactionsclotureexercice"))).ToString();
            _dap2017.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldescotisationssocialesdesnotaires =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldescotisationssocialesdesnotaires"));
            _dap2017.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalcapitalremboursedanslannee =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalcapitalremboursedanslannee"));
            _dap2017.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalbeneficedistribuableouperte =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalbeneficedistribuableouperte"));
            _dap2017.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesinteretsdesempruntsprofessionnelsdesassocies =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesinteretsdesempruntsprofessionnelsdesassocies"));
            _dap2017.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesremunerationsdesnotairesassociesensel
                = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairesassociesensel"));
            _dap2017.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesremunerationsdesnotairessalaries =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairessalaries"));
            _dap2017.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalbeneficedistribuableauxassocies =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalbeneficedistribuableauxassocies"));

            // Volet 3
            _dap2017.dap.volet3 = new PELRAZO2017.volet3();

            // Cadre E
            _dap2017.dap.volet3.cadree = new PELRAZO2017.cadree();
            // The amounts in this section are decimals copied as read. The total is taken from the
            // key cadree.total, whose section prefix keeps it apart from the totals of the other
            // sections.
            _dap2017.dap.volet3.cadree.locauxinstallationsetagencements = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locauxinstallationsetagencements"));
            _dap2017.dap.volet3.cadree.mobiliermaterieletmaterielroulant = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobiliermaterieletmaterielroulant"));
            _dap2017.dap.volet3.cadree.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadree.total"));

            // Cadre F
            _dap2017.dap.volet3.cadref = new PELRAZO2017.cadref();
            // Fee amounts keep their sign, while each écrêtement is negated. A stored reduction of
            // 1,200 is filed as -1200, and one stored as -1,200 would become +1200.
            _dap2017.dap.volet3.cadref.emolumentsventesauf7062019 = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsventesauf7062019"));
            _dap2017.dap.volet3.cadref.ecretementemolumentsproportionnelsdevente = -@global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementemolumentsproportionnelsdevente"));
            _dap2017.dap.volet3.cadref.emolumentscredit = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentscredit"));
            _dap2017.dap.volet3.cadref.emolumentsdactesfamiliauxetsuccession = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsdactesfamiliauxetsuccession"));
            _dap2017.dap.volet3.cadref.emolumentssocietessoumisesapublicitefonciere =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentssocietessoumisesapublicitefonciere"));
            _dap2017.dap.volet3.cadref.emolumentsproportionnelsdiverssauf7062089 =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsproportionnelsdiverssauf7062089"));
            // This reduction is negated in the same way as the reduction on sales fees, so a
            // positive stored figure is filed as a deduction.
            _dap2017.dap.volet3.cadref.ecretementemolumentsproportionnelsdivers =
                -@global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementemolumentsproportionnelsdivers"));
            // The net total is copied from its stored key and is not recomputed from the signed
            // lines above, so it carries whatever sign convention was used when it was stored.
            _dap2017.dap.volet3.cadref.totalnetdesecretements = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadref.totalnetdesecretements"));


            // Cadre G
            _dap2017.dap.volet3.cadreg = new PELRAZO2017.cadreg();

            // The cadre G amounts are optional. Each one is written only when it is non-zero, and
            // its Specified flag is raised with it. Under the XmlSerializer convention a false
            // flag keeps the element out of the output, so a zero fee is omitted rather than filed
            // as 0. v is reused for every optional amount and is reassigned before each test.
            decimal v = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("honorairesnegociationdimmeubles"));
            if (v != 0)
            {
                _dap2017.dap.volet3.cadreg.honorairesnegociationdimmeublesSpecified = true;
                _dap2017.dap.volet3.cadreg.honorairesnegociationdimmeubles = v;
            }

            // The fees on commercial leases and business sales follow the same rule: they are
            // written only when non-zero.
            v =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerce"));
            if (v != 0)
            {
                _dap2017.dap.volet3.cadreg.honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerceSpecified = true;
                _dap2017.dap.volet3.cadreg.honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerce = v;
            }

            // Fees on residential leases follow the same rule as the other negotiation fees.
            v = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("honorairesnegociationbauxdhabitation"));
            if (v != 0)
            {
                _dap2017.dap.volet3.cadreg.honorairesnegociationbauxdhabitationSpecified = true;
                _dap2017.dap.volet3.cadreg.honorairesnegociationbauxdhabitation = v;
            }

            // The key and both member names contain an accented é, so the key must be spelled with
            // the same character as the stored field for the value to be found.
            v = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autreshonorairesnégociation"));
            if (v != 0)
            {
                _dap2017.dap.volet3.cadreg.autreshonorairesnégociationSpecified = true;
                _dap2017.dap.volet3.cadreg.autreshonorairesnégociation = v;
            }

            // The total follows the same zero rule as its parts, so an office with no negotiation
            // fees files no total at all instead of a 0.
            v = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalhonorairesdenegociation"));
            if (v != 0)
            {
                _dap2017.dap.volet3.cadreg.totalhonorairesdenegociationSpecified = true;
                _dap2017.dap.volet3.cadreg.totalhonorairesdenegociation = v;
            }

            // Transaction fees are flagged separately from the negotiation total and follow the
            // same rule: they are omitted when they are zero.
            v = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("honorairesdetransaction"));
            if (v != 0)
            {
                _dap2017.dap.volet3.cadreg.honorairesdetransactionSpecified = true;
                _dap2017.dap.volet3.cadreg.honorairesdetransaction = v;
            }

            // Cadre H
            _dap2017.dap.volet3.cadreh = new PELRAZO2017.cadreh();
            // Cadre H is split into two sub-blocks, h1 and h2. Each one is created before its
            // amounts and has its own stored sub-total. The total of the whole section is read
            // separately under cadreh.total.
            _dap2017.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial = new PELRAZO2017.h1autreshonorairesdusecteurcommercial();
            _dap2017.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.contratsdelouage =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("contratsdelouage"));
            _dap2017.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.ventesparadjudicationvolontairedemeubles =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ventesparadjudicationvolontairedemeubles"));
            _dap2017.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.ventefondcommerce =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ventefondcommerce"));
            _dap2017.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.bauxcommerciaux = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("bauxcommerciaux"));
            _dap2017.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.droitsspecifiquesdessocietes =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitsspecifiquesdessocietes"));
            _dap2017.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.soustotalh1 =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustotalh1"));

            // The h2 block is built like h1: amounts are copied as read, with no sign change, and
            // then the stored sub-total is copied.
            _dap2017.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables = new PELRAZO2017.h2honorairesdeconsultationsdetachables();
            _dap2017.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.droitsrecettesgerance =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitsrecettesgerance"));
            _dap2017.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.expertises = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("expertises"));
            _dap2017.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.consultationsanalysespatrimoniales =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("consultationsanalysespatrimoniales"));
            _dap2017.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.consultationsauxassociationsetcollectivitescontratsassociation
                =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("consultationsauxassociationsetcollectivitescontratsassociation"));
            _dap2017.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.autresconsultationsjuridiquesetfiscales =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresconsultationsjuridiquesetfiscales"));
            _dap2017.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.soustotalh2 =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustotalh2"));

            _dap2017.dap.volet3.cadreh.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadreh.total"));

            // Cadre I
            _dap2017.dap.volet3.cadrei = new PELRAZO2017.cadrei();
            _dap2017.dap.volet3.cadrei.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement"));
            _dap2017.dap.volet3.cadrei.droitmutationentrevifs = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitmutationentrevifs"));
            _dap2017.dap.volet3.cadrei.droitssuccession = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitssuccession"));
            _dap2017.dap.volet3.cadrei.plusvalues = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("plusvalues"));
            _dap2017.dap.volet3.cadrei.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadrei.total"));

            // Fiche Balance Comptable : Cadre 4 + 5
            _dap2017.bilan = new PELRAZO2017.bilan();
            // The balance sheet is a separate branch, bilan, next to dap. It and volet4 must be
            // created before the asset tree below them.
            _dap2017.bilan.volet4 = new PELRAZO2017.volet4();

            // Actif
            _dap2017.bilan.volet4.actif = new PELRAZO2017.actif_type();
            _dap2017.bilan.volet4.actif.actifimmobilise = new PELRAZO2017.actifimmobilise();
            _dap2017.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele = new PELRAZO2017.capitalsouscritnonappele();
            // Each asset line is a triple of brut, ammortis and net, each read under the line name
            // with that suffix, such as terrains.brut. The net is copied as stored, not computed
            // as brut minus ammortis. A line stored as 10,000, 4,000 and 6,000 therefore goes out
            // as three independent figures.
            _dap2017.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.ammortis = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.net"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles = new PELRAZO2017.immobilisationsincorporelles();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.net"));
            // Tangible assets are nested one level deeper. The immobilisationscorporelles
            // container and each line object must exist before that line's triple is set.
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles = new PELRAZO2017.immobilisationscorporelles();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains = new PELRAZO2017.terrains();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.ammortis = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.net"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions = new PELRAZO2017.constructions();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.ammortis = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.net"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements =
                new PELRAZO2017.installationsagencementsamenagements();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.net"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport = new PELRAZO2017.materieltransport();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.ammortis = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.net"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique =
                new PELRAZO2017.materielbureauetmaterielinformatique();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.ammortis = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.net"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau = new PELRAZO2017.mobilierbureau();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.ammortis = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.net"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours = new PELRAZO2017.immobilisationscorporellesencours();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.net"));
            // Financial fixed assets hang directly on actifimmobilise, next to the tangible
            // container, and are not inside it.
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres = new PELRAZO2017.immobilisationfinancieres();
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.net"));
            // The fixed-asset total is its own triple under the prefix actifimmobilise.total. It
            // is copied rather than summed from the lines above.
            _dap2017.bilan.volet4.actif.actifimmobilise.total = new PELRAZO2017.actifimmobiliseTotal();
            _dap2017.bilan.volet4.actif.actifimmobilise.total.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.brut"));
            _dap2017.bilan.volet4.actif.actifimmobilise.total.ammortis = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.ammortis"));
            _dap2017.bilan.volet4.actif.actifimmobilise.total.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.net"));
            // Current assets and accruals are built in the same way, with creances and
            // disponibilites as further nesting levels. Each container must exist before its
            // lines.
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation = new PELRAZO2017.actifcirculantetcomptesregularisation();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant = new PELRAZO2017.actifcirculant();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours = new PELRAZO2017.stocksetencours();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.net"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes =
                new PELRAZO2017.avancesetacomptesversessurcommandes();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.net"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances = new PELRAZO2017.creances();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches =
                new PELRAZO2017.creancesclientetcomptesrattaches();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.net"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation =
                new PELRAZO2017.creancesnotairesenconcoursetenparticipation();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.ammortis
                =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.net =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.net"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances = new PELRAZO2017.autrescreances();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.ammortis = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.net"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse =
                new PELRAZO2017.capitalsouscritappelenonverse();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.net"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement = new PELRAZO2017.valeursmobilieresplacement();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.net"));
            // The cash holdings are split into three lines, each with its own brut, ammortis and
            // net triple.
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites = new PELRAZO2017.disponibilites();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises =
                new PELRAZO2017.etablissementsdepositairesautorises();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.net"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers =
                new PELRAZO2017.fondsdetenuspourcomptetiers();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.net"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites = new PELRAZO2017.autresdisponibilites();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.net"));
            // The accrual accounts sit beside actifcirculant inside the same group, not inside it.
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation = new PELRAZO2017.comptesregularisation();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance =
                new PELRAZO2017.chargesconstateesdavance();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.net"));
            // The group total is read under the prefix
            // actifcirculantetcomptesregularisation.total, so it cannot pick up the fixed-asset
            // total, which has the same member names.
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.total = new PELRAZO2017.actifcirculantetcomptesregularisationTotal();
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.brut"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.ammortis"));
            _dap2017.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.net"));
            // This line is attached directly to actif, next to the two groups, rather than to
            // either of them.
            _dap2017.bilan.volet4.actif.chargesarepartirsurplusieursexercices = new PELRAZO2017.chargesarepartirsurplusieursexercices();
            _dap2017.bilan.volet4.actif.chargesarepartirsurplusieursexercices.brut =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.brut"));
            _dap2017.bilan.volet4.actif.chargesarepartirsurplusieursexercices.ammortis =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.ammortis"));
            _dap2017.bilan.volet4.actif.chargesarepartirsurplusieursexercices.net =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.net"));
            // The general total triple is read under keys that start with actif., which keeps it
            // apart from the single passif.totalgeneral figure read later.
            _dap2017.bilan.volet4.actif.totalgeneral = new PELRAZO2017.totalgeneral();
            _dap2017.bilan.volet4.actif.totalgeneral.brut = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.brut"));
            _dap2017.bilan.volet4.actif.totalgeneral.ammortis = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.ammortis"));
            _dap2017.bilan.volet4.actif.totalgeneral.net = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.net"));
            // Three optional asset details follow the same pattern as cadre G. Each is written
            // only when non-zero, with its Specified flag raised at the same time.
            v = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporellescorrespondantaudroitdepresentation"));
            if (v != 0)
            {
                _dap2017.bilan.volet4.actif.immobilisationsincorporellescorrespondantaudroitdepresentationSpecified = true;
                _dap2017.bilan.volet4.actif.immobilisationsincorporellescorrespondantaudroitdepresentation = v;
            }

            v = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsfinancieresamoinsdunan"));
            if (v != 0)
            {
                _dap2017.bilan.volet4.actif.immobilisationsfinancieresamoinsdunanSpecified = true;
                _dap2017.bilan.volet4.actif.immobilisationsfinancieresamoinsdunan = v;
            }

            v = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavanceaplusdunan"));
            if (v != 0)
            {
                _dap2017.bilan.volet4.actif.chargesconstateesdavanceaplusdunanSpecified = true;
                _dap2017.bilan.volet4.actif.chargesconstateesdavanceaplusdunan = v;
            }

            // Passif
            _dap2017.bilan.volet5 = new PELRAZO2017.volet5();
            // The liabilities side is a separate volet5 with single amounts rather than brut,
            // ammortis and net triples. Each container is created before its members.
            _dap2017.bilan.volet5.passif = new PELRAZO2017.passif();
            _dap2017.bilan.volet5.passif.capitauxpropres = new PELRAZO2017.capitauxpropres();
            _dap2017.bilan.volet5.passif.capitauxpropres.capital = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capital"));
            _dap2017.bilan.volet5.passif.capitauxpropres.primesdemissionfusiondapport = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("primesdemissionfusiondapport"));
            _dap2017.bilan.volet5.passif.capitauxpropres.ecartreevaluation = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecartreevaluation"));
            _dap2017.bilan.volet5.passif.capitauxpropres.reserves = new PELRAZO2017.reserves();
            _dap2017.bilan.volet5.passif.capitauxpropres.reserves.reserveslegales = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reserveslegales"));
            _dap2017.bilan.volet5.passif.capitauxpropres.reserves.reservesstatutairesoucontractuelles =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reservesstatutairesoucontractuelles"));
            _dap2017.bilan.volet5.passif.capitauxpropres.reserves.autresreserves = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresreserves"));
            _dap2017.bilan.volet5.passif.capitauxpropres.reportanouveau = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reportanouveau"));
            _dap2017.bilan.volet5.passif.capitauxpropres.resultatlexercice = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatlexercice"));
            // The notaries' current accounts are negated on the way in, so a stored 5,000 is filed
            // as -5000. It is the only negated line among the equity figures.
            _dap2017.bilan.volet5.passif.capitauxpropres.comptesduoudesnotairesassocies =
                -@global.StringToDecimal(data.GetFieldValueOnCodeChampXML("comptesduoudesnotairesassocies"));
            // The equity sub-total and total are both copied from their own stored keys. Neither
            // is summed here from the lines around it.
            _dap2017.bilan.volet5.passif.capitauxpropres.soustotal = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitauxpropres.soustotal"));
            _dap2017.bilan.volet5.passif.capitauxpropres.subventiondinvestissement = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("subventiondinvestissement"));
            _dap2017.bilan.volet5.passif.capitauxpropres.provisionsreglementees = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("provisionsreglementees"));
            _dap2017.bilan.volet5.passif.capitauxpropres.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitauxpropres.total"));
            // Provisions are a single amount placed directly under passif, with no nested object.
            _dap2017.bilan.volet5.passif.provisionspourrisquesetcharges = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("provisionspourrisquesetcharges"));
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation = new PELRAZO2017.dettesetcomptesderegularisation();
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.dettes = new PELRAZO2017.dettes();
            // Each debt line is a single decimal, copied with its sign unchanged.
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsetdettesaupresdesetablissementscredit =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsetdettesaupresdesetablissementscredit"));
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsaupresdesassocies = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsaupresdesassocies"));
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsetdettesfinancieresdivers =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsetdettesfinancieresdivers"));
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesfournisseursetcomptesrattaches =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesfournisseursetcomptesrattaches"));
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesfiscalesetsociales = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesfiscalesetsociales"));
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettessurimmobilisationsetcomptesrattaches =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettessurimmobilisationsetcomptesrattaches"));
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesnotairesenconcoursetenparticipation =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesnotairesenconcoursetenparticipation"));
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.autresdettes = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdettes"));
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.comptesderegularisation = new PELRAZO2017.comptesderegularisation();
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.comptesderegularisation.produitsconstatesdavance =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsconstatesdavance"));
            // The total of debts and accruals is copied from its stored key and is not recomputed
            // from the debt lines.
            _dap2017.bilan.volet5.passif.dettesetcomptesderegularisation.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesetcomptesderegularisation.total"));
            // passif.totalgeneral is one figure, while the asset general total is a triple.
            // Nothing in this method checks that the two sides are equal.
            _dap2017.bilan.volet5.passif.totalgeneral = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("passif.totalgeneral"));

            // Résultat professionnel : Cadre 6 + 7 + 8
            _dap2017.resultatprofessionnel = new PELRAZO2017.resultatprofessionnel();
            // The profit and loss figures form a third branch, resultatprofessionnel. It holds
            // volet6 for operating income, volet7 for operating charges, and volet8 for the
            // financial, exceptional and final results. Each volet is created before its contents.
            _dap2017.resultatprofessionnel.volet6 = new PELRAZO2017.volet6();
            _dap2017.resultatprofessionnel.volet6.produitexploitation = new PELRAZO2017.produitexploitation();
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise = new PELRAZO2017.emolumentsethonorairesnetsderemise();
            // Fee income is listed gross here, and the reductions that follow it are stored as
            // separate signed lines.
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsfixesactes =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsfixesactes"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsfixesformalitessauf706129 =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsfixesformalitessauf706129"));
            // Every reduction, rebate or retroceded amount in this block is negated, so positive
            // stored amounts become deductions. For example, fixed fees of 50,000 with a stored
            // écrêtement of 2,000 are filed as 50000 and -2000.
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.ecretementsuremolumentsformalites =
                -@global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementsuremolumentsformalites"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsproportionnelssauf7062019et7062089
                = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsproportionnelssauf7062019et7062089"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.ecretementsuremolumentsproportionnels =
                -@global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementsuremolumentsproportionnels"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.ecretementsuremolumentsproportionnelsdivers =
                -@global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementsuremolumentsproportionnelsdivers"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.honoraires =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("honoraires"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsacquisdesconfreres =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsacquisdesconfreres"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.produitsdesactivitesannexes =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsdesactivitesannexes"));
            // Fees retroceded to other notaries are negated, while fees acquired from them, read
            // just above, keep their sign. The two therefore go out with opposite signs.
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsaquisauxconfreresouhonorairesretrocedes
                =
                -@global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("emolumentsaquisauxconfreresouhonorairesretrocedes"));
            // All total and partial rebates to relatives, collaborators and clients are negated.
            // This includes the variants whose keys end in 10pourcentmaximum and
            // 40pourcentmaximum.
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisestotalesemolumentsethonorairesauxprochesparentsetcollaborateurs
                =
                -@global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML(
                        "remisestotalesemolumentsethonorairesauxprochesparentsetcollaborateurs"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.autresremisestotalesemolumentsethonorairesauxclients
                =
                -@global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("autresremisestotalesemolumentsethonorairesauxclients"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxprochesparentsetcollaborateurs
                =
                -@global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML(
                        "remisespartiellesemolumentsauxprochesparentsetcollaborateurs"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxprochesparentsetcollaborateurs10pourcentmaximum
                =
                -@global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML(
                        "remisespartiellesemolumentsauxprochesparentsetcollaborateurs10pourcentmaximum"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxprochesparentsetcollaborateurs40pourcentmaximum
                =
                -@global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML(
                        "remisespartiellesemolumentsauxprochesparentsetcollaborateurs40pourcentmaximum"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxclients
                =
                -@global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisespartiellesemolumentsauxclients"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxclients10pourcentmaximum
                =
                -@global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("remisespartiellesemolumentsauxclients10pourcentmaximum"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxclients40pourcentmaximum
                =
                -@global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("remisespartiellesemolumentsauxclients40pourcentmaximum"));
            // The net total is copied from its stored value and is not recomputed from the signed
            // lines above.
            _dap2017.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.total =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsethonorairesnetsderemise.total"));
            // The remaining operating income lines and their total are copied as read, with no
            // sign change.
            _dap2017.resultatprofessionnel.volet6.produitexploitation.variationsdesstocksencours =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("variationsdesstocksencours"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.subventionsexploitation = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("subventionsexploitation"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.autresproduitsgestioncourante =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresproduitsgestioncourante"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.reprisessuramortissementsetprovisions =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reprisessuramortissementsetprovisions"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.transfertcharges = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("transfertcharges"));
            _dap2017.resultatprofessionnel.volet6.produitexploitation.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitexploitation.total"));
            // The operating charges follow the same copy pattern in three nested groups:
            // purchases, taxes and remunerations. Each group has its own stored total.
            _dap2017.resultatprofessionnel.volet7 = new PELRAZO2017.volet7();
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation = new PELRAZO2017.chargesdexploitation();
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs = new PELRAZO2017.achatsetservicesexterieurs();
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.achatsetconsommations =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetconsommations"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.fournituresbureau =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fournituresbureau"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.soustraitance = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustraitance"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.locationchargesimmobilieresetcreditbailimmobilier =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("locationchargesimmobilieresetcreditbailimmobilier"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.locationmobiliereetleasing =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locationmobiliereetleasing"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.entretienmaterielmobilieretmaintenance =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("entretienmaterielmobilieretmaintenance"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.primesdassurances =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("primesdassurances"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.etudesrecherchesetdocumentation =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etudesrecherchesetdocumentation"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.interimetpersonnelexterieuralentreprise =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("interimetpersonnelexterieuralentreprise"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.remunerationstiersethonoraires =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationstiersethonoraires"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.voyagesetdeplacements =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("voyagesetdeplacements"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.missionsetreceptions =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("missionsetreceptions"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.affranchissementetfraispostauxdivers
                =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("affranchissementetfraispostauxdivers"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.fraistelecommunication =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fraistelecommunication"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.servicesbancairesetassimiles =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("servicesbancairesetassimiles"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.cotisationsprofessionnellesobligatoires
                =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationsprofessionnellesobligatoires"));
            // The purchases line for other items is read under achatsetservicesexterieurs.autres,
            // qualified so that it doesn't collide with the bare key autres used in the
            // remuneration group.
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.autres = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetservicesexterieurs.autres"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetservicesexterieurs.total"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes = new PELRAZO2017.impotsettaxes();
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.taxedapprentissage =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("taxedapprentissage"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.participationalaformationprofessionnellecontinue =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("participationalaformationprofessionnellecontinue"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.participationaleffortconstruction =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationaleffortconstruction"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.cet = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cet"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.autresimpotsettaxes =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresimpotsettaxes"));
            // The tax total is copied from impotsettaxes.total, not summed from the five tax
            // lines.
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotsettaxes.total"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations = new PELRAZO2017.remunerations();
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationpersonnel =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationpersonnel"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationdesnotairessalaries =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairessalaries"));
            // The same key is read again for volet8 further down, so both places always carry the
            // same amount.
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationdesnotairesassociesensel =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairesassociesensel"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.chargessocialespourlepersonnel =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargessocialespourlepersonnel"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.cotisationscrpcensuremolumentsethonoraires =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationscrpcensuremolumentsethonoraires"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.cotisationssocialesdesnotaires =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationssocialesdesnotaires"));
            // The contribution lines retraite, maladie, allocationsfamiliales, csgdeductible and
            // autres are each read as they are. autres uses the unqualified key.
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.retraite = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("retraite"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.maladie = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("maladie"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.allocationsfamiliales =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("allocationsfamiliales"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.csgdeductible = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("csgdeductible"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.autres = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autres"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.autreschargessocialesetpersonnel =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autreschargessocialesetpersonnel"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.remunerations.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerations.total"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.autreschargesdexploitation =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autreschargesdexploitation"));
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.dotationsauxamortissementsetauxprovisions =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dotationsauxamortissementsetauxprovisions"));
            // chargesdexploitation.total and resultatdexploitation are both copied. The operating
            // result is not derived here from volet6 minus volet7.
            _dap2017.resultatprofessionnel.volet7.chargesdexploitation.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesdexploitation.total"));
            _dap2017.resultatprofessionnel.volet7.resultatdexploitation = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatdexploitation"));
            _dap2017.resultatprofessionnel.volet8 = new PELRAZO2017.volet8();
            _dap2017.resultatprofessionnel.volet8.financiers = new PELRAZO2017.financiers();
            // The financial and exceptional blocks reuse the shared Produit_Type and Charges_Type
            // classes, with a separate instance for each. Their keys carry the block name, such as
            // produitsfinanciers.total and produitsexceptionnels.total, because the members have
            // the same names.
            _dap2017.resultatprofessionnel.volet8.financiers.produitsfinanciers = new PELRAZO2017.Produit_Type();
            _dap2017.resultatprofessionnel.volet8.financiers.produitsfinanciers.produits = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.produits"));
            _dap2017.resultatprofessionnel.volet8.financiers.produitsfinanciers.reprisesuramortissementsetprovisions =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("produitsfinanciers.reprisesuramortissementsetprovisions"));
            _dap2017.resultatprofessionnel.volet8.financiers.produitsfinanciers.transfertdecharges =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.transfertdecharges"));
            _dap2017.resultatprofessionnel.volet8.financiers.produitsfinanciers.total =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.total"));
            _dap2017.resultatprofessionnel.volet8.financiers.chargesfinancieres = new PELRAZO2017.Charges_Type();
            _dap2017.resultatprofessionnel.volet8.financiers.chargesfinancieres.charges = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.charges"));
            _dap2017.resultatprofessionnel.volet8.financiers.chargesfinancieres.dotationsauxamortissementsetauxprovisions =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("chargesfinancieres.dotationsauxamortissementsetauxprovisions"));
            _dap2017.resultatprofessionnel.volet8.financiers.chargesfinancieres.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.total"));
            // The financial, current and exceptional results are copied as stored, not computed
            // from the product and charge totals around them.
            _dap2017.resultatprofessionnel.volet8.resultatfinancier = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatfinancier"));
            _dap2017.resultatprofessionnel.volet8.produitscourants = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitscourants"));
            _dap2017.resultatprofessionnel.volet8.chargescourantes = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargescourantes"));
            _dap2017.resultatprofessionnel.volet8.resultatcourant = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatcourant"));
            _dap2017.resultatprofessionnel.volet8.exceptionnels = new PELRAZO2017.exceptionnels();
            _dap2017.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels = new PELRAZO2017.Produit_Type();
            _dap2017.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.produits =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.produits"));
            _dap2017.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.reprisesuramortissementsetprovisions =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("produitsexceptionnels.reprisesuramortissementsetprovisions"));
            _dap2017.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.transfertdecharges =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.transfertdecharges"));
            _dap2017.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.total =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.total"));
            _dap2017.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels = new PELRAZO2017.Charges_Type();
            _dap2017.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.charges =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.charges"));
            _dap2017.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.dotationsauxamortissementsetauxprovisions =
                @global.StringToDecimal(
                    data.GetFieldValueOnCodeChampXML("chargesexceptionnels.dotationsauxamortissementsetauxprovisions"));
            _dap2017.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.total = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.total"));
            _dap2017.resultatprofessionnel.volet8.resultatexceptionnel = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatexceptionnel"));
            // participationdessalaries7 and impotssurlessocietes8 are read under keys separate
            // from impotssurlessocietes further down, so each keeps its own stored value.
            _dap2017.resultatprofessionnel.volet8.participationdessalaries7 = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationdessalaries7"));
            _dap2017.resultatprofessionnel.volet8.impotssurlessocietes8 = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotssurlessocietes8"));
            // The totals of products and charges and the result of the year are copied from their
            // own keys, with no arithmetic here.
            _dap2017.resultatprofessionnel.volet8.totaldesproduits = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesproduits"));
            _dap2017.resultatprofessionnel.volet8.totaldescharges = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldescharges"));
            _dap2017.resultatprofessionnel.volet8.resultatdelexercice = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatdelexercice"));
            _dap2017.resultatprofessionnel.volet8.impotssurlessocietes = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotssurlessocietes"));
            // This uses the same key as the remuneration line in volet7, so the two values always
            // match.
            _dap2017.resultatprofessionnel.volet8.remunerationdesnotairesassociesensel =
                @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairesassociesensel"));
            // Interest on the notaries' professional loans is negated, so a stored 3,000 is filed
            // as -3000.
            _dap2017.resultatprofessionnel.volet8.interetsempruntsprofessionnelsdesassocies =
                -@global.StringToDecimal(data.GetFieldValueOnCodeChampXML("interetsempruntsprofessionnelsdesassocies"));
            // The gain or loss on the transfer of the office is optional. A loss is non-zero, so
            // it is written as a negative amount. Only an exact zero leaves the flag false and the
            // element out.
            v = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("plusvalueoumoinsvaluesurcessiondoffice"));
            if (v != 0)
            {
                _dap2017.resultatprofessionnel.volet8.plusvalueoumoinsvaluesurcessiondofficeSpecified = true;
                _dap2017.resultatprofessionnel.volet8.plusvalueoumoinsvaluesurcessiondoffice = v;
            }
            // The final professional result is copied as stored. It is not derived from the
            // negated lines before it.
            _dap2017.resultatprofessionnel.volet8.resultatprofessionnel = @global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatprofessionnel"));

            // Commentaires
            _dap2017.commentaires = data.GetFieldValueOnCodeChampXML("commentaires");
        }
        #endregion
    }
}
