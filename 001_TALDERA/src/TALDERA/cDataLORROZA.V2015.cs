/*
 * Copies an office's entered values, read one at a time from a cDataPMS by string key, into the
 * nested SELLETIA declaration tree held in _dap2015. SetData_v2015 fills the declaration section
 * by section, in a fixed order: header dates and status, office identity and staff (volet1), the
 * two lists of notaries with their shares and result allocations (volet2), fee income breakdowns
 * (volet3), the balance sheet (volet4 and volet5), and the profit and loss account (volet6 to
 * volet8). Each section object is created anew before its fields are set, so a second call
 * rebuilds the tree instead of merging into the previous one. Almost nothing is computed here.
 * Totals and subtotals are taken as entered. The only transformations are truncation of counts to
 * whole numbers, sign flips on deduction lines, a derived year, SIREN and department, and leaving
 * optional amounts unset when they are zero.
 */
using System;
using System.Data;
using System.Xml.Schema;
using System.Xml.Serialization;
using SELLETIA;
using System.Windows.Forms;

namespace TALDERA
{
    public partial class cDataLORROZA
    {

/// <summary>
/// Runs as one straight pass with no validation of its own. Every value comes from the cDataPMS
/// accessors and the conversion helpers stringToDapDate, stringToDapInt, strinToPhoneNumber and
/// global.StringToDecimal, so the source data must hold every key used below. Nothing here catches
/// the exceptions thrown by Enum.Parse, Substring or the integer casts, except around the notary
/// status values. If one of those throws, the method stops at that point and only the sections
/// assigned before it are filled.
/// </summary>
void SetData_v2015(cDataPMS data)
{
    // The period dates go through stringToDapDate, so the declaration receives whatever format
    // that helper produces, not the raw entered text.
    _dap2015.datedebutperiode = stringToDapDate(data.GetFieldValueOnCodeChampXML("datedebutperiode"));
    // The converted closing date is kept in a local because it is used twice: once to derive the
    // calendar year and once as the closing date itself.
    string d = stringToDapDate(data.GetFieldValueOnCodeChampXML("dateclotureperiode"));
    // The calendar year is the four characters starting at index 6 of the converted closing date.
    // If that value is 31/12/2015, index 6 starts "2015". The converted string must be at least 10
    // characters long, otherwise Substring throws ArgumentOutOfRangeException and nothing after
    // this line is filled.
    _dap2015.anneecivile = d.Substring(6, 4);
    _dap2015.dateclotureperiode = d;
    _dap2015.dateextraction = stringToDapDate(data.GetFieldValueOnCodeChampXML("dateextraction"));
    // Under the XmlSerializer convention, an optional value-type member is written only when its
    // Specified companion is true. The status is therefore always marked present, even though only
    // two outcomes are possible.
    _dap2015.statutdapSpecified = true;
    // The comparison is exact and case-sensitive. Only the text PROVISOIRE selects P. Any other
    // value, including an empty one or a lowercase spelling, falls through to D. This field is
    // read with GetFieldValue and a plain key, not through GetFieldValueOnCodeChampXML.
    if (data.GetFieldValue("office_statutdap") == "PROVISOIRE")
        _dap2015.statutdap = SELLETIA.Statut_Dap_Type.P;
    else
        _dap2015.statutdap = SELLETIA.Statut_Dap_Type.D;
    // A fixed identifier. It does not depend on the data, so every declaration built here carries
    // the same id.
    _dap2015.id = "DonneesOFFICE";

    // VOLET 1

    _dap2015.dap = new SELLETIA.dap();
    // Creating dap and volet1 afresh discards any previously filled volets. Every child object
    // below must be created before its own fields are assigned, or the assignment would
    // dereference null.
    _dap2015.dap.volet1 = new SELLETIA.volet1();
    _dap2015.dap.volet1.cadrea = new SELLETIA.cadrea();
    // The office codes are copied verbatim with no trimming or format check, so any padding in the
    // source reaches the declaration unchanged.
    _dap2015.dap.volet1.cadrea.codecsn = data.GetFieldValueOnCodeChampXML("codecsn");
    _dap2015.dap.volet1.cadrea.codecrpcen = data.GetFieldValueOnCodeChampXML("codecrpcen");
    _dap2015.dap.volet1.cadrea.nomtitulaireoffice = data.GetFieldValueOnCodeChampXML("nomtitulaireoffice");
    // The company name can span two lines, and the second line is read with GetFieldValue under
    // its own key rather than through GetFieldValueOnCodeChampXML.
    string raisonSociale_ligne1 = data.GetFieldValueOnCodeChampXML("raisonsocialeoudenomination");
    string raisonSociale_ligne2 = data.GetFieldValue("raisonSociale_ligne2");
    _dap2015.dap.volet1.cadrea.raisonsocialeoudenomination = raisonSociale_ligne1;

    // The second name line is not appended to the name. It is stored in the building/entrance
    // address field, so anything entered there appears as the first address line of cadre A.
    _dap2015.dap.volet1.cadrea.entreebatimentimmeubleresidencezi = raisonSociale_ligne2;
    _dap2015.dap.volet1.cadrea.numeroetlibellelavoie = data.GetFieldValueOnCodeChampXML("numeroetlibellelavoie");
    // The postal code and the locality from siege_loc are joined with a single space. For example,
    // code 12345 and locality X give "12345 X". An empty locality still leaves the trailing space.
    _dap2015.dap.volet1.cadrea.codepostalcadreA = data.GetFieldValueOnCodeChampXML("codepostalcadreA") + " " + data.GetFieldValue("siege_loc");
    // Kept in a local so the same SIRET string can both be stored and have the SIREN cut from it.
    string nosiretoffice = data.GetFieldValueOnCodeChampXML("nosiretoffice");
    _dap2015.dap.volet1.cadrea.nosiretoffice = nosiretoffice;

    // A SIRET begins with the 9-digit SIREN, so the first nine characters are taken. For a
    // 14-digit SIRET, digits 1 to 9 become nosirenoffice. If the SIRET is shorter than nine
    // characters, the SIREN is simply left unset rather than padded.
    if (nosiretoffice.Length >= 9) _dap2015.dap.volet1.cadrea.nosirenoffice = nosiretoffice.Substring(0, 9);

    // Both phone numbers pass through strinToPhoneNumber, so the declaration holds that helper's
    // normalised form rather than the typed text.
    _dap2015.dap.volet1.cadrea.notelephone = strinToPhoneNumber(data.GetFieldValueOnCodeChampXML("notelephone"));
    _dap2015.dap.volet1.cadrea.notelecopie = strinToPhoneNumber(data.GetFieldValueOnCodeChampXML("notelecopie"));
    _dap2015.dap.volet1.cadrea.adressecourrielreferentdapoffice = data.GetFieldValueOnCodeChampXML("adressecourrielreferentdapoffice");
    _dap2015.dap.volet1.cadreb = new SELLETIA.cadreb();
    // Counts are parsed as decimals and then cast to int, which truncates toward zero. For
    // example, 12.7 becomes 12 and -3.9 becomes -3. The result is stored as text. A value outside
    // the int range makes the cast throw OverflowException.
    _dap2015.dap.volet1.cadreb.nombredactesaurepertoire = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredactesaurepertoire"))).ToString();
    _dap2015.dap.volet1.cadreb.nombredeclarationssuccession = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredeclarationssuccession"))).ToString();
    // Spaces are removed before parsing, so a stored label with spaces can still match an enum
    // member name written without them. Enum.Parse here is case-sensitive and throws
    // ArgumentException when nothing matches. That exception leaves the method here, with cadreb
    // and everything after it incomplete.
    _dap2015.dap.volet1.cadreb.typedoffice = (SELLETIA.Type_Office_Type)Enum.Parse(typeof(SELLETIA.Type_Office_Type), data.GetFieldValueOnCodeChampXML("typedoffice").Replace(" ", ""));
    // The number of offices is set only when its truncated value is above zero. Zero, a negative
    // value or a fraction below 1 leaves the field at its default, so no count is written. The
    // field is read and converted twice, once for the test and once for the value.
    if ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredofficeslasdn")) > 0)
        _dap2015.dap.volet1.cadreb.nombredofficeslasdn = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredofficeslasdn"))).ToString();
    // Unlike typedoffice, the stored text is parsed as is, without removing spaces, so it must
    // equal an enum member name exactly.
    _dap2015.dap.volet1.cadreb.regimefiscal = (SELLETIA.regimefiscal)Enum.Parse(typeof(SELLETIA.regimefiscal), data.GetFieldValueOnCodeChampXML("regimefiscal"));
    // The share count is truncated to an integer in the same way as the act counts above.
    _dap2015.dap.volet1.cadreb.nbpartsactioncapitalsocialsociete = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nbpartsactioncapitalsocialsociete"))).ToString();
    _dap2015.dap.volet1.cadrec = new SELLETIA.cadrec();
    _dap2015.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries = new SELLETIA.nombresnotaireshorsnotairessalaries();
    // The notary head counts in cadre C go through stringToDapInt rather than the decimal-and-cast
    // pattern used in cadre B, so their parsing and empty-value behaviour are whatever that helper
    // provides.
    _dap2015.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries.horsnotairessalaries = stringToDapInt(data.GetFieldValueOnCodeChampXML("horsnotairessalaries"));
    _dap2015.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries.dontnotairesassociesenindustrieseulement = stringToDapInt(data.GetFieldValueOnCodeChampXML("dontnotairesassociesenindustrieseulement"));
    // Salaried non-partner notaries are a separate count, not part of the horsnotairessalaries
    // group above.
    _dap2015.dap.volet1.cadrec.nombrenotairessalariesnonassocies = stringToDapInt(data.GetFieldValueOnCodeChampXML("nombrenotairessalariesnonassocies"));
    _dap2015.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode = new SELLETIA.effectifdeclarecrpcenaladatefinperiode();
    // The staff figures declared to the CRPCEN at period end: the total workforce and the
    // fixed-term subset, each converted with stringToDapInt.
    _dap2015.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode.effectif = stringToDapInt(data.GetFieldValueOnCodeChampXML("effectif"));
    _dap2015.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode.encdd = stringToDapInt(data.GetFieldValueOnCodeChampXML("encdd"));
    // The staff breakdown below comes in full-time / part-time pairs per category. Each member of
    // a pair is read from its own key, and no sums are formed here.
    _dap2015.dap.volet1.cadrec.notsalariestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notsalariestpsplein"));
    _dap2015.dap.volet1.cadrec.notsalariestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notsalariestpspartiel"));
    _dap2015.dap.volet1.cadrec.notassistanttpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notassistanttpsplein"));
    _dap2015.dap.volet1.cadrec.notassistanttpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notassistanttpspartiel"));
    _dap2015.dap.volet1.cadrec.notstagiairestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notstagiairestpsplein"));
    _dap2015.dap.volet1.cadrec.notstagiairestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notstagiairestpspartiel"));
    _dap2015.dap.volet1.cadrec.autrescadrestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrescadrestpsplein"));
    _dap2015.dap.volet1.cadrec.autrescadrestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrescadrestpspartiel"));
    _dap2015.dap.volet1.cadrec.autrestechnicienstpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrestechnicienstpsplein"));
    _dap2015.dap.volet1.cadrec.autrestechnicienstpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrestechnicienstpspartiel"));
    _dap2015.dap.volet1.cadrec.employestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("employestpsplein"));
    _dap2015.dap.volet1.cadrec.employestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("employestpspartiel"));
    // This count is the one staff figure read with GetFieldValue and a plain key instead of
    // GetFieldValueOnCodeChampXML. Changing its key therefore follows different rules from its
    // neighbours.
    _dap2015.dap.volet1.cadrec.autrespersonnesappointees = stringToDapInt(data.GetFieldValue("autre_plein_partiel"));
    // The full-time equivalent stays a decimal and is not truncated, so 3.5 is declared as 3.5. By
    // contrast, the head counts above are whole numbers.
    _dap2015.dap.volet1.cadrec.equivalenttempspleinenfindexercice = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("equivalenttempspleinenfindexercice"));
    // Software name, version and receipt number are copied as text with no processing.
    _dap2015.dap.volet1.cadrec.nomlogiciel = data.GetFieldValueOnCodeChampXML("nomlogiciel");
    _dap2015.dap.volet1.cadrec.noversion = data.GetFieldValueOnCodeChampXML("noversion");
    _dap2015.dap.volet1.cadrec.norecepisselogicielcomptable = data.GetFieldValueOnCodeChampXML("norecepisselogicielcomptable");

    // VOLET 2
    _dap2015.dap.volet2 = new SELLETIA.volet2();
    // The number of partner notaries comes from a separate variable, nNotaireD1, not from counting
    // keyed fields. The d1 keys read below must exist for indices 1 to n. Extra entries beyond n
    // are ignored.
    int n = global.StringToLong(data.GetVarValue("nNotaireD1"));
    // The array is sized exactly n. n = 0 gives an empty array rather than null, and a negative n
    // makes the array creation throw OverflowException.
    _dap2015.dap.volet2.cadred1 = new SELLETIA.notairesporteurspartsoudactionsclotureexercicecomptable[n];
    // Array positions are zero-based while the data keys and reference numbers are one-based. The
    // loop index i therefore maps to key index i + 1 throughout.
    for (int i = 0; i < n; i++)
    {
        // Every key for this notary starts with this prefix. For i = 0 it is "d1[1].", so the
        // surname key becomes "d1[1].nom".
        string prefix = "d1[" + (i + 1) + "].";
        _dap2015.dap.volet2.cadred1[i] = new SELLETIA.notairesporteurspartsoudactionsclotureexercicecomptable();
        // The reference is the one-based position as text, so the first notary is "1". The cadre
        // D2 entries below carry no such reference.
        _dap2015.dap.volet2.cadred1[i].references = (i + 1).ToString();
        // Identity fields are copied verbatim from the prefixed keys.
        _dap2015.dap.volet2.cadred1[i].codenotaireinterneaucsnencoursexercice = data.GetFieldValueOnCodeChampXML(prefix + "codenotaireinterneaucsnencoursexercice");
        _dap2015.dap.volet2.cadred1[i].nom = data.GetFieldValueOnCodeChampXML(prefix + "nom");
        _dap2015.dap.volet2.cadred1[i].prenom = data.GetFieldValueOnCodeChampXML(prefix + "prenom");
        // The status count for notary i + 1 is read from "nStatut[i+1]". This key has no d1
        // prefix, so it is tied to the D1 list by position alone.
        int n2 = global.StringToLong(data.GetVarValue("nStatut[" + (i + 1) + "]"));
        // n2 = 0 yields an empty status array. As with n, a negative count makes the allocation
        // throw.
        _dap2015.dap.volet2.cadred1[i].lesstatuts = new SELLETIA.statut[n2];
        for (int j = 0; j < n2; j++)
        {
            // The status keys nest inside the notary prefix. For i = 1 and j = 2, the start date
            // key is "d1[2].lesstatuts[3].datedebutperiode".
            string prefix2 = "lesstatuts[" + (j + 1) + "].";
            _dap2015.dap.volet2.cadred1[i].lesstatuts[j] = new SELLETIA.statut();
            // Each status period's start and end dates go through the same stringToDapDate
            // conversion as the header dates.
            _dap2015.dap.volet2.cadred1[i].lesstatuts[j].datedebutperiode = stringToDapDate(data.GetFieldValueOnCodeChampXML(prefix + prefix2 + "datedebutperiode"));
            _dap2015.dap.volet2.cadred1[i].lesstatuts[j].datefin = stringToDapDate(data.GetFieldValueOnCodeChampXML(prefix + prefix2 + "datefin"));
            // Any failure while reading or parsing the status value is swallowed, including a text
            // that matches no member of Statut_Type. The status then keeps the value it had after
            // construction, and the loop carries on with the next status.
            try
            {
                // Spaces and commas are stripped before parsing, so a label written with
                // separators can still match a member name written without them. Matching remains
                // case-sensitive.
                _dap2015.dap.volet2.cadred1[i].lesstatuts[j].Value =
                    (SELLETIA.Statut_Type)Enum.Parse(typeof(SELLETIA.Statut_Type),
                    data.GetFieldValueOnCodeChampXML(prefix + prefix2 + "Value").Replace(" ", "").Replace(",", ""));
            }
            catch { }
        }
        // The parts are split into capital and industry holdings. Each is truncated to an integer
        // and stored as text, like the other share counts.
        _dap2015.dap.volet2.cadred1[i].nbpartsoudactionsclotureexercicecomptablecapital = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "nbpartsoudactionsclotureexercicecomptablecapital"))).ToString();
        _dap2015.dap.volet2.cadred1[i].nbpartsoudactionsclotureexercicecomptableindustrie = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "nbpartsoudactionsclotureexercicecomptableindustrie"))).ToString();
        // The result allocation for each partner is copied amount by amount as decimals. None of
        // these amounts is checked against the cadre totals set after both loops.
        _dap2015.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges = new SELLETIA.repartitiondesresultatsetcertainescharges();
        _dap2015.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.quotepartbeneficeouperte = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "quotepartbeneficeouperte"));
        _dap2015.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.cotisationssocialesnotaire = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "cotisationssocialesnotaire"));
        _dap2015.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.capitalremboursedanslannee = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "capitalremboursedanslannee"));
        _dap2015.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.interetsdesempruntsprofessionnelsassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "interetsdesempruntsprofessionnelsassocie"));
        _dap2015.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.beneficedistribuablealassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "beneficedistribuablealassocie"));
        _dap2015.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.remunerationnotaireassocieensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "remunerationnotaireassocieensel"));
        // Salaried notary pay appears only in the D1 allocation. The D2 allocation type built
        // below has no such field.
        _dap2015.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.remunerationnotairesalarie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "remunerationnotairesalarie"));
    }
    // n is reused for the second list. Its count comes from nNotaireD2, with the same sizing and
    // zero/negative behaviour as the D1 list.
    n = global.StringToLong(data.GetVarValue("nNotaireD2"));
    // Each D2 entry is a notary who is not practising in the office during the year, and it has
    // its own address and profession fields.
    _dap2015.dap.volet2.cadred2 = new SELLETIA.notairespasenexerciceaucourslannee[n];
    for (int i = 0; i < n; i++)
    {
        // The same one-based prefix scheme as D1, with d2 instead. For i = 0 it is "d2[1].".
        string prefix = "d2[" + (i + 1) + "]" + ".";
        _dap2015.dap.volet2.cadred2[i] = new SELLETIA.notairespasenexerciceaucourslannee();
        _dap2015.dap.volet2.cadred2[i].nom = data.GetFieldValueOnCodeChampXML(prefix + "nom");
        _dap2015.dap.volet2.cadred2[i].prenom = data.GetFieldValueOnCodeChampXML(prefix + "prenom");
        _dap2015.dap.volet2.cadred2[i].adresse = data.GetFieldValueOnCodeChampXML(prefix + "adresse");
        // The postal code is kept in a local because it also decides the department value below.
        string cp = data.GetFieldValueOnCodeChampXML(prefix + "codepostal");
        _dap2015.dap.volet2.cadred2[i].codepostal = cp;
        _dap2015.dap.volet2.cadred2[i].localite = data.GetFieldValueOnCodeChampXML(prefix + "localite");
        // Country and department are derived together. The department starts as 99, which is kept
        // only for entries whose country is neither France nor blank.
        string pays = data.GetFieldValueOnCodeChampXML(prefix + "pays");
        string dept = "99";
        // A null country is normalised to empty so the checks below can call ToUpper and Trim
        // without a null reference.
        if (pays == null) pays = "";
        // The comparison is case-insensitive and ignores surrounding spaces, so " france " counts
        // as France. The empty test uses the raw value, so a country made only of spaces is not
        // empty. It fails the France test too, and ends up treated as foreign with department 99.
        if (pays.ToUpper().Trim() == "FRANCE" || pays == "")
        {
            pays = "";
            dept = "";
            // For France or a blank country, the country is cleared and the department is the
            // first two characters of the postal code. For example, 69003 gives 69. A
            // one-character code leaves the department empty.
            if (cp != null && cp.Length >= 2) dept = cp.Substring(0, 2);
        }
        // This test runs after the country branch, so a missing postal code always wins. The
        // department becomes 00 whether the country is France, blank or foreign.
        if (cp == "" || cp == null)
            dept = "00";
        // Traces: France with 69003 gives country "" and department 69. A foreign country with
        // 1000 gives that country and department 99. Any country with no postal code gives
        // department 00.
        _dap2015.dap.volet2.cadred2[i].pays = pays;
        _dap2015.dap.volet2.cadred2[i].departement = dept;
        _dap2015.dap.volet2.cadred2[i].profession = data.GetFieldValueOnCodeChampXML(prefix + "profession");
        _dap2015.dap.volet2.cadred2[i].codenotaireinterneaucsn = data.GetFieldValueOnCodeChampXML(prefix + "codenotaireinterneaucsn");
        // Unlike D1, a D2 notary has a single share count with no capital/industry split. It is
        // truncated to an integer the same way.
        _dap2015.dap.volet2.cadred2[i].nombrepartsoudactionsclotureexercice = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "nombrepartsoudactionsclotureexercice"))).ToString();
        // This allocation type has the same members as the D1 one, minus salaried notary pay, so
        // one fewer field is filled below.
        _dap2015.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges = new SELLETIA.notairespasenexerciceaucourslanneeRepartitiondesresultatsetcertainescharges();
        _dap2015.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.quotepartbeneficeouperte = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "quotepartbeneficeouperte"));
        _dap2015.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.cotisationssocialesnotaire = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "cotisationssocialesnotaire"));
        _dap2015.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.capitalremboursedanslannee = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "capitalremboursedanslannee"));
        _dap2015.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.interetsdesempruntsprofessionnelsassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "interetsdesempruntsprofessionnelsassocie"));
        _dap2015.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.beneficedistribuablealassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "beneficedistribuablealassocie"));
        _dap2015.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.remunerationnotaireassocieensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(prefix + "remunerationnotaireassocieensel"));
    }
    // The cadre totals for D1 and D2 are read from their own keys and not summed from the two
    // arrays, so they match the lines only if the source data keeps them consistent.
    _dap2015.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2 = new SELLETIA.totalpourtouteslesreferencesdescadresd1etd2();
    // The total share count is truncated to an integer and stored as text, like the individual
    // counts.
    _dap2015.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalnombrepartsoudactionsclotureexercice = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalnombrepartsoudactionsclotureexercice"))).ToString();
    _dap2015.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldescotisationssocialesdesnotaires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldescotisationssocialesdesnotaires"));
    _dap2015.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalcapitalremboursedanslannee = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalcapitalremboursedanslannee"));
    _dap2015.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalbeneficedistribuableouperte = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalbeneficedistribuableouperte"));
    _dap2015.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesinteretsdesempruntsprofessionnelsdesassocies = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesinteretsdesempruntsprofessionnelsdesassocies"));
    _dap2015.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesremunerationsdesnotairesassociesensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairesassociesensel"));
    _dap2015.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesremunerationsdesnotairessalaries = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairessalaries"));
    _dap2015.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalbeneficedistribuableauxassocies = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalbeneficedistribuableauxassocies"));

    //VOLET 3
    _dap2015.dap.volet3 = new SELLETIA.volet3();
    // Fixed-asset values for premises and furniture, with the cadre total read from the key
    // "cadree.total". The cadre prefix keeps it apart from the other total keys.
    _dap2015.dap.volet3.cadree = new SELLETIA.cadree();
    _dap2015.dap.volet3.cadree.locauxinstallationsetagencements = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locauxinstallationsetagencements"));
    _dap2015.dap.volet3.cadree.mobiliermaterieletmaterielroulant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobiliermaterieletmaterielroulant"));
    // Every cadre total key in volet 3 carries its cadre prefix ("cadree.", "cadref.", "cadreh.",
    // "cadrei."), because a bare "total" key would be shared across cadres.
    _dap2015.dap.volet3.cadree.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadree.total"));
    _dap2015.dap.volet3.cadref = new SELLETIA.cadref();
    // Proportional emoluments are broken down by kind of act. Each line and the cadre F total are
    // copied independently.
    _dap2015.dap.volet3.cadref.emolumentsvente = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsvente"));
    _dap2015.dap.volet3.cadref.emolumentscredit = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentscredit"));
    _dap2015.dap.volet3.cadref.emolumentsdactesfamiliauxetsuccession = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsdactesfamiliauxetsuccession"));
    _dap2015.dap.volet3.cadref.emolumentssocietessoumisesapublicitefonciere = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentssocietessoumisesapublicitefonciere"));
    _dap2015.dap.volet3.cadref.emolumentsproportionnelsdivers = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsproportionnelsdivers"));
    _dap2015.dap.volet3.cadref.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadref.total"));
    _dap2015.dap.volet3.cadreg = new SELLETIA.cadreg();
    // d0 is a scratch value reused for each optional amount. An amount is written only when it is
    // non-zero, so a zero, or any text global.StringToDecimal turns into zero, leaves the
    // Specified flag false and the element absent.
    decimal d0 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsnegociationdimmeubles"));
    // Example: a value of 0 leaves emolumentsnegociationdimmeublesSpecified false, while 1500 or
    // -1500 sets both the flag and the amount.
    if (d0 != 0)
    {
        _dap2015.dap.volet3.cadreg.emolumentsnegociationdimmeublesSpecified = true;
        _dap2015.dap.volet3.cadreg.emolumentsnegociationdimmeubles = d0;
    }
    d0 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsnegociationbaux"));
    if (d0 != 0)
    {
        _dap2015.dap.volet3.cadreg.emolumentsnegociationbauxSpecified = true;
        _dap2015.dap.volet3.cadreg.emolumentsnegociationbaux = d0;
    }
    // This key contains accented letters and must match the stored key character for character,
    // accents included.
    d0 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresémolumentsnégociation"));
    if (d0 != 0)
    {
        _dap2015.dap.volet3.cadreg.autresémolumentsnégociationSpecified = true;
        _dap2015.dap.volet3.cadreg.autresémolumentsnégociation = d0;
    }
    // The negotiation total is always set, even when every optional part above was zero and left
    // unset.
    _dap2015.dap.volet3.cadreg.totalemolumentsnegociation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalemolumentsnegociation"));
    // Transaction emoluments follow the same rule as the negotiation parts: written only when
    // non-zero.
    d0 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentstransaction"));
    if (d0 != 0)
    {
        _dap2015.dap.volet3.cadreg.emolumentstransactionSpecified = true;
        _dap2015.dap.volet3.cadreg.emolumentstransaction = d0;
    }
    // Cadre H splits fees into an article 13 group and an article 4 group. Each group has its own
    // subtotal key, and cadre H has an overall total. All of them are read as entered.
    _dap2015.dap.volet3.cadreh = new SELLETIA.cadreh();
    _dap2015.dap.volet3.cadreh.article13 = new SELLETIA.article13();
    // The article 13 lines are read from unprefixed keys, and soustotalart13 is not recomputed
    // from them.
    _dap2015.dap.volet3.cadreh.article13.negociationsecteurliberalise = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("negociationsecteurliberalise"));
    _dap2015.dap.volet3.cadreh.article13.ventefondcommerce = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ventefondcommerce"));
    _dap2015.dap.volet3.cadreh.article13.bauxsecteurliberalise = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("bauxsecteurliberalise"));
    _dap2015.dap.volet3.cadreh.article13.droitsspecifiquesdessocietes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitsspecifiquesdessocietes"));
    _dap2015.dap.volet3.cadreh.article13.soustotalart13 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustotalart13"));
    _dap2015.dap.volet3.cadreh.article4 = new SELLETIA.article4();
    // The article 4 lines are likewise copied one by one, with soustotalart4 read from its own
    // key.
    _dap2015.dap.volet3.cadreh.article4.droitsrecettesgerance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitsrecettesgerance"));
    _dap2015.dap.volet3.cadreh.article4.expertises = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("expertises"));
    _dap2015.dap.volet3.cadreh.article4.conseilpatrimonialconsultationanalyse = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("conseilpatrimonialconsultationanalyse"));
    _dap2015.dap.volet3.cadreh.article4.conseilauxassociationsetcollectivites = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("conseilauxassociationsetcollectivites"));
    _dap2015.dap.volet3.cadreh.article4.autresconseilsjuridiques = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresconseilsjuridiques"));
    _dap2015.dap.volet3.cadreh.article4.soustotalart4 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustotalart4"));
    // The cadre H total is independent of the two subtotals. Nothing here checks that it equals
    // their sum.
    _dap2015.dap.volet3.cadreh.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadreh.total"));
    _dap2015.dap.volet3.cadrei = new SELLETIA.cadrei();
    _dap2015.dap.volet3.cadrei.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement"));
    _dap2015.dap.volet3.cadrei.droitmutationentrevifs = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitmutationentrevifs"));
    _dap2015.dap.volet3.cadrei.droitssuccession = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitssuccession"));
    _dap2015.dap.volet3.cadrei.plusvalues = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("plusvalues"));
    _dap2015.dap.volet3.cadrei.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadrei.total"));

    // VOLET 4
    _dap2015.bilan = new SELLETIA.bilan();
    // The balance sheet lives under a separate bilan root, created here, which replaces any
    // previous balance sheet.
    _dap2015.bilan.volet4 = new SELLETIA.volet4();
    _dap2015.bilan.volet4.actif = new SELLETIA.actif_type();
    _dap2015.bilan.volet4.actif.actifimmobilise = new SELLETIA.actifimmobilise();
    _dap2015.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele = new SELLETIA.capitalsouscritnonappele();
    // Each asset line carries a brut / ammortis / net triple, and each member is read from the
    // line key plus ".brut", ".ammortis" or ".net". Net is not derived. With brut 10000 and
    // ammortis 4000, the declaration shows whatever net value was stored, not necessarily 6000.
    _dap2015.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.net"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles = new SELLETIA.immobilisationsincorporelles();
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.net"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles = new SELLETIA.immobilisationscorporelles();
    // Tangible assets are one level deeper: each category gets its own object before its triple is
    // filled. Every object must exist before its members are assigned.
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains = new SELLETIA.terrains();
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.net"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions = new SELLETIA.constructions();
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.net"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements = new SELLETIA.installationsagencementsamenagements();
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.net"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport = new SELLETIA.materieltransport();
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.net"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique = new SELLETIA.materielbureauetmaterielinformatique();
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.net"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau = new SELLETIA.mobilierbureau();
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.net"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours = new SELLETIA.immobilisationscorporellesencours();
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.net"));
    // Financial assets are a single line directly under actifimmobilise, not a group.
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres = new SELLETIA.immobilisationfinancieres();

    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.net"));
    // Section totals use fully qualified keys such as "actifimmobilise.total.brut" to keep them
    // distinct from line keys and from the other section totals.
    _dap2015.bilan.volet4.actif.actifimmobilise.total = new SELLETIA.actifimmobiliseTotal();
    _dap2015.bilan.volet4.actif.actifimmobilise.total.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.brut"));
    _dap2015.bilan.volet4.actif.actifimmobilise.total.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.ammortis"));
    _dap2015.bilan.volet4.actif.actifimmobilise.total.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.net"));
    // Current assets and prepaid accounts are nested two levels deep, and each nested container is
    // created before its lines.
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation = new SELLETIA.actifcirculantetcomptesregularisation();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant = new SELLETIA.actifcirculant();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours = new SELLETIA.stocksetencours();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.net"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes = new SELLETIA.avancesetacomptesversessurcommandes();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.net"));
    // Receivables are a sub-group of three lines (clients, notaries in competition or
    // participation, others), each with the same triple.
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances = new SELLETIA.creances();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches = new SELLETIA.creancesclientetcomptesrattaches();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.net"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation = new SELLETIA.creancesnotairesenconcoursetenparticipation();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.net"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances = new SELLETIA.autrescreances();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.net"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse = new SELLETIA.capitalsouscritappelenonverse();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.net"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement = new SELLETIA.valeursmobilieresplacement();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.net"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites = new SELLETIA.disponibilites();
    // Cash is split into three lines: authorised depositary institutions, funds held for third
    // parties, and other cash.
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises = new SELLETIA.etablissementsdepositairesautorises();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.net"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers = new SELLETIA.fondsdetenuspourcomptetiers();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.net"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites = new SELLETIA.autresdisponibilites();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.net"));
    // The prepaid-accounts group contains only prepaid charges.
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation = new SELLETIA.comptesregularisation();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance = new SELLETIA.chargesconstateesdavance();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.net"));
    // This total uses the key "actifcirculantetcomptesregularisation.total.*" and, like the other
    // totals, is not summed from the lines above.
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.total = new SELLETIA.actifcirculantetcomptesregularisationTotal();
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.brut"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.ammortis"));
    _dap2015.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.net"));
    // Charges spread over several years form their own asset line, outside both the fixed and
    // current asset groups.
    _dap2015.bilan.volet4.actif.chargesarepartirsurplusieursexercices = new SELLETIA.chargesarepartirsurplusieursexercices();
    _dap2015.bilan.volet4.actif.chargesarepartirsurplusieursexercices.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.brut"));
    _dap2015.bilan.volet4.actif.chargesarepartirsurplusieursexercices.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.ammortis"));
    _dap2015.bilan.volet4.actif.chargesarepartirsurplusieursexercices.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.net"));
    // The grand total of assets is read with the key prefix "actif.", which separates it from
    // "passif.totalgeneral".
    _dap2015.bilan.volet4.actif.totalgeneral = new SELLETIA.totalgeneral();
    _dap2015.bilan.volet4.actif.totalgeneral.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.brut"));
    _dap2015.bilan.volet4.actif.totalgeneral.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.ammortis"));
    _dap2015.bilan.volet4.actif.totalgeneral.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.net"));
    // These three asset notes are optional. Each is set, with its Specified flag, only when its
    // value is non-zero. A zero leaves the element out.
    d0 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporellescorrespondantaudroitdepresentation"));
    if (d0 != 0)
    {
        _dap2015.bilan.volet4.actif.immobilisationsincorporellescorrespondantaudroitdepresentationSpecified = true;
        _dap2015.bilan.volet4.actif.immobilisationsincorporellescorrespondantaudroitdepresentation = d0;
    }
    // Same non-zero rule for financial assets due within one year.
    d0 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsfinancieresamoinsdunan"));
    if (d0 != 0)
    {
        _dap2015.bilan.volet4.actif.immobilisationsfinancieresamoinsdunanSpecified = true;
        _dap2015.bilan.volet4.actif.immobilisationsfinancieresamoinsdunan = d0;
    }
    // Same non-zero rule for prepaid charges due after more than one year.
    d0 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavanceaplusdunan"));
    if (d0 != 0)
    {
        _dap2015.bilan.volet4.actif.chargesconstateesdavanceaplusdunanSpecified = true;
        _dap2015.bilan.volet4.actif.chargesconstateesdavanceaplusdunan = d0;
    }

    // VOLET 5
    _dap2015.bilan.volet5 = new SELLETIA.volet5();
    // The liabilities side is built under volet5. Amounts are single decimals here, not
    // brut/ammortis/net triples.
    _dap2015.bilan.volet5.passif = new SELLETIA.passif();
    _dap2015.bilan.volet5.passif.capitauxpropres = new SELLETIA.capitauxpropres();
    // Equity lines are copied as entered, including the result for the year. The result is not
    // taken from the profit and loss figures set further down.
    _dap2015.bilan.volet5.passif.capitauxpropres.capital = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capital"));
    _dap2015.bilan.volet5.passif.capitauxpropres.primesdemissionfusiondapport = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("primesdemissionfusiondapport"));
    _dap2015.bilan.volet5.passif.capitauxpropres.ecartreevaluation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecartreevaluation"));
    _dap2015.bilan.volet5.passif.capitauxpropres.reserves = new SELLETIA.reserves();
    _dap2015.bilan.volet5.passif.capitauxpropres.reserves.reserveslegales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reserveslegales"));
    _dap2015.bilan.volet5.passif.capitauxpropres.reserves.reservesstatutairesoucontractuelles = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reservesstatutairesoucontractuelles"));
    _dap2015.bilan.volet5.passif.capitauxpropres.reserves.autresreserves = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresreserves"));
    _dap2015.bilan.volet5.passif.capitauxpropres.reportanouveau = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reportanouveau"));
    _dap2015.bilan.volet5.passif.capitauxpropres.resultatlexercice = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatlexercice"));
    // The partners' account is stored with its sign reversed. An entered 5000 becomes -5000 and
    // -5000 becomes 5000.
    _dap2015.bilan.volet5.passif.capitauxpropres.comptesduoudesnotairesassocies = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("comptesduoudesnotairesassocies"));
    // The equity subtotal is read from its own key and is not recomputed from the lines above,
    // including the sign-reversed partners' account.
    _dap2015.bilan.volet5.passif.capitauxpropres.soustotal = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitauxpropres.soustotal"));
    _dap2015.bilan.volet5.passif.capitauxpropres.subventiondinvestissement = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("subventiondinvestissement"));
    _dap2015.bilan.volet5.passif.capitauxpropres.provisionsreglementees = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("provisionsreglementees"));
    _dap2015.bilan.volet5.passif.capitauxpropres.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitauxpropres.total"));
    // Provisions for risks and charges are a single amount with no breakdown.
    _dap2015.bilan.volet5.passif.provisionspourrisquesetcharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("provisionspourrisquesetcharges"));
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation = new SELLETIA.dettesetcomptesderegularisation();
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.dettes = new SELLETIA.dettes();
    // The debt lines are each read from an unprefixed key, and the section total comes from
    // "dettesetcomptesderegularisation.total".
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsetdettesaupresdesetablissementscredit = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsetdettesaupresdesetablissementscredit"));
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsaupresdesassocies = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsaupresdesassocies"));
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsetdettesfinancieresdivers = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsetdettesfinancieresdivers"));
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesfournisseursetcomptesrattaches = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesfournisseursetcomptesrattaches"));
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesfiscalesetsociales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesfiscalesetsociales"));
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettessurimmobilisationsetcomptesrattaches = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettessurimmobilisationsetcomptesrattaches"));
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesnotairesenconcoursetenparticipation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesnotairesenconcoursetenparticipation"));
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.autresdettes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdettes"));
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.comptesderegularisation = new SELLETIA.comptesderegularisation();
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.comptesderegularisation.produitsconstatesdavance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsconstatesdavance"));
    // As elsewhere, the debts and accruals total is taken as entered.
    _dap2015.bilan.volet5.passif.dettesetcomptesderegularisation.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesetcomptesderegularisation.total"));
    // The liabilities grand total is read from "passif.totalgeneral". Nothing here checks that it
    // equals the asset total above.
    _dap2015.bilan.volet5.passif.totalgeneral = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("passif.totalgeneral"));

    // VOLET 6 & 7 & 8
    _dap2015.resultatprofessionnel = new SELLETIA.resultatprofessionnel();
    // The profit and loss account lives under resultatprofessionnel, recreated here with volets 6,
    // 7 and 8 built in turn.
    _dap2015.resultatprofessionnel.volet6 = new SELLETIA.volet6();
    _dap2015.resultatprofessionnel.volet6.produitexploitation = new SELLETIA.produitexploitation();
    // Fees net of discounts: income lines first, then three deduction lines.
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise = new SELLETIA.emolumentsethonorairesnetsderemise();
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsfixesactes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsfixesactes"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsfixesformalites = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsfixesformalites"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsproportionnels = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsproportionnels"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.honoraires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("honoraires"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsacquisdesconfreres = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsacquisdesconfreres"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.produitsdesactivitesannexes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsdesactivitesannexes"));
    // The three deduction lines are stored with the sign reversed. An entered 1200 becomes -1200,
    // so a positive entry appears as a reduction.
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsaquisauxconfreresouhonorairesretrocedes = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsaquisauxconfreresouhonorairesretrocedes"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisesemolumentsethonorairesauxprochesparentsetcollaborateurs = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisesemolumentsethonorairesauxprochesparentsetcollaborateurs"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.autresremisesemolumentsethonorairesauxclients = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresremisesemolumentsethonorairesauxclients"));
    // The net fees total is read from its own key. It is not summed from the income lines and the
    // sign-reversed deductions.
    _dap2015.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsethonorairesnetsderemise.total"));
    // The remaining operating income items sit beside the fee group, each copied as entered.
    _dap2015.resultatprofessionnel.volet6.produitexploitation.variationsdesstocksencours = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("variationsdesstocksencours"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.subventionsexploitation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("subventionsexploitation"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.autresproduitsgestioncourante = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresproduitsgestioncourante"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.reprisessuramortissementsetprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reprisessuramortissementsetprovisions"));
    _dap2015.resultatprofessionnel.volet6.produitexploitation.transfertcharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("transfertcharges"));
    // The operating income total uses the prefixed key "produitexploitation.total".
    _dap2015.resultatprofessionnel.volet6.produitexploitation.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitexploitation.total"));

    // Operating charges are grouped as purchases and external services, taxes, and pay, followed
    // by single lines and the operating result.
    _dap2015.resultatprofessionnel.volet7 = new SELLETIA.volet7();
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation = new SELLETIA.chargesdexploitation();
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs = new SELLETIA.achatsetservicesexterieurs();
    // The external service lines come from unprefixed keys. Only their "autres" line and total use
    // the "achatsetservicesexterieurs." prefix.
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.achatsetconsommations = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetconsommations"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.fournituresbureau = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fournituresbureau"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.soustraitance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustraitance"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.locationchargesimmobilieresetcreditbailimmobilier = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locationchargesimmobilieresetcreditbailimmobilier"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.locationmobiliereetleasing = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locationmobiliereetleasing"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.entretienmaterielmobilieretmaintenance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("entretienmaterielmobilieretmaintenance"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.primesdassurances = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("primesdassurances"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.etudesrecherchesetdocumentation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etudesrecherchesetdocumentation"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.interimetpersonnelexterieuralentreprise = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("interimetpersonnelexterieuralentreprise"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.remunerationstiersethonoraires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationstiersethonoraires"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.voyagesetdeplacements = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("voyagesetdeplacements"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.missionsetreceptions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("missionsetreceptions"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.affranchissementetfraispostauxdivers = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("affranchissementetfraispostauxdivers"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.fraistelecommunication = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fraistelecommunication"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.servicesbancairesetassimiles = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("servicesbancairesetassimiles"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.cotisationsprofessionnellesobligatoires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationsprofessionnellesobligatoires"));
    // The prefix is needed because the pay group below reads a bare "autres" key for its own other
    // line.
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.autres = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetservicesexterieurs.autres"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetservicesexterieurs.total"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes = new SELLETIA.impotsettaxes();
    // Tax lines are each copied from their key, with the group total from "impotssurlessocietes"
    // kept distinct from "impotsettaxes.total".
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.taxedapprentissage = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("taxedapprentissage"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.participationalaformationprofessionnellecontinue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationalaformationprofessionnellecontinue"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.participationaleffortconstruction = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationaleffortconstruction"));
    // The key name is used as it stands.
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.cet = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cet"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.autresimpotsettaxes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresimpotsettaxes"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotsettaxes.total"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations = new SELLETIA.remunerations();
    // Pay and social charges are copied line by line. The notaries' own contributions appear both
    // as one amount and as separate lines for retirement, sickness, family allowances, deductible
    // CSG and other.
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationpersonnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationpersonnel"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationdesnotairessalaries = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairessalaries"));
    // The same key also fills remunerationdesnotairesassociesensel in volet 8. Changing its value
    // affects both places.
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationdesnotairesassociesensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairesassociesensel"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.chargessocialespourlepersonnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargessocialespourlepersonnel"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.cotisationscrpcensuremolumentsethonoraires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationscrpcensuremolumentsethonoraires"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.cotisationssocialesdesnotaires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationssocialesdesnotaires"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.retraite = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("retraite"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.maladie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("maladie"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.allocationsfamiliales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("allocationsfamiliales"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.csgdeductible = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("csgdeductible"));
    // A bare key. See the prefixed "achatsetservicesexterieurs.autres" above, which is a different
    // value.
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.autres = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autres"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.autreschargessocialesetpersonnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autreschargessocialesetpersonnel"));
    // The pay group total is read, not summed.
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.remunerations.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerations.total"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.autreschargesdexploitation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autreschargesdexploitation"));
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.dotationsauxamortissementsetauxprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dotationsauxamortissementsetauxprovisions"));
    // The operating charges total and the operating result below are both read from stored keys.
    // The result is not computed as income minus charges here.
    _dap2015.resultatprofessionnel.volet7.chargesdexploitation.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesdexploitation.total"));
    // With income 500000 and charges 420000, the declaration still shows whatever is stored under
    // "resultatdexploitation", not a computed 80000.
    _dap2015.resultatprofessionnel.volet7.resultatdexploitation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatdexploitation"));

    // Volet 8 covers financial and exceptional items, the current and final results, and
    // adjustments leading to the professional result.
    _dap2015.resultatprofessionnel.volet8 = new SELLETIA.volet8();
    _dap2015.resultatprofessionnel.volet8.financiers = new SELLETIA.financiers();
    // Financial income and exceptional income share the Produit_Type shape. Their keys carry the
    // prefixes "produitsfinanciers." and "produitsexceptionnels." so the same member names do not
    // collide.
    _dap2015.resultatprofessionnel.volet8.financiers.produitsfinanciers = new SELLETIA.Produit_Type();
    _dap2015.resultatprofessionnel.volet8.financiers.produitsfinanciers.produits = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.produits"));
    _dap2015.resultatprofessionnel.volet8.financiers.produitsfinanciers.reprisesuramortissementsetprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.reprisesuramortissementsetprovisions"));
    _dap2015.resultatprofessionnel.volet8.financiers.produitsfinanciers.transfertdecharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.transfertdecharges"));
    _dap2015.resultatprofessionnel.volet8.financiers.produitsfinanciers.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.total"));
    // Charges_Type plays the same shared role for financial and exceptional charges, again
    // separated by key prefix.
    _dap2015.resultatprofessionnel.volet8.financiers.chargesfinancieres = new SELLETIA.Charges_Type();
    _dap2015.resultatprofessionnel.volet8.financiers.chargesfinancieres.charges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.charges"));
    _dap2015.resultatprofessionnel.volet8.financiers.chargesfinancieres.dotationsauxamortissementsetauxprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.dotationsauxamortissementsetauxprovisions"));
    _dap2015.resultatprofessionnel.volet8.financiers.chargesfinancieres.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.total"));
    // The financial result is read from its own key, not computed from financial income and
    // charges.
    _dap2015.resultatprofessionnel.volet8.resultatfinancier = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatfinancier"));
    // Current income, charges and result are taken as entered, with no link checked to the
    // operating and financial figures above.
    _dap2015.resultatprofessionnel.volet8.produitscourants = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitscourants"));
    _dap2015.resultatprofessionnel.volet8.chargescourantes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargescourantes"));
    _dap2015.resultatprofessionnel.volet8.resultatcourant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatcourant"));
    // The exceptional block mirrors the financial block, using the same two types under different
    // key prefixes.
    _dap2015.resultatprofessionnel.volet8.exceptionnels = new SELLETIA.exceptionnels();
    _dap2015.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels = new SELLETIA.Produit_Type();
    _dap2015.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.produits = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.produits"));
    _dap2015.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.reprisesuramortissementsetprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.reprisesuramortissementsetprovisions"));
    _dap2015.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.transfertdecharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.transfertdecharges"));
    _dap2015.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.total"));
    // The member name is used as it stands.
    _dap2015.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels = new SELLETIA.Charges_Type();
    _dap2015.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.charges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.charges"));
    _dap2015.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.dotationsauxamortissementsetauxprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.dotationsauxamortissementsetauxprovisions"));
    _dap2015.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.total"));
    _dap2015.resultatprofessionnel.volet8.resultatexceptionnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatexceptionnel"));
    // The numbered keys are distinct from the unnumbered "impotssurlessocietes" read a few lines
    // below. The two corporate tax figures come from separate source values.
    _dap2015.resultatprofessionnel.volet8.participationdessalaries7 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationdessalaries7"));
    _dap2015.resultatprofessionnel.volet8.impotssurlessocietes8 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotssurlessocietes8"));
    // Total income, total charges and the year's result are each read independently and not
    // checked against one another.
    _dap2015.resultatprofessionnel.volet8.totaldesproduits = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesproduits"));
    _dap2015.resultatprofessionnel.volet8.totaldescharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldescharges"));
    // This is read from "resultatdelexercice", a different key from "resultatlexercice" used for
    // the balance-sheet equity line.
    _dap2015.resultatprofessionnel.volet8.resultatdelexercice = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatdelexercice"));
    // The unnumbered corporate tax key is separate from "impotssurlessocietes8" above.
    _dap2015.resultatprofessionnel.volet8.impotssurlessocietes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotssurlessocietes"));
    // The same key as the pay line in volet 7, so both places always carry the same amount.
    _dap2015.resultatprofessionnel.volet8.remunerationdesnotairesassociesensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairesassociesensel"));
    // The partners' borrowing interest is stored with the sign reversed, like the deductions in
    // volet 6. An entered 800 becomes -800.
    _dap2015.resultatprofessionnel.volet8.interetsempruntsprofessionnelsdesassocies = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("interetsempruntsprofessionnelsdesassocies"));
    // The office sale gain or loss is optional. It is written only when non-zero, so a loss such
    // as -2000 is included while an exact zero leaves the element out.
    d0 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("plusvalueoumoinsvaluesurcessiondoffice"));
    if (d0 != 0)
    {
        // The flag must be set together with the value. Setting only the amount would, under the
        // XmlSerializer convention, leave it unwritten.
        _dap2015.resultatprofessionnel.volet8.plusvalueoumoinsvaluesurcessiondofficeSpecified = true;
        _dap2015.resultatprofessionnel.volet8.plusvalueoumoinsvaluesurcessiondoffice = d0;
    }
    // The professional result is taken as entered, with no computation from the volet 8
    // adjustments above.
    _dap2015.resultatprofessionnel.volet8.resultatprofessionnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatprofessionnel"));
    // Free-text comments are copied as is, and this is the last field filled.
    _dap2015.commentaires = data.GetFieldValueOnCodeChampXML("commentaires");
}

    }
}
