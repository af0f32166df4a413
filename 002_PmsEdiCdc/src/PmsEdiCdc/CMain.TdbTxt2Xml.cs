/*
 * Reads the values of a sectioned key/value text file with CGlobal.ReadIni and converts each one
 * to a date, integer, unsigned or decimal number. It stores them in a tdbv2.tableaudebord object
 * tree, which is finally passed with the same file name to serializer.serialize. Every scalar goes
 * through the shared local row: SetXmlValue fills row from what ReadIni returned, and the
 * conversion on the next line reads it straight back, so each value must be consumed before the
 * next read. Each nested tdbv2 object is created just before its members are filled, and almost
 * every value-type member gets its companion Specified flag set to true. The method keeps no state
 * between calls, returns nothing and catches nothing, so a failed read or conversion ends it
 * before the serializer is reached.
 */
using System;
using System.Windows.Forms;
using System.Xml.Serialization;
using MangustaLib;
using Mangusta.Tokens;
using Mangusta.Tokens.Common;

namespace PmsEdiCdc
{
    public partial class CMain
    {
        /// <summary>
        /// Entry point for one conversion. fNameTxt is both the file every ReadIni call reads from
        /// and the name handed to serializer.serialize at the end. The whole tree is built in
        /// memory first, and nothing reaches the serializer until every section has been read and
        /// converted. An exception at any step therefore leaves the serializer uncalled.
        /// </summary>
        public static void execTDB_TXT2XML(string fNameTxt) {
            // row must be definitely assigned before it can be passed by ref, so it starts as an
            // empty string. After that it only holds the latest value produced by SetXmlValue and
            // is overwritten on every read. No value survives from one key to the next unless it
            // is converted before the following call.
            string row = "";

            // Root of the tree. Its child objects are assigned further down, each just before its
            // first member is written. Writing through a child that has not yet been created would
            // throw NullReferenceException, so a new block must always start with its creation
            // line.
            tdbv2.tableaudebord tdb = new tdbv2.tableaudebord();
            // DATECOMPTABLE is read from the ENTETE section but stored on the root object, not on
            // entete. Every ReadIni call that goes through SetXmlValue passes an empty string as
            // its third argument. The int.Parse reads near the end pass "0" instead.
            SetXmlValue(ref row, CGlobal.ReadIni("ENTETE", "DATECOMPTABLE", "", fNameTxt));
            // Convert.ToDateTime parses with the current culture, so the same text can give a
            // different date, or a FormatException, under different regional settings. Text that
            // is not a date at all throws FormatException and ends the whole conversion here.
            // Under the XmlSerializer convention, a value-type member is written only when its
            // companion Specified flag is true; that is why each converted value below is followed
            // by its flag.
            tdb.datecomptable = Convert.ToDateTime(row);
            // managed by serializer 
            tdb.datecomptableSpecified = true;
            // entete has to exist before CODECRPCEN is stored in it. datecomptable above was
            // written to the root, so creating entete only at this point does not break anything.
            tdb.entete = new tdbv2.tableaudebordEntete();

            // String members such as codecrpcen take row as it is, with no conversion, and the
            // code sets no Specified flag for them. An empty or missing key leaves whatever
            // SetXmlValue made of ReadIni's result.
            SetXmlValue(ref row, CGlobal.ReadIni("ENTETE", "CODECRPCEN", "", fNameTxt));
            tdb.entete.codecrpcen = row;
            // dategeneration is parsed exactly like datecomptable. It has the same culture
            // dependence and throws the same FormatException on text that is not a date, before
            // any later section is read.
            SetXmlValue(ref row, CGlobal.ReadIni("ENTETE", "DATEGENERATION", "", fNameTxt));
            tdb.entete.dategeneration = Convert.ToDateTime(row);
            // managed by serializer 
            tdb.entete.dategenerationSpecified = true;
            // CODECSN comes from ENTETE but is stored on the root tdb, not on tdb.entete. The same
            // holds for NUMERODERNIEREECRITURE just below. Moving either into entete would change
            // where it sits in the tree.
            SetXmlValue(ref row, CGlobal.ReadIni("ENTETE", "CODECSN", "", fNameTxt));
            tdb.codecsn = row;
            // managed by serializer 
            tdb.codecsnSpecified = true;

            // This is the only value in the method converted with CGlobal.StringToUShort rather
            // than StringToDecimal or StringToInt. Its Specified flag is raised whatever the
            // conversion returns.
            SetXmlValue(ref row, CGlobal.ReadIni("ENTETE", "NUMERODERNIEREECRITURE", "", fNameTxt));
            tdb.numeroderniereecriture = CGlobal.StringToUShort(row);
            // managed by serializer 
            tdb.numeroderniereecritureSpecified = true;


            // nomlogiciel and noversion are copied as plain text with no check. The key names
            // match the member names here, unlike the two entete members that follow.
            SetXmlValue(ref row, CGlobal.ReadIni("ENTETE", "NOMLOGICIEL", "", fNameTxt));
            tdb.entete.nomlogiciel = row;
            SetXmlValue(ref row, CGlobal.ReadIni("ENTETE", "NOVERSION", "", fNameTxt));
            tdb.entete.noversion = row;
            // Key NORECEPISSE feeds the member norecepisselogicielcomptable. The names differ, so
            // a search for one will not find the other when a value has to be traced.
            SetXmlValue(ref row, CGlobal.ReadIni("ENTETE", "NORECEPISSE", "", fNameTxt));
            tdb.entete.norecepisselogicielcomptable = row;
            // Key EMAILCOMPTABLE feeds adressecourrielcomptable, another case where key and member
            // names do not match. It is the last header value before the numeric sections begin.
            SetXmlValue(ref row, CGlobal.ReadIni("ENTETE", "EMAILCOMPTABLE", "", fNameTxt));
            tdb.entete.adressecourrielcomptable = row;

            // Every key for this subtree comes from the FONDSDETENUSETDISPOS section. Each is
            // prefixed with the child object it fills: ENCAISSEREGLEMENTEE, FONDSDETENUS,
            // COUVFONDSDETENUS, TOTALDISPONIBILITESOFFICE, VALEURMOBPLACEMENT or TRESORERIE.
            tdb.fondsdetenusetdispos = new tdbv2.tableaudebordFondsdetenusetdispos();

            // Five decimals feed encaissereglementee, each in the same three steps. SetXmlValue
            // overwrites row, CGlobal.StringToDecimal converts it, and the Specified flag is set
            // to true whatever the result. Because the flag is raised unconditionally, an empty or
            // missing key still yields a flagged member holding whatever StringToDecimal returns
            // for that input.
            tdb.fondsdetenusetdispos.encaissereglementee = new tdbv2.tableaudebordFondsdetenusetdisposEncaissereglementee();
            // The conversion on the next line must read row before the next SetXmlValue call
            // overwrites it. Moving an assignment below a later read would silently store another
            // key's value under this member.
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEECAISSE", "", fNameTxt));
            tdb.fondsdetenusetdispos.encaissereglementee.caisse = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.encaissereglementee.caisseSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEECDCCOMPTESDEPOTSOBLIGATOIRES", "", fNameTxt));
            tdb.fondsdetenusetdispos.encaissereglementee.cdccomptesdepotsobligatoires = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.encaissereglementee.cdccomptesdepotsobligatoiresSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEECDCCOMPTESDISPOCOURANTE", "", fNameTxt));
            tdb.fondsdetenusetdispos.encaissereglementee.cdccomptesdispocourante = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.encaissereglementee.cdccomptesdispocouranteSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEECHEQUESENCAISSER", "", fNameTxt));
            tdb.fondsdetenusetdispos.encaissereglementee.chequesencaisser = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.encaissereglementee.chequesencaisserSpecified = true;
            // totala is read from the file like any other value. Nothing here checks it against
            // caisse, cdccomptesdepotsobligatoires, cdccomptesdispocourante or chequesencaisser,
            // so the text file alone decides what the total holds.
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEETOTALA", "", fNameTxt));
            tdb.fondsdetenusetdispos.encaissereglementee.totala = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.encaissereglementee.totalaSpecified = true;

            // fondsdetenus holds its own totalb plus two further nested objects,
            // comptesclientscrediteurs and autrestierscrediteurs. Each is created below before any
            // of its members are set.
            tdb.fondsdetenusetdispos.fondsdetenus = new tdbv2.tableaudebordFondsdetenusetdisposFondsdetenus();
            // totalb is assigned before the child objects exist. Each assignment touches only its
            // own member, so its position relative to the child creations does not matter.
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSTOTALB", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.totalb = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.totalbSpecified = true;

            // comptesclientscrediteurs has to be created after its parent fondsdetenus. Swapping
            // those two creations would throw NullReferenceException on the parent access. It then
            // receives three decimals from keys prefixed FONDSDETENUSCOMPTESCLIENTSCREDITEURS.
            tdb.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs = new tdbv2.tableaudebordFondsdetenusetdisposFondsdetenusComptesclientscrediteurs();
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSCOMPTESCLIENTSCREDITEURSCOMPTESREGULARISER", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs.comptesregulariser = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs.comptesregulariserSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSCOMPTESCLIENTSCREDITEURSCUMULSOLDESCREDITEURS", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs.cumulsoldescrediteurs = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs.cumulsoldescrediteursSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSCOMPTESCLIENTSCREDITEURSINTERETSCDCREPARTIR", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs.interetscdcrepartir = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs.interetscdcrepartirSpecified = true;

            // autrestierscrediteurs gets no scalar of its own in this method. It only carries two
            // further objects, autrestiers and etatimpotsettaxes, each created here before use.
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs = new tdbv2.tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteurs();

            // autrestiers gets a single value: the key ending in FOURNISSEURSLIESCPTESCLIENTS is
            // stored in fournisseursliescptesclients.
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.autrestiers = new tdbv2.tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteursAutrestiers();
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSFOURNISSEURSLIESCPTESCLIENTS", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.autrestiers.fournisseursliescptesclients = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.autrestiers.fournisseursliescptesclientsSpecified = true;

            // etatimpotsettaxes receives five decimals from keys prefixed
            // FONDSDETENUSAUTRESTIERSCREDITEURS. That prefix names the parent
            // autrestierscrediteurs rather than etatimpotsettaxes, so the key names skip one level
            // of the object path.
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes = new tdbv2.tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteursEtatimpotsettaxes();
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSAUTRESDROITS", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.autresdroits = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.autresdroitsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSCONSERVATIONHYPOTHEQUES", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.conservationhypotheques = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.conservationhypothequesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSENREGISTREMENT", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.enregistrement = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.enregistrementSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSENREGISTREMENTSURETATS", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.enregistrementsuretats = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.enregistrementsuretatsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSPRELEVEMENTLIBERATOIRE", "", fNameTxt));
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.prelevementliberatoire = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.prelevementliberatoireSpecified = true;

            // couvfondsdetenus gets only totalc, read from COUVFONDSDETENUSTOTALC.
            tdb.fondsdetenusetdispos.couvfondsdetenus = new tdbv2.tableaudebordFondsdetenusetdisposCouvfondsdetenus();
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "COUVFONDSDETENUSTOTALC", "", fNameTxt));
            tdb.fondsdetenusetdispos.couvfondsdetenus.totalc = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.couvfondsdetenus.totalcSpecified = true;

