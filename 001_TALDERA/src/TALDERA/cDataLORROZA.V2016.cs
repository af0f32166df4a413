/*
 * Copies one year's accounting and office data from a cDataPMS source into the _dap2016
 * declaration tree, which this partial class holds as shared state. SetData_v2016 is the single
 * entry point. It writes the header fields directly onto the existing _dap2016 object. It then
 * builds each section again from new objects: volet1 to volet3 under dap, volet4 and volet5 under
 * bilan, and volet6 to volet8 under resultatprofessionnel, ending with the free-text commentaires.
 * Most values are read by XML field code through GetFieldValueOnCodeChampXML, a few through
 * GetFieldValue, and the repeated notary blocks are sized by counts from GetVarValue; subtotals
 * and totals are taken as supplied and never summed here.
 */
using System;
using System.Windows.Forms;
using System.Data;
using System.Xml.Serialization;

namespace TALDERA
{
    public partial class cDataLORROZA
    {

        /// <summary>
        /// Fills every part of _dap2016 from data in one pass. The method never creates _dap2016
        /// itself, so the caller must have built it. Each call overwrites the header fields in
        /// place and swaps in new dap, bilan and resultatprofessionnel subtrees. Some conversions
        /// throw: Enum.Parse on an unknown code, an integer cast that overflows, or a date too
        /// short for Substring. When that happens the exception leaves the method and the tree is
        /// half filled. Sections already replaced hold new objects, while later sections still hold
        /// those of the previous call.
        /// </summary>
        private void SetData_v2016(cDataPMS data)
        {
            // Each date passes through stringToDapDate before it is stored, so every date in the
            // declaration has the string form that helper returns, whatever form the source field
            // used.
            _dap2016.datedebutperiode = stringToDapDate(data.GetFieldValueOnCodeChampXML("datedebutperiode"));
            // The closing date is converted once and used twice, for dateclotureperiode and for
            // the calendar year below. The year therefore always comes from the same converted
            // text as the stored closing date.
            String annee = stringToDapDate(data.GetFieldValueOnCodeChampXML("dateclotureperiode"));
            // The year is the four characters from index 6 of the converted date, which relies on
            // the year sitting at that position: a date shaped like 31/12/2016 yields 2016. A
            // converted string shorter than ten characters makes Substring throw
            // ArgumentOutOfRangeException before any section is built.
            _dap2016.anneecivile = annee.Substring(6, 4);
            _dap2016.dateclotureperiode = annee;
            _dap2016.dateextraction = stringToDapDate(data.GetFieldValueOnCodeChampXML("dateextraction"));
            // XmlSerializer writes a value-type member that has a matching Specified flag only
            // when the flag is true. Setting it unconditionally means statutdap is always emitted,
            // whichever of the two branches below runs.
            _dap2016.statutdapSpecified = true;
            // Only the exact, case-sensitive text PROVISOIRE selects status P. Any other value
            // gives D, including an empty value, a lower-case spelling or one with extra spaces.
            // This value is read with GetFieldValue under office_statutdap, not by XML field code.
            if (data.GetFieldValue("office_statutdap") == "PROVISOIRE")
                _dap2016.statutdap = TALDERA.ZENBEVIO.Statut_Dap_Type.P;
            else
                _dap2016.statutdap = TALDERA.ZENBEVIO.Statut_Dap_Type.D;
            // The id is a fixed literal, so every declaration produced by this method carries the
            // same identifier.
            _dap2016.id = "DonneesOFFICE";
            // A new dap object replaces any earlier one, so volets left from a previous call are
            // dropped rather than merged with the new values.
            _dap2016.dap = new ZENBEVIO.dap();
            // Each section is built parent first: every sub-object is created before any of its
            // fields is assigned. Assigning a field of a sub-object that was never created would
            // throw NullReferenceException.
            _dap2016.dap.volet1 = new TALDERA.ZENBEVIO.volet1();
            _dap2016.dap.volet1.cadrea = new TALDERA.ZENBEVIO.cadrea();
            // cadrea receives the office's codes, holder name, company name, postal address,
            // SIRET, the SIREN derived from it, and contact details. These are copied as text
            // unless a step below says otherwise.
            _dap2016.dap.volet1.cadrea.codecsn = data.GetFieldValueOnCodeChampXML("codecsn");
            _dap2016.dap.volet1.cadrea.codecrpcen = data.GetFieldValueOnCodeChampXML("codecrpcen");
            _dap2016.dap.volet1.cadrea.nomtitulaireoffice = data.GetFieldValueOnCodeChampXML("nomtitulaireoffice");
            String raisonsociale = data.GetFieldValueOnCodeChampXML("raisonsocialeoudenomination");
            // The second name line is read with GetFieldValue under its own key rather than by XML
            // field code. It is stored in entreebatimentimmeubleresidencezi, an address element,
            // not in a name element.
            String raisonSocialeLigne2 = data.GetFieldValue("raisonSociale_ligne2");
            _dap2016.dap.volet1.cadrea.raisonsocialeoudenomination = raisonsociale;
            _dap2016.dap.volet1.cadrea.entreebatimentimmeubleresidencezi = raisonSocialeLigne2;
            _dap2016.dap.volet1.cadrea.numeroetlibellelavoie = data.GetFieldValueOnCodeChampXML("numeroetlibellelavoie");
            // The postal code and the locality are joined with a single space, so 75008 and PARIS
            // give 75008 PARIS. When siege_loc is empty the stored value keeps a trailing space.
            _dap2016.dap.volet1.cadrea.codepostalcadreA = data.GetFieldValueOnCodeChampXML("codepostalcadreA") + " " + data.GetFieldValue("siege_loc");
            // The SIRET is kept in a local because it is stored whole and also cut down to the
            // SIREN just below.
            String siret = data.GetFieldValueOnCodeChampXML("nosiretoffice");
            _dap2016.dap.volet1.cadrea.nosiretoffice = siret;
            // The SIREN is the first nine characters of the SIRET: 12345678900012 gives 123456789.
            // When fewer than nine characters are present, nosirenoffice is not assigned at all
            // rather than being filled with a shorter value.
            if (siret.Length >= 9)
                _dap2016.dap.volet1.cadrea.nosirenoffice = siret.Substring(0, 9);
            // Phone and fax numbers go through strinToPhoneNumber, so their stored form is
            // whatever that helper returns, not the raw field text.
            _dap2016.dap.volet1.cadrea.notelephone = strinToPhoneNumber(data.GetFieldValueOnCodeChampXML("notelephone"));
            _dap2016.dap.volet1.cadrea.notelecopie = strinToPhoneNumber(data.GetFieldValueOnCodeChampXML("notelecopie"));
            _dap2016.dap.volet1.cadrea.adressecourrielreferentdapoffice = data.GetFieldValueOnCodeChampXML("adressecourrielreferentdapoffice");
            // cadreb receives activity counts, the office type, the number of offices, the tax
            // regime and the share count of the company.
            _dap2016.dap.volet1.cadreb = new TALDERA.ZENBEVIO.cadreb();
            // Counts are parsed as decimal and then cast to int, which truncates toward zero: 12.9
            // becomes 12 and -3.5 becomes -3. A value beyond the int range throws
            // OverflowException. The result is stored as text.
            _dap2016.dap.volet1.cadreb.nombredactesaurepertoire = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredactesaurepertoire"))).ToString();
            _dap2016.dap.volet1.cadreb.nombredeclarationssuccession = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredeclarationssuccession"))).ToString();
            // Spaces are removed before Enum.Parse, so a label written with spaces can match a
            // member name written without them. Enum.Parse is case-sensitive here and throws
            // ArgumentException for text that is neither a member name nor a number.
            _dap2016.dap.volet1.cadreb.typedoffice = (TALDERA.ZENBEVIO.Type_Office_Type)Enum.Parse(typeof(TALDERA.ZENBEVIO.Type_Office_Type), data.GetFieldValueOnCodeChampXML("typedoffice").Replace(" ", ""));
            // nombredofficeslasdn is written only for a count above zero; zero or a negative count
            // leaves it unassigned. The same field is parsed twice, once for the test and once for
            // the stored text, and both parses give the same result.
            if ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredofficeslasdn")) > 0)
                _dap2016.dap.volet1.cadreb.nombredofficeslasdn = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredofficeslasdn"))).ToString();
            // Unlike typedoffice, regimefiscal is parsed without removing spaces, so the source
            // text must match a member name exactly, case included, or Enum.Parse throws.
            _dap2016.dap.volet1.cadreb.regimefiscal = (TALDERA.ZENBEVIO.regimefiscal)Enum.Parse(typeof(TALDERA.ZENBEVIO.regimefiscal), data.GetFieldValueOnCodeChampXML("regimefiscal"));
            // The share count is cast to Int64 rather than int, so counts up to about 9.2e18 are
            // accepted. Fractions are truncated toward zero before the count is stored as text.
            _dap2016.dap.volet1.cadreb.nbpartsactioncapitalsocialsociete = ((Int64)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nbpartsactioncapitalsocialsociete"))).ToString();
            // cadrec receives headcounts of notaries and staff by category, split into full time
            // and part time, plus the full-time equivalent and the identification of the
            // accounting software.
            _dap2016.dap.volet1.cadrec = new TALDERA.ZENBEVIO.cadrec();
            _dap2016.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries = new TALDERA.ZENBEVIO.nombresnotaireshorsnotairessalaries();
            // Headcounts go through stringToDapInt rather than the decimal-then-cast pattern used
            // in cadreb, so their type and their handling of blank input follow that helper.
            _dap2016.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries.horsnotairessalaries = stringToDapInt(data.GetFieldValueOnCodeChampXML("horsnotairessalaries"));
            _dap2016.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries.dontnotairesassociesenindustrieseulement = stringToDapInt(data.GetFieldValueOnCodeChampXML("dontnotairesassociesenindustrieseulement"));
            _dap2016.dap.volet1.cadrec.nombrenotairessalariesnonassocies = stringToDapInt(data.GetFieldValueOnCodeChampXML("nombrenotairessalariesnonassocies"));
            // effectif and encdd sit in their own sub-object, which is created here, just before
            // the two values are set.
            _dap2016.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode = new TALDERA.ZENBEVIO.effectifdeclarecrpcenaladatefinperiode();
            _dap2016.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode.effectif = stringToDapInt(data.GetFieldValueOnCodeChampXML("effectif"));
            _dap2016.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode.encdd = stringToDapInt(data.GetFieldValueOnCodeChampXML("encdd"));
            _dap2016.dap.volet1.cadrec.notsalariestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notsalariestpsplein"));
            _dap2016.dap.volet1.cadrec.notsalariestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notsalariestpspartiel"));
            _dap2016.dap.volet1.cadrec.notassistanttpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notassistanttpsplein"));
            _dap2016.dap.volet1.cadrec.notassistanttpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notassistanttpspartiel"));
            _dap2016.dap.volet1.cadrec.notstagiairestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notstagiairestpsplein"));
            _dap2016.dap.volet1.cadrec.notstagiairestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notstagiairestpspartiel"));
            _dap2016.dap.volet1.cadrec.autrescadrestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrescadrestpsplein"));
            _dap2016.dap.volet1.cadrec.autrescadrestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrescadrestpspartiel"));
            _dap2016.dap.volet1.cadrec.autrestechnicienstpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrestechnicienstpsplein"));
            _dap2016.dap.volet1.cadrec.autrestechnicienstpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrestechnicienstpspartiel"));
            _dap2016.dap.volet1.cadrec.employestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("employestpsplein"));
            _dap2016.dap.volet1.cadrec.employestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("employestpspartiel"));
            // autrespersonnesappointees is the only headcount read with GetFieldValue, under the
            // key autre_plein_partiel, instead of by XML field code.
            _dap2016.dap.volet1.cadrec.autrespersonnesappointees = stringToDapInt(data.GetFieldValue("autre_plein_partiel"));
            // The full-time equivalent stays a decimal, so a value such as 4.5 is kept whole
            // rather than truncated like the counts above.
            _dap2016.dap.volet1.cadrec.equivalenttempspleinenfindexercice = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("equivalenttempspleinenfindexercice"));
            // Software name, version and receipt number are copied as text with no conversion or
            // check.
            _dap2016.dap.volet1.cadrec.nomlogiciel = data.GetFieldValueOnCodeChampXML("nomlogiciel");
            _dap2016.dap.volet1.cadrec.noversion = data.GetFieldValueOnCodeChampXML("noversion");
            _dap2016.dap.volet1.cadrec.norecepisselogicielcomptable = data.GetFieldValueOnCodeChampXML("norecepisselogicielcomptable");
            // volet2 lists notaries in two arrays, cadred1 and cadred2, and closes with a block of
            // totals for both.
            _dap2016.dap.volet2 = new TALDERA.ZENBEVIO.volet2();
            // The number of cadred1 entries comes from the variable nNotaireD1, read through
            // GetVarValue, not from the field data. This count fixes the array length, and a
            // negative count makes the array creation throw OverflowException.
            long n = global.StringToLong(data.GetVarValue("nNotaireD1"));
            // A new array holds only null slots. The loop fills every index from 0 to n-1 with a
            // new object, and a count of zero leaves an empty array.
            _dap2016.dap.volet2.cadred1 = new TALDERA.ZENBEVIO.notairesporteurspartsoudactionsclotureexercicecomptable[n];
            // s holds the key prefix of the current notary and is reused by both the cadred1 and
            // cadred2 loops.
            string s;
            // ns holds the status count of the current cadred1 entry and is read again for each
            // notary.
            long ns;
            // Array positions start at 0, but source keys and references start at 1, so entry i is
            // read under the prefix d1[i+1].
            for (int i = 0; i < n; i++)
            {
                // For i = 0 the prefix is d1[1]., so the first notary's name is read under
                // d1[1].nom and its first name under d1[1].prenom.
                s = "d1[" + (i + 1).ToString() + "].";
                _dap2016.dap.volet2.cadred1[i] = new TALDERA.ZENBEVIO.notairesporteurspartsoudactionsclotureexercicecomptable();
                // references numbers the entries 1, 2, 3 in array order, which is the same number
                // used in that entry's source keys.
                _dap2016.dap.volet2.cadred1[i].references = (i + 1).ToString();
                _dap2016.dap.volet2.cadred1[i].codenotaireinterneaucsnencoursexercice = data.GetFieldValueOnCodeChampXML(s + "codenotaireinterneaucsnencoursexercice");
                _dap2016.dap.volet2.cadred1[i].nom = data.GetFieldValueOnCodeChampXML(s + "nom");
                _dap2016.dap.volet2.cadred1[i].prenom = data.GetFieldValueOnCodeChampXML(s + "prenom");
                // Each notary's status count is read from the variable nStatut[k], using the same
                // 1-based k as the prefix. For the second notary the variable is nStatut[2].
                ns = global.StringToLong(data.GetVarValue("nStatut[" + (i + 1).ToString() + "]"));
                // The status array is sized by that count, so a notary whose count is zero gets an
                // empty lesstatuts array and the inner loop does not run.
                _dap2016.dap.volet2.cadred1[i].lesstatuts = new TALDERA.ZENBEVIO.statut[ns];
                // j runs from 0, and status keys use j+1, matching the 1-based numbering of the
                // notary prefix.
                for (int j = 0; j < ns; j++)
                {
                    // Status keys nest under the notary prefix. The third status of the second
                    // notary reads its end date under d1[2].lesstatuts[3].datefin.
                    string sStatut = "lesstatuts[" + (j + 1).ToString() + "].";
                    _dap2016.dap.volet2.cadred1[i].lesstatuts[j] = new TALDERA.ZENBEVIO.statut();
                    // Status start and end dates use the same stringToDapDate conversion as the
                    // header dates, so all dates share one format.
                    _dap2016.dap.volet2.cadred1[i].lesstatuts[j].datedebutperiode = stringToDapDate(data.GetFieldValueOnCodeChampXML(s + sStatut + "datedebutperiode"));
                    _dap2016.dap.volet2.cadred1[i].lesstatuts[j].datefin = stringToDapDate(data.GetFieldValueOnCodeChampXML(s + sStatut + "datefin"));
                    // A status label that fails to parse is skipped without any error. The catch
                    // swallows the exception, so that statut keeps whatever Value its new object
                    // already holds, and the loop goes on with the next status.
                    try
                    {
                        // Spaces and commas are removed before parsing, so a label written with
                        // either is compared with a member name that has neither. Removing commas
                        // also keeps Enum.Parse from reading the text as a list of several member
                        // names.
                        _dap2016.dap.volet2.cadred1[i].lesstatuts[j].Value = (TALDERA.ZENBEVIO.Statut_Type)Enum.Parse(typeof(TALDERA.ZENBEVIO.Statut_Type), data.GetFieldValueOnCodeChampXML(s + sStatut + "Value").Replace(" ", "").Replace(",", ""));
                    }
                    catch { }
                }

                // Capital shares and industry shares are truncated to whole numbers through an
                // Int64 cast and stored as text.
                _dap2016.dap.volet2.cadred1[i].nbpartsoudactionsclotureexercicecomptablecapital = ((Int64)global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "nbpartsoudactionsclotureexercicecomptablecapital"))).ToString();
                _dap2016.dap.volet2.cadred1[i].nbpartsoudactionsclotureexercicecomptableindustrie = ((Int64)global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "nbpartsoudactionsclotureexercicecomptableindustrie"))).ToString();

                // Each cadred1 entry gets its own breakdown object holding the notary's share of
                // the result and related charges. All of these are decimals read under the same d1
                // prefix.
                _dap2016.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges = new TALDERA.ZENBEVIO.repartitiondesresultatsetcertainescharges();
                _dap2016.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.quotepartbeneficeouperte = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "quotepartbeneficeouperte"));
                _dap2016.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.cotisationssocialesnotaire = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "cotisationssocialesnotaire"));
                _dap2016.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.capitalremboursedanslannee = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "capitalremboursedanslannee"));
                _dap2016.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.interetsdesempruntsprofessionnelsassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "interetsdesempruntsprofessionnelsassocie"));
                _dap2016.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.beneficedistribuablealassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "beneficedistribuablealassocie"));
                _dap2016.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.remunerationnotaireassocieensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "remunerationnotaireassocieensel"));
                // remunerationnotairesalarie is filled only for cadred1. The cadred2 breakdown
                // below fills the same fields except this one.
                _dap2016.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.remunerationnotairesalarie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "remunerationnotairesalarie"));
            }

            // n is reused for the cadred2 count, now read from nNotaireD2. From here on, n no
            // longer holds the cadred1 length.
            n = global.StringToLong(data.GetVarValue("nNotaireD2"));
            // cadred2 uses its own element type, which carries address, departement and profession
            // fields and has no statuses. A negative count throws, as for cadred1.
            _dap2016.dap.volet2.cadred2 = new TALDERA.ZENBEVIO.notairespasenexerciceaucourslannee[n];
            for (int i = 0; i < n; i++)
            {
                // Keys for this list use the d2 prefix with the same 1-based numbering, so the
                // first entry's name is read under d2[1].nom.
                s = "d2[" + (i + 1).ToString() + "].";
                _dap2016.dap.volet2.cadred2[i] = new TALDERA.ZENBEVIO.notairespasenexerciceaucourslannee();
                _dap2016.dap.volet2.cadred2[i].nom = data.GetFieldValueOnCodeChampXML(s + "nom");
                _dap2016.dap.volet2.cadred2[i].prenom = data.GetFieldValueOnCodeChampXML(s + "prenom");
                _dap2016.dap.volet2.cadred2[i].adresse = data.GetFieldValueOnCodeChampXML(s + "adresse");
                // The postal code is kept in a local because it is stored and also used below to
                // derive the departement.
                String cp = data.GetFieldValueOnCodeChampXML(s + "codepostal");
                _dap2016.dap.volet2.cadred2[i].codepostal = cp;
                _dap2016.dap.volet2.cadred2[i].localite = data.GetFieldValueOnCodeChampXML(s + "localite");
                // The country and the postal code decide the departement. dept starts as 99 and
                // keeps that value for any country other than France or blank, unless the postal
                // code is missing.
                String pays = data.GetFieldValueOnCodeChampXML(s + "pays");
                String dept = "99";
                // A null country becomes an empty string, so the ToUpper call and the comparisons
                // that follow always work on a real string.
                if (pays == null)
                    pays = "";
                // The France test ignores case and surrounding spaces, but the blank test needs an
                // exact empty string. In either case the country is stored as empty and the
                // departement comes from the postal code. For example, a country of " france "
                // with postal code 69003 gives an empty country and departement 69.
                if (pays.ToUpper().Trim() == "FRANCE" || pays == "")
                {
                    // For French or blank countries dept is cleared first, so a postal code too
                    // short to split leaves it empty rather than 99.
                    pays = "";
                    dept = "";
                    // Only a postal code of at least two characters gives a departement, taken
                    // from its first two characters. A one-character code leaves dept empty.
                    if (cp != null && cp.Length >= 2)
                        dept = cp.Substring(0, 2);
                }
                // A missing postal code overrides every earlier choice and sets dept to 00, even
                // for a foreign country. BELGIQUE with an empty code gives departement 00, and the
                // country is kept as BELGIQUE.
                if (cp == "" || cp == null)
                    dept = "00";
                // The country is stored after normalisation, so any entry that matched France or
                // was blank is written with an empty country.
                _dap2016.dap.volet2.cadred2[i].pays = pays;
                _dap2016.dap.volet2.cadred2[i].departement = dept;
                _dap2016.dap.volet2.cadred2[i].profession = data.GetFieldValueOnCodeChampXML(s + "profession");
                _dap2016.dap.volet2.cadred2[i].codenotaireinterneaucsn = data.GetFieldValueOnCodeChampXML(s + "codenotaireinterneaucsn");
                // The share count at closing is truncated through Int64 and stored as text, as in
                // cadred1.
                _dap2016.dap.volet2.cadred2[i].nombrepartsoudactionsclotureexercice = ((Int64)global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "nombrepartsoudactionsclotureexercice"))).ToString();
                // The breakdown for cadred2 has its own nested type and fills six fields under the
                // d2 prefix, the same fields as cadred1 without the salaried notary pay.
                _dap2016.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges = new TALDERA.ZENBEVIO.notairespasenexerciceaucourslanneeRepartitiondesresultatsetcertainescharges();
                _dap2016.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.quotepartbeneficeouperte = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "quotepartbeneficeouperte"));
                _dap2016.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.cotisationssocialesnotaire = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "cotisationssocialesnotaire"));
                _dap2016.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.capitalremboursedanslannee = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "capitalremboursedanslannee"));
                _dap2016.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.interetsdesempruntsprofessionnelsassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "interetsdesempruntsprofessionnelsassocie"));
                _dap2016.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.beneficedistribuablealassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "beneficedistribuablealassocie"));
                _dap2016.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.remunerationnotaireassocieensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(s + "remunerationnotaireassocieensel"));
            }

            // The totals block reads each total from its own field code rather than summing
            // cadred1 and cadred2. Nothing here checks that the totals match the entries.
            _dap2016.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2 = new TALDERA.ZENBEVIO.totalpourtouteslesreferencesdescadresd1etd2();
            // The total share count is truncated to a whole number through Int64 and stored as
            // text, like the individual share counts.
            _dap2016.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalnombrepartsoudactionsclotureexercice = ((Int64)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalnombrepartsoudactionsclotureexercice"))).ToString();
            _dap2016.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldescotisationssocialesdesnotaires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldescotisationssocialesdesnotaires"));
            _dap2016.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalcapitalremboursedanslannee = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalcapitalremboursedanslannee"));
            _dap2016.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalbeneficedistribuableouperte = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalbeneficedistribuableouperte"));
            _dap2016.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesinteretsdesempruntsprofessionnelsdesassocies = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesinteretsdesempruntsprofessionnelsdesassocies"));
            _dap2016.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesremunerationsdesnotairesassociesensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairesassociesensel"));
            _dap2016.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesremunerationsdesnotairessalaries = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairessalaries"));
            _dap2016.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalbeneficedistribuableauxassocies = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalbeneficedistribuableauxassocies"));
            // volet3 holds fee and tax amounts in sections cadree to cadrei, each built as a new
            // object.
            _dap2016.dap.volet3 = new TALDERA.ZENBEVIO.volet3();
            _dap2016.dap.volet3.cadree = new TALDERA.ZENBEVIO.cadree();
            // cadree holds two asset amounts and a total, all copied as decimals without change of
            // sign.
            _dap2016.dap.volet3.cadree.locauxinstallationsetagencements = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locauxinstallationsetagencements"));
            _dap2016.dap.volet3.cadree.mobiliermaterieletmaterielroulant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobiliermaterieletmaterielroulant"));
            // Section totals are read under keys qualified by the section name, such as
            // cadree.total, cadreh.total and cadrei.total. The qualifier keeps each section's
            // total separate from the others in the source data.
            _dap2016.dap.volet3.cadree.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadree.total"));
            _dap2016.dap.volet3.cadref = new TALDERA.ZENBEVIO.cadref();
            // cadref lists emoluments by kind. The two ecretement amounts are negated when stored,
            // and the other lines keep their sign.
            _dap2016.dap.volet3.cadref.emolumentsventesauf7062019 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsventesauf7062019"));
            // The ecretement is stored with its sign reversed: 1500 in the source becomes -1500,
            // and -200 becomes 200. The same negation is applied to each deduction-type amount
            // later on, so a positive source figure appears as a reduction in the declaration.
            _dap2016.dap.volet3.cadref.ecretementemolumentsproportionnelsdevente = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementemolumentsproportionnelsdevente"));
            _dap2016.dap.volet3.cadref.emolumentscredit = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentscredit"));
            _dap2016.dap.volet3.cadref.emolumentsdactesfamiliauxetsuccession = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsdactesfamiliauxetsuccession"));
            _dap2016.dap.volet3.cadref.emolumentssocietessoumisesapublicitefonciere = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentssocietessoumisesapublicitefonciere"));
            _dap2016.dap.volet3.cadref.emolumentsproportionnelsdiverssauf7062089 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsproportionnelsdiverssauf7062089"));
            // The second ecretement, on various proportional emoluments, is negated in the same
            // way as the first.
            _dap2016.dap.volet3.cadref.ecretementemolumentsproportionnelsdivers = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementemolumentsproportionnelsdivers"));
            // totalnetdesecretements is read as supplied. It is not recomputed from the lines
            // above, so nothing here ties it to the negated ecretement amounts.
            _dap2016.dap.volet3.cadref.totalnetdesecretements = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadref.totalnetdesecretements"));
            // cadreg holds optional negotiation and transaction amounts, each written only when it
            // is non-zero, plus a negotiation total that is always written.
            _dap2016.dap.volet3.cadreg = new TALDERA.ZENBEVIO.cadreg();
            // OneValue is a scratch variable reused for each optional amount until near the end of
            // the method.
            decimal OneValue;
            OneValue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsnegociationdimmeubles"));
            // A zero amount leaves the Specified flag false, and XmlSerializer then leaves the
            // element out instead of writing 0. Any non-zero value, including a negative one, sets
            // the flag and is emitted.
            if (OneValue != 0)
            {
                _dap2016.dap.volet3.cadreg.emolumentsnegociationdimmeublesSpecified = true;
                _dap2016.dap.volet3.cadreg.emolumentsnegociationdimmeubles = OneValue;
            }
            OneValue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsnegociationbaux"));
            if (OneValue != 0)
            {
                _dap2016.dap.volet3.cadreg.emolumentsnegociationbauxSpecified = true;
                _dap2016.dap.volet3.cadreg.emolumentsnegociationbaux = OneValue;
            }
            // The field code and the member name for this amount contain accented letters, unlike
            // the other keys. The lookup receives the key exactly as written here.
            OneValue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresémolumentsnégociation"));
            if (OneValue != 0)
            {
                _dap2016.dap.volet3.cadreg.autresémolumentsnégociationSpecified = true;
                _dap2016.dap.volet3.cadreg.autresémolumentsnégociation = OneValue;
            }
            // The negotiation total has no Specified flag and is always written, even when all
            // three amounts above were left out for being zero.
            _dap2016.dap.volet3.cadreg.totalemolumentsnegociation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalemolumentsnegociation"));
            // emolumentstransaction follows the same rule: it is written only when it is non-zero.
            OneValue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentstransaction"));
            if (OneValue != 0)
            {
                _dap2016.dap.volet3.cadreg.emolumentstransactionSpecified = true;
                _dap2016.dap.volet3.cadreg.emolumentstransaction = OneValue;
            }
            // cadreh groups fees into sub-blocks h1 and h2, each with its own subtotal, and a
            // cadreh total. All three totals are read as supplied.
            _dap2016.dap.volet3.cadreh = new TALDERA.ZENBEVIO.cadreh();
            _dap2016.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial = new TALDERA.ZENBEVIO.h1autreshonorairesdusecteurcommercial();
            // The h1 amounts are written without conditions, so a zero appears as 0 in the output
            // rather than being left out as in cadreg.
            _dap2016.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.honorairesdenegociationapres1mars2016 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("honorairesdenegociationapres1mars2016"));
            _dap2016.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.honorairesdetransactionapres1mars2016 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("honorairesdetransactionapres1mars2016"));
            _dap2016.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.negociationventesfondsdecommerce = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("negociationventesfondsdecommerce"));
            _dap2016.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.ventefondcommerce = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ventefondcommerce"));
            _dap2016.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.bauxcommerciaux = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("bauxcommerciaux"));
            _dap2016.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.droitsspecifiquesdessocietes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitsspecifiquesdessocietes"));
            // soustotalh1 is not computed from the h1 fields above. It is read under its own code
            // and can differ from their sum.
            _dap2016.dap.volet3.cadreh.h1autreshonorairesdusecteurcommercial.soustotalh1 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustotalh1"));
            _dap2016.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables = new TALDERA.ZENBEVIO.h2honorairesdeconsultationsdetachables();
            // The h2 fee lines are copied as decimals with no change of sign and no omission of
            // zeros.
            _dap2016.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.contratsdelouagedouvrageetdindustrie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("contratsdelouagedouvrageetdindustrie"));
            _dap2016.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.ventesparadjudicationvolontairedemeubles = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ventesparadjudicationvolontairedemeubles"));
            _dap2016.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.droitsrecettesgerance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitsrecettesgerance"));
            _dap2016.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.expertises = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("expertises"));
            _dap2016.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.consultationsanalysespatrimoniales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("consultationsanalysespatrimoniales"));
            _dap2016.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.conseilauxassociationsetcollectivites = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("conseilauxassociationsetcollectivites"));
            _dap2016.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.autresconseilsjuridiques = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresconseilsjuridiques"));
            _dap2016.dap.volet3.cadreh.h2honorairesdeconsultationsdetachables.soustotalh2 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustotalh2"));
            // cadreh.total is read on its own. Nothing here checks that it equals soustotalh1 plus
            // soustotalh2.
            _dap2016.dap.volet3.cadreh.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadreh.total"));
            // cadrei holds tax amounts and their total, all copied from the source without any
            // change of sign.
            _dap2016.dap.volet3.cadrei = new TALDERA.ZENBEVIO.cadrei();
            _dap2016.dap.volet3.cadrei.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement"));
            _dap2016.dap.volet3.cadrei.droitmutationentrevifs = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitmutationentrevifs"));
            _dap2016.dap.volet3.cadrei.droitssuccession = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitssuccession"));
            _dap2016.dap.volet3.cadrei.plusvalues = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("plusvalues"));
            _dap2016.dap.volet3.cadrei.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadrei.total"));
            // bilan replaces any previous balance sheet. volet4 holds the asset side and volet5
            // the liability side.
            _dap2016.bilan = new TALDERA.ZENBEVIO.bilan();
            _dap2016.bilan.volet4 = new TALDERA.ZENBEVIO.volet4();
            // Each asset line carries three values, brut, ammortis and net, read under keys of the
            // form line.brut, line.ammortis and line.net. Net is read as supplied, not computed as
            // brut minus ammortis.
            _dap2016.bilan.volet4.actif = new TALDERA.ZENBEVIO.actif_type();
            _dap2016.bilan.volet4.actif.actifimmobilise = new TALDERA.ZENBEVIO.actifimmobilise();
            // Asset keys use only the line's own name before the suffix, such as
            // capitalsouscritnonappele.brut, not the full nesting path of the object they fill.
            _dap2016.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele = new TALDERA.ZENBEVIO.capitalsouscritnonappele();
            _dap2016.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.net"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles = new TALDERA.ZENBEVIO.immobilisationsincorporelles();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.net"));
            // immobilisationscorporelles is a container with one child object per kind of tangible
            // asset. Each child has the same brut, ammortis and net values.
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles = new TALDERA.ZENBEVIO.immobilisationscorporelles();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains = new TALDERA.ZENBEVIO.terrains();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.net"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions = new TALDERA.ZENBEVIO.constructions();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.net"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements = new TALDERA.ZENBEVIO.installationsagencementsamenagements();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.net"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport = new TALDERA.ZENBEVIO.materieltransport();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.net"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique = new TALDERA.ZENBEVIO.materielbureauetmaterielinformatique();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.net"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau = new TALDERA.ZENBEVIO.mobilierbureau();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.net"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours = new TALDERA.ZENBEVIO.immobilisationscorporellesencours();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.net"));
            // immobilisationfinancieres is set directly under actifimmobilise, alongside the
            // intangible and tangible groups.
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres = new TALDERA.ZENBEVIO.immobilisationfinancieres();
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.net"));
            // The fixed-asset total is read under actifimmobilise.total, followed by the suffix.
            // The parent name qualifies the key because several groups have a total.
            _dap2016.bilan.volet4.actif.actifimmobilise.total = new TALDERA.ZENBEVIO.actifimmobiliseTotal();
            _dap2016.bilan.volet4.actif.actifimmobilise.total.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.brut"));
            _dap2016.bilan.volet4.actif.actifimmobilise.total.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.ammortis"));
            _dap2016.bilan.volet4.actif.actifimmobilise.total.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.net"));
            // Current assets nest two groups, actifcirculant with its lines and
            // comptesregularisation beside it, followed by a total for the whole section.
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation = new TALDERA.ZENBEVIO.actifcirculantetcomptesregularisation();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant = new TALDERA.ZENBEVIO.actifcirculant();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours = new TALDERA.ZENBEVIO.stocksetencours();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.net"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes = new TALDERA.ZENBEVIO.avancesetacomptesversessurcommandes();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.net"));
            // creances is a container for three receivable lines, each with its own brut, ammortis
            // and net values.
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances = new TALDERA.ZENBEVIO.creances();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches = new TALDERA.ZENBEVIO.creancesclientetcomptesrattaches();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.net"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation = new TALDERA.ZENBEVIO.creancesnotairesenconcoursetenparticipation();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.net"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances = new TALDERA.ZENBEVIO.autrescreances();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.net"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse = new TALDERA.ZENBEVIO.capitalsouscritappelenonverse();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.net"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement = new TALDERA.ZENBEVIO.valeursmobilieresplacement();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.net"));
            // disponibilites splits cash holdings into three lines, each created before its values
            // are set.
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites = new TALDERA.ZENBEVIO.disponibilites();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises = new TALDERA.ZENBEVIO.etablissementsdepositairesautorises();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.net"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers = new TALDERA.ZENBEVIO.fondsdetenuspourcomptetiers();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.net"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites = new TALDERA.ZENBEVIO.autresdisponibilites();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.net"));
            // comptesregularisation holds a single line, chargesconstateesdavance, with the usual
            // three values.
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation = new TALDERA.ZENBEVIO.comptesregularisation();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance = new TALDERA.ZENBEVIO.chargesconstateesdavance();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.net"));
            // The current-asset section total is read under
            // actifcirculantetcomptesregularisation.total and is not summed from the lines above.
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.total = new TALDERA.ZENBEVIO.actifcirculantetcomptesregularisationTotal();
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.brut"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.ammortis"));
            _dap2016.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.net"));
            // chargesarepartirsurplusieursexercices sits directly under actif, outside both the
            // fixed-asset and the current-asset groups.
            _dap2016.bilan.volet4.actif.chargesarepartirsurplusieursexercices = new TALDERA.ZENBEVIO.chargesarepartirsurplusieursexercices();
            _dap2016.bilan.volet4.actif.chargesarepartirsurplusieursexercices.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.brut"));
            _dap2016.bilan.volet4.actif.chargesarepartirsurplusieursexercices.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.ammortis"));
            _dap2016.bilan.volet4.actif.chargesarepartirsurplusieursexercices.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.net"));
            // The grand total uses keys prefixed actif.totalgeneral, which keeps it separate from
            // passif.totalgeneral read later for the liability side.
            _dap2016.bilan.volet4.actif.totalgeneral = new TALDERA.ZENBEVIO.totalgeneral();
            _dap2016.bilan.volet4.actif.totalgeneral.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.brut"));
            _dap2016.bilan.volet4.actif.totalgeneral.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.ammortis"));
            _dap2016.bilan.volet4.actif.totalgeneral.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.net"));
            // The three extra asset figures that follow are written only when non-zero. A zero
            // leaves the Specified flag false and the element is not serialised.
            OneValue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporellescorrespondantaudroitdepresentation"));
            if (OneValue != 0)
            {
                _dap2016.bilan.volet4.actif.immobilisationsincorporellescorrespondantaudroitdepresentationSpecified = true;
                _dap2016.bilan.volet4.actif.immobilisationsincorporellescorrespondantaudroitdepresentation = OneValue;
            }
            OneValue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsfinancieresamoinsdunan"));
            if (OneValue != 0)
            {
                _dap2016.bilan.volet4.actif.immobilisationsfinancieresamoinsdunanSpecified = true;
                _dap2016.bilan.volet4.actif.immobilisationsfinancieresamoinsdunan = OneValue;
            }
            OneValue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavanceaplusdunan"));
            if (OneValue != 0)
            {
                _dap2016.bilan.volet4.actif.chargesconstateesdavanceaplusdunanSpecified = true;
                _dap2016.bilan.volet4.actif.chargesconstateesdavanceaplusdunan = OneValue;
            }
            // volet5 holds liabilities as single decimal amounts rather than the brut, ammortis
            // and net triples of the asset side.
            _dap2016.bilan.volet5 = new TALDERA.ZENBEVIO.volet5();
            _dap2016.bilan.volet5.passif = new TALDERA.ZENBEVIO.passif();
            _dap2016.bilan.volet5.passif.capitauxpropres = new TALDERA.ZENBEVIO.capitauxpropres();
            // Equity lines are copied as supplied, except the partners' accounts, which are
            // negated.
            _dap2016.bilan.volet5.passif.capitauxpropres.capital = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capital"));
            _dap2016.bilan.volet5.passif.capitauxpropres.primesdemissionfusiondapport = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("primesdemissionfusiondapport"));
            _dap2016.bilan.volet5.passif.capitauxpropres.ecartreevaluation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecartreevaluation"));
            _dap2016.bilan.volet5.passif.capitauxpropres.reserves = new TALDERA.ZENBEVIO.reserves();
            _dap2016.bilan.volet5.passif.capitauxpropres.reserves.reserveslegales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reserveslegales"));
            _dap2016.bilan.volet5.passif.capitauxpropres.reserves.reservesstatutairesoucontractuelles = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reservesstatutairesoucontractuelles"));
            _dap2016.bilan.volet5.passif.capitauxpropres.reserves.autresreserves = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresreserves"));
            _dap2016.bilan.volet5.passif.capitauxpropres.reportanouveau = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reportanouveau"));
            _dap2016.bilan.volet5.passif.capitauxpropres.resultatlexercice = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatlexercice"));
            // The partners' accounts figure is stored with its sign reversed, so a source balance
            // of 20000 is written as -20000.
            _dap2016.bilan.volet5.passif.capitauxpropres.comptesduoudesnotairesassocies = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("comptesduoudesnotairesassocies"));
            // capitauxpropres has two totals, soustotal and total, each read under its qualified
            // key. Neither is derived from the other or from the lines.
            _dap2016.bilan.volet5.passif.capitauxpropres.soustotal = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitauxpropres.soustotal"));
            _dap2016.bilan.volet5.passif.capitauxpropres.subventiondinvestissement = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("subventiondinvestissement"));
            _dap2016.bilan.volet5.passif.capitauxpropres.provisionsreglementees = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("provisionsreglementees"));
            _dap2016.bilan.volet5.passif.capitauxpropres.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitauxpropres.total"));
            // provisionspourrisquesetcharges is a single amount placed directly under passif, not
            // inside a sub-object.
            _dap2016.bilan.volet5.passif.provisionspourrisquesetcharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("provisionspourrisquesetcharges"));
            // Debts and accruals are two sub-objects under one parent, which also holds the total
            // read for both.
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation = new TALDERA.ZENBEVIO.dettesetcomptesderegularisation();
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.dettes = new TALDERA.ZENBEVIO.dettes();
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsetdettesaupresdesetablissementscredit = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsetdettesaupresdesetablissementscredit"));
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsaupresdesassocies = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsaupresdesassocies"));
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsetdettesfinancieresdivers = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsetdettesfinancieresdivers"));
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesfournisseursetcomptesrattaches = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesfournisseursetcomptesrattaches"));
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesfiscalesetsociales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesfiscalesetsociales"));
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettessurimmobilisationsetcomptesrattaches = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettessurimmobilisationsetcomptesrattaches"));
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesnotairesenconcoursetenparticipation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesnotairesenconcoursetenparticipation"));
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.autresdettes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdettes"));
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.comptesderegularisation = new TALDERA.ZENBEVIO.comptesderegularisation();
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.comptesderegularisation.produitsconstatesdavance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsconstatesdavance"));
            // The debt and accrual total is read under dettesetcomptesderegularisation.total and
            // is not summed from the eight debt lines and the accrual.
            _dap2016.bilan.volet5.passif.dettesetcomptesderegularisation.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesetcomptesderegularisation.total"));
            // passif.totalgeneral is read as supplied. Nothing here compares it with the asset
            // grand total.
            _dap2016.bilan.volet5.passif.totalgeneral = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("passif.totalgeneral"));
            // resultatprofessionnel replaces any previous income statement and receives volet6 to
            // volet8.
            _dap2016.resultatprofessionnel = new TALDERA.ZENBEVIO.resultatprofessionnel();
            _dap2016.resultatprofessionnel.volet6 = new TALDERA.ZENBEVIO.volet6();
            // produitexploitation groups fee income net of remises, then the other operating
            // income lines and a total.
            _dap2016.resultatprofessionnel.volet6.produitexploitation = new TALDERA.ZENBEVIO.produitexploitation();
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise = new TALDERA.ZENBEVIO.emolumentsethonorairesnetsderemise();
            // Emoluments and honoraires are copied as supplied. Each ecretement, retrocession and
            // remise line in this block is negated when stored, so a positive source figure shows
            // as a deduction.
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsfixesactes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsfixesactes"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsfixesformalitessauf706129 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsfixesformalitessauf706129"));
            // The ecretement on formalities is negated: 800 in the source is stored as -800.
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.ecretementsuremolumentsformalites = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementsuremolumentsformalites"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsproportionnelssauf7062019et7062089 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsproportionnelssauf7062019et7062089"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.ecretementsuremolumentsproportionnels = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementsuremolumentsproportionnels"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.ecretementsuremolumentsproportionnelsdivers = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecretementsuremolumentsproportionnelsdivers"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.honoraires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("honoraires"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsacquisdesconfreres = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsacquisdesconfreres"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.produitsdesactivitesannexes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsdesactivitesannexes"));
            // Emoluments passed to other notaries, or fees handed back to them, are negated like
            // the remises that follow.
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsaquisauxconfreresouhonorairesretrocedes = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsaquisauxconfreresouhonorairesretrocedes"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisestotalesemolumentsethonorairesauxprochesparentsetcollaborateurs = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisestotalesemolumentsethonorairesauxprochesparentsetcollaborateurs"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.autresremisestotalesemolumentsethonorairesauxclients = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresremisestotalesemolumentsethonorairesauxclients"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxprochesparentsetcollaborateurs = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisespartiellesemolumentsauxprochesparentsetcollaborateurs"));
            // The capped remise lines for relatives and for clients are separate fields. Each is
            // read under its own key and negated on its own.
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxprochesparentsetcollaborateurs10pourcentmaximum = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisespartiellesemolumentsauxprochesparentsetcollaborateurs10pourcentmaximum"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxprochesparentsetcollaborateurs40pourcentmaximum = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisespartiellesemolumentsauxprochesparentsetcollaborateurs40pourcentmaximum"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxclients = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisespartiellesemolumentsauxclients"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxclients10pourcentmaximum = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisespartiellesemolumentsauxclients10pourcentmaximum"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisespartiellesemolumentsauxclients40pourcentmaximum = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisespartiellesemolumentsauxclients40pourcentmaximum"));
            // The block total is read under emolumentsethonorairesnetsderemise.total. It is not
            // recomputed from the signed lines above, so the negations here do not change it.
            _dap2016.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsethonorairesnetsderemise.total"));
            // The other operating income lines are copied with their sign unchanged.
            _dap2016.resultatprofessionnel.volet6.produitexploitation.variationsdesstocksencours = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("variationsdesstocksencours"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.subventionsexploitation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("subventionsexploitation"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.autresproduitsgestioncourante = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresproduitsgestioncourante"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.reprisessuramortissementsetprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reprisessuramortissementsetprovisions"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.transfertcharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("transfertcharges"));
            _dap2016.resultatprofessionnel.volet6.produitexploitation.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitexploitation.total"));
            // volet7 holds operating charges in three groups, then two direct amounts, a charges
            // total and the operating result.
            _dap2016.resultatprofessionnel.volet7 = new TALDERA.ZENBEVIO.volet7();
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation = new TALDERA.ZENBEVIO.chargesdexploitation();
            // achatsetservicesexterieurs lists purchases and external services, copied with their
            // sign unchanged.
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs = new TALDERA.ZENBEVIO.achatsetservicesexterieurs();
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.achatsetconsommations = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetconsommations"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.fournituresbureau = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fournituresbureau"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.soustraitance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustraitance"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.locationchargesimmobilieresetcreditbailimmobilier = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locationchargesimmobilieresetcreditbailimmobilier"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.locationmobiliereetleasing = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locationmobiliereetleasing"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.entretienmaterielmobilieretmaintenance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("entretienmaterielmobilieretmaintenance"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.primesdassurances = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("primesdassurances"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.etudesrecherchesetdocumentation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etudesrecherchesetdocumentation"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.interimetpersonnelexterieuralentreprise = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("interimetpersonnelexterieuralentreprise"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.remunerationstiersethonoraires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationstiersethonoraires"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.voyagesetdeplacements = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("voyagesetdeplacements"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.missionsetreceptions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("missionsetreceptions"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.affranchissementetfraispostauxdivers = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("affranchissementetfraispostauxdivers"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.fraistelecommunication = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fraistelecommunication"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.servicesbancairesetassimiles = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("servicesbancairesetassimiles"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.cotisationsprofessionnellesobligatoires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationsprofessionnellesobligatoires"));
            // This line is read under the qualified key achatsetservicesexterieurs.autres, because
            // the remunerations block below reads another field under the bare key autres.
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.autres = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetservicesexterieurs.autres"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetservicesexterieurs.total"));
            // impotsettaxes lists taxes and levies, with a total read under impotsettaxes.total.
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes = new TALDERA.ZENBEVIO.impotsettaxes();
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.taxedapprentissage = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("taxedapprentissage"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.participationalaformationprofessionnellecontinue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationalaformationprofessionnellecontinue"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.participationaleffortconstruction = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationaleffortconstruction"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.cet = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cet"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.autresimpotsettaxes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresimpotsettaxes"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotsettaxes.total"));
            // remunerations holds pay and social charges. Each line, including retraite, maladie
            // and allocationsfamiliales, is read as its own amount and not summed.
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations = new TALDERA.ZENBEVIO.remunerations();
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationpersonnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationpersonnel"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationdesnotairessalaries = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairessalaries"));
            // The same key is read again in volet8, so both places in the declaration receive the
            // same value.
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationdesnotairesassociesensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairesassociesensel"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.chargessocialespourlepersonnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargessocialespourlepersonnel"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.cotisationscrpcensuremolumentsethonoraires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationscrpcensuremolumentsethonoraires"));
            // This is a different field from totaldescotisationssocialesdesnotaires in the volet2
            // totals. The two are not linked in this code.
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.cotisationssocialesdesnotaires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationssocialesdesnotaires"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.retraite = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("retraite"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.maladie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("maladie"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.allocationsfamiliales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("allocationsfamiliales"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.csgdeductible = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("csgdeductible"));
            // autres is read under the bare key here, separate from
            // achatsetservicesexterieurs.autres above.
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.autres = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autres"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.autreschargessocialesetpersonnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autreschargessocialesetpersonnel"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.remunerations.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerations.total"));
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.autreschargesdexploitation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autreschargesdexploitation"));
            // The operating dotations are read under the bare key, separate from the qualified
            // financial and exceptional dotations in volet8.
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.dotationsauxamortissementsetauxprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dotationsauxamortissementsetauxprovisions"));
            // The charges total and the operating result are read as supplied. The result is not
            // computed as products minus charges.
            _dap2016.resultatprofessionnel.volet7.chargesdexploitation.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesdexploitation.total"));
            _dap2016.resultatprofessionnel.volet7.resultatdexploitation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatdexploitation"));
            // volet8 holds financial and exceptional items, intermediate results and the final
            // professional result.
            _dap2016.resultatprofessionnel.volet8 = new TALDERA.ZENBEVIO.volet8();
            _dap2016.resultatprofessionnel.volet8.financiers = new TALDERA.ZENBEVIO.financiers();
            // Financial and exceptional products share Produit_Type, and their charges share
            // Charges_Type. The same member names are therefore read under different prefixes,
            // such as produitsfinanciers.produits and produitsexceptionnels.produits.
            _dap2016.resultatprofessionnel.volet8.financiers.produitsfinanciers = new TALDERA.ZENBEVIO.Produit_Type();
            _dap2016.resultatprofessionnel.volet8.financiers.produitsfinanciers.produits = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.produits"));
            _dap2016.resultatprofessionnel.volet8.financiers.produitsfinanciers.reprisesuramortissementsetprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.reprisesuramortissementsetprovisions"));
            _dap2016.resultatprofessionnel.volet8.financiers.produitsfinanciers.transfertdecharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.transfertdecharges"));
            _dap2016.resultatprofessionnel.volet8.financiers.produitsfinanciers.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.total"));
            // The financial charges and their dotations are read under keys prefixed
            // chargesfinancieres.
            _dap2016.resultatprofessionnel.volet8.financiers.chargesfinancieres = new TALDERA.ZENBEVIO.Charges_Type();
            _dap2016.resultatprofessionnel.volet8.financiers.chargesfinancieres.charges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.charges"));
            _dap2016.resultatprofessionnel.volet8.financiers.chargesfinancieres.dotationsauxamortissementsetauxprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.dotationsauxamortissementsetauxprovisions"));
            _dap2016.resultatprofessionnel.volet8.financiers.chargesfinancieres.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.total"));
            // Intermediate results are copied rather than derived from the products and charges
            // above, so they can disagree with them.
            _dap2016.resultatprofessionnel.volet8.resultatfinancier = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatfinancier"));
            _dap2016.resultatprofessionnel.volet8.produitscourants = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitscourants"));
            _dap2016.resultatprofessionnel.volet8.chargescourantes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargescourantes"));
            _dap2016.resultatprofessionnel.volet8.resultatcourant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatcourant"));
            // The exceptional items repeat the financial pattern, with keys prefixed
            // produitsexceptionnels and chargesexceptionnels.
            _dap2016.resultatprofessionnel.volet8.exceptionnels = new TALDERA.ZENBEVIO.exceptionnels();
            _dap2016.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels = new TALDERA.ZENBEVIO.Produit_Type();
            _dap2016.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.produits = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.produits"));
            _dap2016.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.reprisesuramortissementsetprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.reprisesuramortissementsetprovisions"));
            _dap2016.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.transfertdecharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.transfertdecharges"));
            _dap2016.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.total"));
            _dap2016.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels = new TALDERA.ZENBEVIO.Charges_Type();
            _dap2016.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.charges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.charges"));
            _dap2016.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.dotationsauxamortissementsetauxprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.dotationsauxamortissementsetauxprovisions"));
            _dap2016.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.total"));
            _dap2016.resultatprofessionnel.volet8.resultatexceptionnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatexceptionnel"));
            // participationdessalaries7 and impotssurlessocietes8 are fields separate from
            // impotssurlessocietes, read a few lines below, and each has its own key.
            _dap2016.resultatprofessionnel.volet8.participationdessalaries7 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationdessalaries7"));
            _dap2016.resultatprofessionnel.volet8.impotssurlessocietes8 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotssurlessocietes8"));
            // Total products, total charges and the result for the year are read as supplied,
            // without being recomputed.
            _dap2016.resultatprofessionnel.volet8.totaldesproduits = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesproduits"));
            _dap2016.resultatprofessionnel.volet8.totaldescharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldescharges"));
            _dap2016.resultatprofessionnel.volet8.resultatdelexercice = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatdelexercice"));
            _dap2016.resultatprofessionnel.volet8.impotssurlessocietes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotssurlessocietes"));
            // This key is the same one read for the remuneration line in volet7, so the value
            // appears twice in the declaration.
            _dap2016.resultatprofessionnel.volet8.remunerationdesnotairesassociesensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairesassociesensel"));
            // The partners' professional loan interest is negated, so 3200 in the source is stored
            // as -3200. The per-notary interest amounts and their total in volet2 are stored
            // unchanged.
            _dap2016.resultatprofessionnel.volet8.interetsempruntsprofessionnelsdesassocies = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("interetsempruntsprofessionnelsdesassocies"));
            // The gain or loss on the sale of the office is written only when non-zero. A loss is
            // negative, so it is still emitted.
            OneValue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("plusvalueoumoinsvaluesurcessiondoffice"));
            if (OneValue != 0)
            {
                _dap2016.resultatprofessionnel.volet8.plusvalueoumoinsvaluesurcessiondofficeSpecified = true;
                _dap2016.resultatprofessionnel.volet8.plusvalueoumoinsvaluesurcessiondoffice = OneValue;
            }
            // The final professional result is read as supplied, not computed from the adjustments
            // above.
            _dap2016.resultatprofessionnel.volet8.resultatprofessionnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatprofessionnel"));
            // The comments are copied as free text. Being the last value set, they keep the
            // previous call's value if anything earlier throws.
            _dap2016.commentaires = data.GetFieldValueOnCodeChampXML("commentaires");
        }
    }
}