            // The key TOTALDISPONIBILITESOFFICECHEQUESENCAISSERCOMPTEOFFICE, with singular COMPTE,
            // feeds chequesencaissercomptesoffice, with plural comptes. ReadIni looks keys up by
            // their exact text, so the spelling must stay as it is.
            tdb.fondsdetenusetdispos.totaldisponibilitesoffice = new tdbv2.tableaudebordFondsdetenusetdisposTotaldisponibilitesoffice();
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "TOTALDISPONIBILITESOFFICECHEQUESENCAISSERCOMPTEOFFICE", "", fNameTxt));
            tdb.fondsdetenusetdispos.totaldisponibilitesoffice.chequesencaissercomptesoffice = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.totaldisponibilitesoffice.chequesencaissercomptesofficeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "TOTALDISPONIBILITESOFFICECOMPTESBANCAIRESOFFICE", "", fNameTxt));
            tdb.fondsdetenusetdispos.totaldisponibilitesoffice.comptesbancairesoffice = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.totaldisponibilitesoffice.comptesbancairesofficeSpecified = true;
            // totald, like every total here, is copied from the file rather than summed from
            // chequesencaissercomptesoffice and comptesbancairesoffice.
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "TOTALDISPONIBILITESOFFICETOTALD", "", fNameTxt));
            tdb.fondsdetenusetdispos.totaldisponibilitesoffice.totald = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.totaldisponibilitesoffice.totaldSpecified = true;

            // The key is VALEURMOBPLACEMENTTOTALE, while the object is valeursmobplacement and the
            // member is totale. The key's prefix is singular where the object name is plural.
            tdb.fondsdetenusetdispos.valeursmobplacement = new tdbv2.tableaudebordFondsdetenusetdisposValeursmobplacement();
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "VALEURMOBPLACEMENTTOTALE", "", fNameTxt));
            tdb.fondsdetenusetdispos.valeursmobplacement.totale = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.valeursmobplacement.totaleSpecified = true;

            // tresorerie carries only totalf, the last value read from the FONDSDETENUSETDISPOS
            // section.
            tdb.fondsdetenusetdispos.tresorerie = new tdbv2.tableaudebordFondsdetenusetdisposTresorerie();
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "TRESORERIETOTALF", "", fNameTxt));
            tdb.fondsdetenusetdispos.tresorerie.totalf = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.fondsdetenusetdispos.tresorerie.totalfSpecified = true;

            // Keys for analysefondsroulement come from the ANALYSEFONDSROULEMENT section. The
            // actifcirculant, autrespassif, tresoreriemoinsdettescourtterme and fondsroulement
            // keys carry their child's name as a prefix; the dettescourtterme keys do not.
            tdb.analysefondsroulement = new tdbv2.tableaudebordAnalysefondsroulement();

            // actifcirculant takes ten decimals, the last being totalg. Its compteabocharges comes
            // from ACTIFCIRCULANTCOMPTEABOCHARGES and is a different value from
            // autrespassif.compteabocharges further down, which has its own key.
            tdb.analysefondsroulement.actifcirculant = new tdbv2.tableaudebordAnalysefondsroulementActifcirculant();
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTACOMPTESIMPOTSOC", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.acomptesimpotsoc = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.acomptesimpotsocSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTASSOCIESCOMPTESCOURANTSDEB", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.associescomptescourantsdeb = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.associescomptescourantsdebSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTAUTRESCREANCES", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.autrescreances = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.autrescreancesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTCOMPTEABOCHARGES", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.compteabocharges = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.compteabochargesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTCOMPTESATTENTE", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.comptesattente = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.comptesattenteSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTCREANCESCLIENTDEB", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.creancesclientdeb = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.creancesclientdebSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTCREANCESNOTAIRESPARTICIPATION", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.creancesnotairesparticipation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.creancesnotairesparticipationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTENCOURSPRESTATIONS", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.encoursprestations = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.encoursprestationsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTENREGHYPOTHEQUES", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.enreghypotheques = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.enreghypothequesSpecified = true;
            // totalg is taken as stored in the file. It is not recomputed from the nine
            // actifcirculant values read before it.
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTTOTALG", "", fNameTxt));
            tdb.analysefondsroulement.actifcirculant.totalg = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.actifcirculant.totalgSpecified = true;

            // The dettescourtterme keys carry no DETTESCOURTTERME prefix. AUTRESDETTESCOURTTERME,
            // DETTESFISCALES, DETTESFOURNISSEURS, DETTESNOTAIRESPARTICIPATION,
            // DETTESORGPROFESSIONNELS, DETTESSOCIALES and TOTALH are looked up by those bare names
            // inside ANALYSEFONDSROULEMENT.
            tdb.analysefondsroulement.dettescourtterme = new tdbv2.tableaudebordAnalysefondsroulementDettescourtterme();
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESDETTESCOURTTERME", "", fNameTxt));
            tdb.analysefondsroulement.dettescourtterme.autresdettescourtterme = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.dettescourtterme.autresdettescourttermeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESFISCALES", "", fNameTxt));
            tdb.analysefondsroulement.dettescourtterme.dettesfiscales = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.dettescourtterme.dettesfiscalesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESFOURNISSEURS", "", fNameTxt));
            tdb.analysefondsroulement.dettescourtterme.dettesfournisseurs = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.dettescourtterme.dettesfournisseursSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESNOTAIRESPARTICIPATION", "", fNameTxt));
            tdb.analysefondsroulement.dettescourtterme.dettesnotairesparticipation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.dettescourtterme.dettesnotairesparticipationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESORGPROFESSIONNELS", "", fNameTxt));
            tdb.analysefondsroulement.dettescourtterme.dettesorgprofessionnels = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.dettescourtterme.dettesorgprofessionnelsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESSOCIALES", "", fNameTxt));
            tdb.analysefondsroulement.dettescourtterme.dettessociales = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.dettescourtterme.dettessocialesSpecified = true;
            // TOTALH closes dettescourtterme. Like every total in the method it is read, not
            // calculated.
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "TOTALH", "", fNameTxt));
            tdb.analysefondsroulement.dettescourtterme.totalh = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.dettescourtterme.totalhSpecified = true;

            // tresoreriemoinsdettescourtterme here is an object holding totalk. tdb.synthese has a
            // decimal member of the same name, filled later from the SYNTHESE section, so the two
            // are separate values.
            tdb.analysefondsroulement.tresoreriemoinsdettescourtterme = new tdbv2.tableaudebordAnalysefondsroulementTresoreriemoinsdettescourtterme();
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "TRESORERIEMOINSDETTESCOURTTERMETOTALK", "", fNameTxt));
            tdb.analysefondsroulement.tresoreriemoinsdettescourtterme.totalk = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.tresoreriemoinsdettescourtterme.totalkSpecified = true;

            // autrespassif reads four decimals ending with totali. Its compteabocharges comes from
            // AUTRESPASSIFCOMPTEABOCHARGES, separate from the actifcirculant member of the same
            // name.
            tdb.analysefondsroulement.autrespassif = new tdbv2.tableaudebordAnalysefondsroulementAutrespassif();
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESPASSIFASSOCIESCOMPTESCREDITEURS", "", fNameTxt));
            tdb.analysefondsroulement.autrespassif.associescomptescrediteurs = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.autrespassif.associescomptescrediteursSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESPASSIFCOMPTEABOCHARGES", "", fNameTxt));
            tdb.analysefondsroulement.autrespassif.compteabocharges = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.autrespassif.compteabochargesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESPASSIFDETTESCONGESPAYES", "", fNameTxt));
            tdb.analysefondsroulement.autrespassif.dettescongespayes = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.autrespassif.dettescongespayesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESPASSIFTOTALI", "", fNameTxt));
            tdb.analysefondsroulement.autrespassif.totali = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.autrespassif.totaliSpecified = true;

            // analysefondsroulement.fondsroulement is a different object from
            // originefondsroulement.fondsroulement and from the decimal synthese.fondsroulement.
            // They are fed by FONDSROULEMENTTOTALJ here, by TOTALN in section FONDSROULEMENT, and
            // by key FONDSROULEMENT in section SYNTHESE.
            tdb.analysefondsroulement.fondsroulement = new tdbv2.tableaudebordAnalysefondsroulementFondsroulement();
            SetXmlValue(ref row, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "FONDSROULEMENTTOTALJ", "", fNameTxt));
            tdb.analysefondsroulement.fondsroulement.totalj = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.analysefondsroulement.fondsroulement.totaljSpecified = true;

            // originefondsroulement draws on three sections: RESSOURCES for ressources and its
            // three children, EMPLOISPERMANENTS for emploispermanents, and FONDSROULEMENT for its
            // own fondsroulement object.
            tdb.originefondsroulement = new tdbv2.tableaudebordOriginefondsroulement();

            // ressources holds totall directly, plus three nested objects: autresressources,
            // capitauxempruntes and capitauxpropres. Each is created just before its values are
            // read.
            tdb.originefondsroulement.ressources = new tdbv2.tableaudebordOriginefondsroulementRessources();
            // Keys in RESSOURCES carry no prefix for the child they feed. totall, totalo,
            // totalldeux and totallun are told apart only by the key names TOTALL, TOTALO,
            // TOTALLDEUX and TOTALLUN.
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "TOTALL", "", fNameTxt));
            tdb.originefondsroulement.ressources.totall = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.totallSpecified = true;

            // autresressources gets four decimals from RESSOURCES, the last being totalo.
            tdb.originefondsroulement.ressources.autresressources = new tdbv2.tableaudebordOriginefondsroulementRessourcesAutresressources();
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "PRELEVEMENTSNOTAIREINDIV", "", fNameTxt));
            tdb.originefondsroulement.ressources.autresressources.prelevementsnotaireindiv = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.autresressources.prelevementsnotaireindivSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "PRELEVEMENTSNOTAIRESASSOCIESSCP", "", fNameTxt));
            tdb.originefondsroulement.ressources.autresressources.prelevementsnotairesassociesscp = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.autresressources.prelevementsnotairesassociesscpSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "RESULTATEXERCICE", "", fNameTxt));
            tdb.originefondsroulement.ressources.autresressources.resultatexercice = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.autresressources.resultatexerciceSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "TOTALO", "", fNameTxt));
            tdb.originefondsroulement.ressources.autresressources.totalo = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.autresressources.totaloSpecified = true;

            // capitauxempruntes gets three decimals, the last being totalldeux from key
            // TOTALLDEUX.
            tdb.originefondsroulement.ressources.capitauxempruntes = new tdbv2.tableaudebordOriginefondsroulementRessourcesCapitauxempruntes();
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "EMPRUNTSDETTESDIVERSES", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxempruntes.empruntsdettesdiverses = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxempruntes.empruntsdettesdiversesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "EMPRUNTSETABCREDITS", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxempruntes.empruntsetabcredits = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxempruntes.empruntsetabcreditsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "TOTALLDEUX", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxempruntes.totalldeux = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxempruntes.totalldeuxSpecified = true;

            // capitauxpropres is the largest block read from RESSOURCES: ten decimals, the last
            // being totallun from TOTALLUN.
            tdb.originefondsroulement.ressources.capitauxpropres = new tdbv2.tableaudebordOriginefondsroulementRessourcesCapitauxpropres();
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "ASSOCIESCAPITALSOUSCRIT", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.associescapitalsouscrit = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.associescapitalsouscritSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "ASSOCIESCOMPTESBLOQUES", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.associescomptesbloques = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.associescomptesbloquesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "ASSOCIESOPERATIONCAPITAL", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.associesoperationcapital = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.associesoperationcapitalSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "CAPITALSOCIAL", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.capitalsocial = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.capitalsocialSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "PROVISIONSREGLEMENTEES", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.provisionsreglementees = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.provisionsreglementeesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "PROVISIONSRISQUES", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.provisionsrisques = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.provisionsrisquesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "REPORTNOUVEAU", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.reportnouveau = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.reportnouveauSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "RESERVES", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.reserves = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.reservesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "SUBVENTIONSINVEST", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.subventionsinvest = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.subventionsinvestSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("RESSOURCES", "TOTALLUN", "", fNameTxt));
            tdb.originefondsroulement.ressources.capitauxpropres.totallun = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.ressources.capitauxpropres.totallunSpecified = true;

            // emploispermanents reads seven decimals from the EMPLOISPERMANENTS section by bare
            // key name, ending with totalm from TOTALM.
            tdb.originefondsroulement.emploispermanents = new tdbv2.tableaudebordOriginefondsroulementEmploispermanents();
            SetXmlValue(ref row, CGlobal.ReadIni("EMPLOISPERMANENTS", "AMORTIMMOCORP", "", fNameTxt));
            tdb.originefondsroulement.emploispermanents.amortimmocorp = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.emploispermanents.amortimmocorpSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("EMPLOISPERMANENTS", "AMORTIMMOFINANC", "", fNameTxt));
            tdb.originefondsroulement.emploispermanents.amortimmofinanc = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.emploispermanents.amortimmofinancSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("EMPLOISPERMANENTS", "AMORTIMMOINCORP", "", fNameTxt));
            tdb.originefondsroulement.emploispermanents.amortimmoincorp = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.emploispermanents.amortimmoincorpSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("EMPLOISPERMANENTS", "IMMOCORPORELLES", "", fNameTxt));
            tdb.originefondsroulement.emploispermanents.immocorporelles = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.emploispermanents.immocorporellesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("EMPLOISPERMANENTS", "IMMOFINANCIERES", "", fNameTxt));
            tdb.originefondsroulement.emploispermanents.immofinancieres = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.emploispermanents.immofinancieresSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("EMPLOISPERMANENTS", "IMMOINCORPORELLES", "", fNameTxt));
            tdb.originefondsroulement.emploispermanents.immoincorporelles = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.emploispermanents.immoincorporellesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("EMPLOISPERMANENTS", "TOTALM", "", fNameTxt));
            tdb.originefondsroulement.emploispermanents.totalm = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.emploispermanents.totalmSpecified = true;

            // The FONDSROULEMENT section supplies only TOTALN here. The key FONDSROULEMENT inside
            // the SYNTHESE section is a different entry and feeds a different member.
            tdb.originefondsroulement.fondsroulement = new tdbv2.tableaudebordOriginefondsroulementFondsroulement();
            SetXmlValue(ref row, CGlobal.ReadIni("FONDSROULEMENT", "TOTALN", "", fNameTxt));
            tdb.originefondsroulement.fondsroulement.totaln = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.originefondsroulement.fondsroulement.totalnSpecified = true;

            // synthese and syntheserappelanneeprecedente below are filled from the same key names,
            // read from two sections, SYNTHESE and SYNTHESERAPPELANNEEPRECEDENTE. Adding or
            // renaming a key needs the change in both blocks, each with its own section name.
            tdb.synthese = new tdbv2.tableaudebordSynthese();
            // The first nine synthese values are direct decimal members. The nested
            // compteresultatcumulmois, compteresultatcumulexercice and comptebilan objects follow.
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "EXCEDENTCOUVFONDSDETENUS", "", fNameTxt));
            tdb.synthese.excedentcouvfondsdetenus = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.excedentcouvfondsdetenusSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "TRESORERIEOFFICE", "", fNameTxt));
            tdb.synthese.tresorerieoffice = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.tresorerieofficeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "FONDSROULEMENT", "", fNameTxt));
            tdb.synthese.fondsroulement = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.fondsroulementSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "TRESORERIEMOINSDETTESCOURTTERME", "", fNameTxt));
            tdb.synthese.tresoreriemoinsdettescourtterme = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.tresoreriemoinsdettescourttermeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "CLIENTSDEBITEURS", "", fNameTxt));
            tdb.synthese.clientsdebiteurs = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.clientsdebiteursSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "NOTAIRESENCONCOURS", "", fNameTxt));
            tdb.synthese.notairesenconcours = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.notairesenconcoursSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEATTENTE", "", fNameTxt));
            tdb.synthese.compteattente = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteattenteSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "VALEURAJOUTEE", "", fNameTxt));
            tdb.synthese.valeurajoutee = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.valeurajouteeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "EXCEDENTBRUT", "", fNameTxt));
            tdb.synthese.excedentbrut = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.excedentbrutSpecified = true;

            // compteresultatcumulmois gets seven decimals from keys prefixed
            // COMPTERESULTATCUMULMOIS, each flagged unconditionally.
            tdb.synthese.compteresultatcumulmois = new tdbv2.tableaudebordSyntheseCompteresultatcumulmois();
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISBENEFICEPERTE", "", fNameTxt));
            tdb.synthese.compteresultatcumulmois.beneficeperte = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulmois.beneficeperteSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISCHARGESEXPLOITATION", "", fNameTxt));
            tdb.synthese.compteresultatcumulmois.chargesexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulmois.chargesexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISPARTICIPATIONIMPOTSURBENEFICE", "", fNameTxt));
            tdb.synthese.compteresultatcumulmois.participationimpotsurbenefice = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulmois.participationimpotsurbeneficeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISPRODUITSEXPLOITATION", "", fNameTxt));
            tdb.synthese.compteresultatcumulmois.produitsexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulmois.produitsexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISRESULTATEXCEPTIONNEL", "", fNameTxt));
            tdb.synthese.compteresultatcumulmois.resultatexceptionnel = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulmois.resultatexceptionnelSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISRESULTATEXPLOITATION", "", fNameTxt));
            tdb.synthese.compteresultatcumulmois.resultatexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulmois.resultatexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISRESULTATFINANCIER", "", fNameTxt));
            tdb.synthese.compteresultatcumulmois.resultatfinancier = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulmois.resultatfinancierSpecified = true;

            // compteresultatcumulexercice holds mostly decimals plus the integer nombretaxes. Two
            // of its members, prelevementnotindassocscp and remunerationchsocialesnotairessel, are
            // filled only when row is non-empty.
            tdb.synthese.compteresultatcumulexercice = new tdbv2.tableaudebordSyntheseCompteresultatcumulexercice();
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEAUTRESCHARGESEXPLOIT", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.autreschargesexploit = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.autreschargesexploitSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEBENEFICEPERTE", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.beneficeperte = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.beneficeperteSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICECOTISATIONSCRPCENSURPRODUITS", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.cotisationscrpcensurproduits = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.cotisationscrpcensurproduitsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICECOTISATIONSSOCIALESNOTAIRESINDSCP", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.cotisationssocialesnotairesindscp = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.cotisationssocialesnotairesindscpSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEPARTICIPATIONIMPOTSURBENEFICE", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.participationimpotsurbenefice = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.participationimpotsurbeneficeSpecified = true;
            // The key ends in NOTINDASSOCSP while the member ends in notindassocscp. The key text
            // must stay as the file has it, since the lookup is by exact name.
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEPRELEVEMENTNOTINDASSOCSP", "", fNameTxt));
            // Only this member and remunerationchsocialesnotairessel are skipped when row is
            // exactly "". The member then keeps whatever value the newly created
            // compteresultatcumulexercice started with. A null row is not equal to "" and still
            // takes the conversion branch.
            if (row != "") tdb.synthese.compteresultatcumulexercice.prelevementnotindassocscp = CGlobal.StringToDecimal(row);

            // Same test as the line above, and row has not changed in between, so value and flag
            // are either both set or both left alone. Under the XmlSerializer convention a member
            // whose flag is false is not written, so an empty entry need not appear at all.
            if (row != "") tdb.synthese.compteresultatcumulexercice.prelevementnotindassocscpSpecified = true;
            // Same empty-value guard as for prelevementnotindassocscp. In the prior-year block
            // further down, these two members are set and flagged unconditionally, so the two
            // sections treat an empty value differently.
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEREMUNERATIONCHSOCIALESNOTAIRESSEL", "", fNameTxt));
            // When row is empty this assignment is skipped, and the member keeps its initial
            // value.
            if (row != "") tdb.synthese.compteresultatcumulexercice.remunerationchsocialesnotairessel = CGlobal.StringToDecimal(row);

            // Keeps this flag in step with the guarded assignment above, as with the previous
            // pair.
            if (row != "") tdb.synthese.compteresultatcumulexercice.remunerationchsocialesnotairesselSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICERESULTATEXCEPTIONNEL", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.resultatexceptionnel = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.resultatexceptionnelSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICERESULTATEXPLOITATION", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.resultatexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.resultatexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICERESULTATFINANCIER", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.resultatfinancier = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.resultatfinancierSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICESALAIRESCHARGESSOC", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.salaireschargessoc = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.salaireschargessocSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICESITUATIONNOTINDASSOCSP", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.situationnotindassocscp = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.situationnotindassocscpSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICETOTALCHARGESEXPLOITATION", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.totalchargesexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.totalchargesexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICETOTALPRODUITSEXPLOITATION", "", fNameTxt));
            tdb.synthese.compteresultatcumulexercice.totalproduitsexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.totalproduitsexploitationSpecified = true;
            // The key is singular NOMBRETAXE while the member is nombretaxes.
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICENOMBRETAXE", "", fNameTxt));
            // This is the only member of compteresultatcumulexercice converted with
            // CGlobal.StringToInt instead of StringToDecimal.
            tdb.synthese.compteresultatcumulexercice.nombretaxes = CGlobal.StringToInt(row);
            // managed by serializer 
            tdb.synthese.compteresultatcumulexercice.nombretaxesSpecified = true;

            // comptebilan takes fourteen decimals from keys prefixed COMPTEBILAN. totalactif and
            // totalpassif are read as given, and nothing here compares them.
            tdb.synthese.comptebilan = new tdbv2.tableaudebordSyntheseComptebilan();
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANACOMPTESIS", "", fNameTxt));
            tdb.synthese.comptebilan.acomptesis = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.acomptesisSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANACTIFSCIRCULANTSDIVERSSAUFIS", "", fNameTxt));
            tdb.synthese.comptebilan.actifscirculantsdiverssaufis = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.actifscirculantsdiverssaufisSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANAUTRESPASSIFS", "", fNameTxt));
            tdb.synthese.comptebilan.autrespassifs = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.autrespassifsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANAUTRESRESSOURCES", "", fNameTxt));
            tdb.synthese.comptebilan.autresressources = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.autresressourcesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANCAPITAUXEMPRUNTES", "", fNameTxt));
            tdb.synthese.comptebilan.capitauxempruntes = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.capitauxempruntesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANCAPITAUXPROPRES", "", fNameTxt));
            tdb.synthese.comptebilan.capitauxpropres = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.capitauxpropresSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANDETTESCOURTTERME", "", fNameTxt));
            tdb.synthese.comptebilan.dettescourtterme = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.dettescourttermeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANENCAISSEREGLEMENTEE", "", fNameTxt));
            tdb.synthese.comptebilan.encaissereglementee = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.encaissereglementeeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANFONDSDETENUS", "", fNameTxt));
            tdb.synthese.comptebilan.fondsdetenus = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.fondsdetenusSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANIMMOBILISATIONS", "", fNameTxt));
            tdb.synthese.comptebilan.immobilisations = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.immobilisationsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANTOTALACTIF", "", fNameTxt));
            tdb.synthese.comptebilan.totalactif = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.totalactifSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANTOTALDISPOOFFICES", "", fNameTxt));
            tdb.synthese.comptebilan.totaldispooffices = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.totaldispoofficesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANTOTALPASSIF", "", fNameTxt));
            tdb.synthese.comptebilan.totalpassif = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.totalpassifSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANVALEURSMOBPLACEMENT", "", fNameTxt));
            tdb.synthese.comptebilan.valeursmobplacement = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.synthese.comptebilan.valeursmobplacementSpecified = true;

            // Mirrors the synthese block, reading the same key names from
            // SYNTHESERAPPELANNEEPRECEDENTE into syntheserappelanneeprecedente. Each nested object
            // is created from its own tdbv2 type, distinct by name from the synthese ones.
            tdb.syntheserappelanneeprecedente = new tdbv2.tableaudebordSyntheserappelanneeprecedente();
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "EXCEDENTCOUVFONDSDETENUS", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.excedentcouvfondsdetenus = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.excedentcouvfondsdetenusSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "TRESORERIEOFFICE", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.tresorerieoffice = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.tresorerieofficeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "FONDSROULEMENT", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.fondsroulement = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.fondsroulementSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "TRESORERIEMOINSDETTESCOURTTERME", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.tresoreriemoinsdettescourtterme = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.tresoreriemoinsdettescourttermeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "CLIENTSDEBITEURS", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.clientsdebiteurs = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.clientsdebiteursSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "NOTAIRESENCONCOURS", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.notairesenconcours = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.notairesenconcoursSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEATTENTE", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteattente = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteattenteSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "VALEURAJOUTEE", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.valeurajoutee = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.valeurajouteeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "EXCEDENTBRUT", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.excedentbrut = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.excedentbrutSpecified = true;

            // compteresultatcumulmois here is the prior-year type. It receives the same seven keys
            // as the current-year block.
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois = new tdbv2.tableaudebordSyntheserappelanneeprecedenteCompteresultatcumulmois();
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISBENEFICEPERTE", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.beneficeperte = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.beneficeperteSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISCHARGESEXPLOITATION", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.chargesexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.chargesexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISPARTICIPATIONIMPOTSURBENEFICE", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.participationimpotsurbenefice = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.participationimpotsurbeneficeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISPRODUITSEXPLOITATION", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.produitsexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.produitsexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISRESULTATEXCEPTIONNEL", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.resultatexceptionnel = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.resultatexceptionnelSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISRESULTATEXPLOITATION", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.resultatexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.resultatexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISRESULTATFINANCIER", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.resultatfinancier = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulmois.resultatfinancierSpecified = true;

            // Prior-year compteresultatcumulexercice: same keys and conversions as the
            // current-year block, except for the handling of two members further down.
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice = new tdbv2.tableaudebordSyntheserappelanneeprecedenteCompteresultatcumulexercice();
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEAUTRESCHARGESEXPLOIT", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.autreschargesexploit = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.autreschargesexploitSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEBENEFICEPERTE", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.beneficeperte = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.beneficeperteSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICECOTISATIONSCRPCENSURPRODUITS", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.cotisationscrpcensurproduits = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.cotisationscrpcensurproduitsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICECOTISATIONSSOCIALESNOTAIRESINDSCP", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.cotisationssocialesnotairesindscp = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.cotisationssocialesnotairesindscpSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEPARTICIPATIONIMPOTSURBENEFICE", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.participationimpotsurbenefice = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.participationimpotsurbeneficeSpecified = true;
            // Unlike the current-year block, prelevementnotindassocscp is converted and flagged
            // here even when row is empty. The same holds for remunerationchsocialesnotairessel
            // just below.
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEPRELEVEMENTNOTINDASSOCSP", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.prelevementnotindassocscp = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.prelevementnotindassocscpSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEREMUNERATIONCHSOCIALESNOTAIRESSEL", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.remunerationchsocialesnotairessel = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.remunerationchsocialesnotairesselSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICERESULTATEXCEPTIONNEL", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.resultatexceptionnel = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.resultatexceptionnelSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICERESULTATEXPLOITATION", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.resultatexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.resultatexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICERESULTATFINANCIER", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.resultatfinancier = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.resultatfinancierSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICESALAIRESCHARGESSOC", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.salaireschargessoc = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.salaireschargessocSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICESITUATIONNOTINDASSOCSP", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.situationnotindassocscp = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.situationnotindassocscpSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICETOTALCHARGESEXPLOITATION", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.totalchargesexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.totalchargesexploitationSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICETOTALPRODUITSEXPLOITATION", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.totalproduitsexploitation = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.totalproduitsexploitationSpecified = true;
            // Integer conversion again via CGlobal.StringToInt, as for the current-year
            // nombretaxes, with the same singular key NOMBRETAXE.
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICENOMBRETAXE", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.nombretaxes = CGlobal.StringToInt(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.compteresultatcumulexercice.nombretaxesSpecified = true;

            // Prior-year comptebilan reads the same fourteen COMPTEBILAN keys as the current-year
            // one, each flagged unconditionally.
            tdb.syntheserappelanneeprecedente.comptebilan = new tdbv2.tableaudebordSyntheserappelanneeprecedenteComptebilan();
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANACOMPTESIS", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.acomptesis = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.acomptesisSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANACTIFSCIRCULANTSDIVERSSAUFIS", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.actifscirculantsdiverssaufis = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.actifscirculantsdiverssaufisSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANAUTRESPASSIFS", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.autrespassifs = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.autrespassifsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANAUTRESRESSOURCES", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.autresressources = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.autresressourcesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANCAPITAUXEMPRUNTES", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.capitauxempruntes = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.capitauxempruntesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANCAPITAUXPROPRES", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.capitauxpropres = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.capitauxpropresSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANDETTESCOURTTERME", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.dettescourtterme = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.dettescourttermeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANENCAISSEREGLEMENTEE", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.encaissereglementee = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.encaissereglementeeSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANFONDSDETENUS", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.fondsdetenus = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.fondsdetenusSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANIMMOBILISATIONS", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.immobilisations = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.immobilisationsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANTOTALACTIF", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.totalactif = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.totalactifSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANTOTALDISPOOFFICES", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.totaldispooffices = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.totaldispoofficesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANTOTALPASSIF", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.totalpassif = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.totalpassifSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANVALEURSMOBPLACEMENT", "", fNameTxt));
            tdb.syntheserappelanneeprecedente.comptebilan.valeursmobplacement = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.syntheserappelanneeprecedente.comptebilan.valeursmobplacementSpecified = true;

            // informationscomplementaires is filled entirely from the INFORMATIONSCOMPLEMENTAIRES
            // section, through three children: activite, emolhonoraires and comptesclients.
            tdb.informationscomplementaires = new tdbv2.tableaudebordInformationscomplementaires();

            // activite holds six integers read three ways: three through SetXmlValue with an extra
            // true argument, one bypassing SetXmlValue entirely, and two through the plain form.
            tdb.informationscomplementaires.activite = new tdbv2.tableaudebordInformationscomplementairesActivite();
            // This call and the next two pass true as an extra argument to SetXmlValue, unlike
            // every other call in the method. CGlobal.StringToInt then converts the result.
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITEDECLARATIONSUCCESSION", "", fNameTxt),true);
            tdb.informationscomplementaires.activite.declarationsuccession = CGlobal.StringToInt(row);
            // managed by serializer 
            tdb.informationscomplementaires.activite.declarationsuccessionSpecified = true;
            // Same form as declarationsuccession: SetXmlValue with true, then StringToInt, with
            // the flag set either way.
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITEDECLARATIONSUCCESSIONANNEE1", "", fNameTxt),true);
            tdb.informationscomplementaires.activite.declarationsuccessionannee1 = CGlobal.StringToInt(row);
            // managed by serializer 
            tdb.informationscomplementaires.activite.declarationsuccessionannee1Specified = true;
           
            // nombreactes is the third and last value read with the extra true argument.
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITENOMBREACTES", "", fNameTxt),true);
            tdb.informationscomplementaires.activite.nombreactes = CGlobal.StringToInt(row);
            // managed by serializer 
            tdb.informationscomplementaires.activite.nombreactesSpecified = true;

            // nombreactesannee1 bypasses SetXmlValue and row: ReadIni, given "0" as its third
            // argument, feeds int.Parse directly. int.Parse turns "12" or " 12 " into 12. It
            // throws FormatException on empty or non-numeric text and OverflowException beyond the
            // Int32 range, either of which ends the whole conversion.
            tdb.informationscomplementaires.activite.nombreactesannee1 =int.Parse( CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITENOMBREACTESANNEE1","0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.activite.nombreactesannee1Specified = true;
              // Back to the row-based form: nombresalaries and nombresalariesannee1 use
              // SetXmlValue without the extra argument, then CGlobal.StringToInt.
              SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITENOMBRESALARIES", "", fNameTxt));
            tdb.informationscomplementaires.activite.nombresalaries = CGlobal.StringToInt(row);
            // managed by serializer 
            tdb.informationscomplementaires.activite.nombresalariesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITENOMBRESALARIESANNEE1", "", fNameTxt));
            tdb.informationscomplementaires.activite.nombresalariesannee1 = CGlobal.StringToInt(row);
            // managed by serializer 
            tdb.informationscomplementaires.activite.nombresalariesannee1Specified = true;


            // emolhonoraires gets eight decimals from keys prefixed EMOLHONORAIRES. The last,
            // totalemolhonoraires, is read rather than summed.
            tdb.informationscomplementaires.emolhonoraires = new tdbv2.tableaudebordInformationscomplementairesEmolhonoraires();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESAUTRESREMISESEMOLHONORAIRES", "", fNameTxt));
            tdb.informationscomplementaires.emolhonoraires.autresremisesemolhonoraires = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.emolhonoraires.autresremisesemolhonorairesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESEMOLUMENTSACQUIS", "", fNameTxt));
            tdb.informationscomplementaires.emolhonoraires.emolumentsacquis = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.emolhonoraires.emolumentsacquisSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESEMOLUMENTSDUS", "", fNameTxt));
            tdb.informationscomplementaires.emolhonoraires.emolumentsdus = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.emolhonoraires.emolumentsdusSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESEMOLUMENTSFIXES", "", fNameTxt));
            tdb.informationscomplementaires.emolhonoraires.emolumentsfixes = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.emolhonoraires.emolumentsfixesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESEMOLUMENTSPROPORTIONNELS", "", fNameTxt));
            tdb.informationscomplementaires.emolhonoraires.emolumentsproportionnels = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.emolhonoraires.emolumentsproportionnelsSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESHONORAIRES", "", fNameTxt));
            tdb.informationscomplementaires.emolhonoraires.honoraires = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.emolhonoraires.honorairesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESREMISESEMOLHONORAIRESPROCHES", "", fNameTxt));
            tdb.informationscomplementaires.emolhonoraires.remisesemolhonorairesproches = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.emolhonoraires.remisesemolhonorairesprochesSpecified = true;
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESTOTALEMOLHONORAIRES", "", fNameTxt));
            tdb.informationscomplementaires.emolhonoraires.totalemolhonoraires = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.emolhonoraires.totalemolhonorairesSpecified = true;

            // comptesclients has eleven child objects. Nine pair a soldecomptable decimal, read
            // through row, with a nombrecomptes count parsed directly by int.Parse. nbmvtcompte475
            // and soldesdepuisdebexercice carry only the count.
            tdb.informationscomplementaires.comptesclients = new tdbv2.tableaudebordInformationscomplementairesComptesclients();

            // soldecomptable goes through row and StringToDecimal as elsewhere, and is flagged
            // unconditionally.
            tdb.informationscomplementaires.comptesclients.autresclientsdeb = new tdbv2.tableaudebordInformationscomplementairesComptesclientsAutresclientsdeb();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSAUTRESCLIENTSDEBSOLDECOMPTABLE", "", fNameTxt));
            tdb.informationscomplementaires.comptesclients.autresclientsdeb.soldecomptable = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.autresclientsdeb.soldecomptableSpecified = true;
            // The count keys end in singular NOMBRECOMPTE while the member is nombrecomptes. The
            // value skips SetXmlValue and goes to int.Parse, with "0" as the third ReadIni
            // argument. Non-numeric text throws and stops the method before serialization.
            tdb.informationscomplementaires.comptesclients.autresclientsdeb.nombrecomptes=int.Parse( CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSAUTRESCLIENTSDEBNOMBRECOMPTE","0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.autresclientsdeb.nombrecomptesSpecified = true;

            // chargesabonnees follows the same pair pattern: a decimal soldecomptable through row,
            // then an int.Parse count.
            tdb.informationscomplementaires.comptesclients.chargesabonnees = new tdbv2.tableaudebordInformationscomplementairesComptesclientsChargesabonnees();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCHARGESABONNEESSOLDECOMPTABLE", "", fNameTxt));
            tdb.informationscomplementaires.comptesclients.chargesabonnees.soldecomptable = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.chargesabonnees.soldecomptableSpecified = true;
            // The int.Parse counts never touch row, so row still holds the chargesabonnees
            // soldecomptable text afterwards. Nothing reads it before the next SetXmlValue
            // overwrites it.
            tdb.informationscomplementaires.comptesclients.chargesabonnees.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCHARGESABONNEESNOMBRECOMPTE", "0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.chargesabonnees.nombrecomptesSpecified = true;

            // credconsignes repeats the pair pattern with keys prefixed
            // COMPTESCLIENTSCREDCONSIGNES.
            tdb.informationscomplementaires.comptesclients.credconsignes = new tdbv2.tableaudebordInformationscomplementairesComptesclientsCredconsignes();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDCONSIGNESSOLDECOMPTABLE", "", fNameTxt));
            tdb.informationscomplementaires.comptesclients.credconsignes.soldecomptable = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.credconsignes.soldecomptableSpecified = true;
            tdb.informationscomplementaires.comptesclients.credconsignes.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDCONSIGNESNOMBRECOMPTE", "0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.credconsignes.nombrecomptesSpecified = true;

            // credmoinstroismois repeats the pair pattern: a decimal balance and a parsed count.
            tdb.informationscomplementaires.comptesclients.credmoinstroismois = new tdbv2.tableaudebordInformationscomplementairesComptesclientsCredmoinstroismois();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDMOINSTROISMOISSOLDECOMPTABLE", "", fNameTxt));
            tdb.informationscomplementaires.comptesclients.credmoinstroismois.soldecomptable = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.credmoinstroismois.soldecomptableSpecified = true;
            tdb.informationscomplementaires.comptesclients.credmoinstroismois.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDMOINSTROISMOISNOMBRECOMPTE", "0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.credmoinstroismois.nombrecomptesSpecified = true;

            // crednonmouvmoinsan and crednonmouvplusan below are separate objects with separate
            // keys, told apart only by MOINSAN and PLUSAN in the key names.
            tdb.informationscomplementaires.comptesclients.crednonmouvmoinsan = new tdbv2.tableaudebordInformationscomplementairesComptesclientsCrednonmouvmoinsan();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDNONMOUVMOINSANSOLDECOMPTABLE", "", fNameTxt));
            tdb.informationscomplementaires.comptesclients.crednonmouvmoinsan.soldecomptable = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.crednonmouvmoinsan.soldecomptableSpecified = true;
            tdb.informationscomplementaires.comptesclients.crednonmouvmoinsan.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDNONMOUVMOINSANNOMBRECOMPTE", "0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.crednonmouvmoinsan.nombrecomptesSpecified = true;

            tdb.informationscomplementaires.comptesclients.crednonmouvplusan = new tdbv2.tableaudebordInformationscomplementairesComptesclientsCrednonmouvplusan();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDNONMOUVPLUSANSOLDECOMPTABLE", "", fNameTxt));
            tdb.informationscomplementaires.comptesclients.crednonmouvplusan.soldecomptable = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.crednonmouvplusan.soldecomptableSpecified = true;
            tdb.informationscomplementaires.comptesclients.crednonmouvplusan.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDNONMOUVPLUSANNOMBRECOMPTE", "0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.crednonmouvplusan.nombrecomptesSpecified = true;

            // debcollectivitelocale is the last pair before the two count-only children.
            tdb.informationscomplementaires.comptesclients.debcollectivitelocale = new tdbv2.tableaudebordInformationscomplementairesComptesclientsDebcollectivitelocale();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSDEBCOLLECTIVITELOCALESOLDECOMPTABLE", "", fNameTxt));
            tdb.informationscomplementaires.comptesclients.debcollectivitelocale.soldecomptable = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.debcollectivitelocale.soldecomptableSpecified = true;
            tdb.informationscomplementaires.comptesclients.debcollectivitelocale.nombrecomptes =int.Parse( CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSDEBCOLLECTIVITELOCALENOMBRECOMPTE","0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.debcollectivitelocale.nombrecomptesSpecified = true;

            // nbmvtcompte475 has no soldecomptable, and only its count is read.
            tdb.informationscomplementaires.comptesclients.nbmvtcompte475 = new tdbv2.tableaudebordInformationscomplementairesComptesclientsNbmvtcompte475();

            // The count is parsed directly like the other nombrecomptes values, so non-numeric
            // text throws here too.
            tdb.informationscomplementaires.comptesclients.nbmvtcompte475.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSNBMVTCOMPTE475NOMBRECOMPTE", "0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.nbmvtcompte475.nombrecomptesSpecified = true;

            // soldesdepuisdebexercice likewise carries only nombrecomptes, parsed with int.Parse.
            tdb.informationscomplementaires.comptesclients.soldesdepuisdebexercice = new tdbv2.tableaudebordInformationscomplementairesComptesclientsSoldesdepuisdebexercice();
            tdb.informationscomplementaires.comptesclients.soldesdepuisdebexercice.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSSOLDESDEPUISDEBEXERCICENOMBRECOMPTE", "0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.soldesdepuisdebexercice.nombrecomptesSpecified = true;

            // totalclientscred and totalclientsdeb are read as given. They are not sums of the
            // preceding comptesclients entries.
            tdb.informationscomplementaires.comptesclients.totalclientscred = new tdbv2.tableaudebordInformationscomplementairesComptesclientsTotalclientscred();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSTOTALCLIENTSCREDSOLDECOMPTABLE", "", fNameTxt));
            tdb.informationscomplementaires.comptesclients.totalclientscred.soldecomptable = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.totalclientscred.soldecomptableSpecified = true;
            tdb.informationscomplementaires.comptesclients.totalclientscred.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSTOTALCLIENTSCREDNOMBRECOMPTE", "0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.totalclientscred.nombrecomptesSpecified = true;

            // totalclientsdeb is the last child filled, so the tree is complete once its count is
            // set.
            tdb.informationscomplementaires.comptesclients.totalclientsdeb = new tdbv2.tableaudebordInformationscomplementairesComptesclientsTotalclientsdeb();
            SetXmlValue(ref row, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSTOTALCLIENTSDEBSOLDECOMPTABLE", "", fNameTxt));
            tdb.informationscomplementaires.comptesclients.totalclientsdeb.soldecomptable = CGlobal.StringToDecimal(row);
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.totalclientsdeb.soldecomptableSpecified = true;
            tdb.informationscomplementaires.comptesclients.totalclientsdeb.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSTOTALCLIENTSDEBNOMBRECOMPTE", "0", fNameTxt));
            // managed by serializer 
            tdb.informationscomplementaires.comptesclients.totalclientsdeb.nombrecomptesSpecified = true;


            // The serializer is created only after the whole tree is complete, so any exception
            // earlier means it is never created.
            serializer cserz = new serializer();

                // Receives the same fNameTxt that every read used, together with the finished
                // tree. The method ends after this call, and anything it throws reaches the caller
                // unchanged, since nothing here catches it.
                cserz.serialize(fNameTxt, tdb);
        }

    }
}
