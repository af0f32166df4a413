/*
 * Builds a tableaudebord object tree from a sectioned key/value text file and hands it to a
 * serializer. The one static method reads each value from the file named fNameTxt with
 * CGlobal.ReadIni, by section and key. Most values pass through SetXmlValue into a single shared
 * string. That string is then converted with Convert.ToDateTime or CGlobal.StringToDecimal, or
 * stored as text, in the matching field. Count fields are instead parsed with int.Parse straight
 * from ReadIni. Each nested object is created just before its fields are filled, and serialize
 * runs last, so a conversion that throws stops the method before anything is serialized.
 */
using System;
using System.Web.Services;
using System.Windows.Forms;
using System.Data.SqlClient;

using System.Xml.Serialization;
using System.Security.Cryptography;

using System.Net.Sockets;
   

using MangustaLib;



namespace PmsEdiCdc
{
	public partial class CMain 
    {
        /// <summary>
        /// Reads the sections in a fixed order: ENTETE, FONDSDETENUSETDISPOS,
        /// ANALYSEFONDSROULEMENT, RESSOURCES, EMPLOISPERMANENTS, FONDSROULEMENT, SYNTHESE,
        /// SYNTHESERAPPELANNEEPRECEDENTE, INFORMATIONSCOMPLEMENTAIRES. No total is computed here:
        /// every TOTAL-style field is copied from the file as stored, so the file must already hold
        /// totals that agree with their detail lines. The method returns nothing, and a rejected
        /// conversion surfaces as an exception from this method.
        /// </summary>
        public static void execTDBV1_TXT2XML(string fNameTxt)
        {
           string fNameIni =  fNameTxt;

            // Shared scratch value for the whole method. It is passed by reference to every
            // SetXmlValue call and read by the assignment right after it. Each field must
            // therefore be read directly after its own SetXmlValue call; otherwise it would pick
            // up whatever text the previous key left here.
            string str = "";

            // Root of the tree that is serialized at the end. Each nested member below is created
            // with new explicitly before any of its own fields are assigned, so the order "create
            // container, then fill it" must be kept whenever a group is moved or added.
            tableaudebord yyy = new tableaudebord();
            
           

            // Header values come from the ENTETE section. Every ReadIni call whose result goes
            // through SetXmlValue passes empty text as the default argument. Only the count keys
            // parsed with int.Parse pass "0" instead.
            SetXmlValue(ref str, CGlobal.ReadIni("ENTETE", "DATECOMPTABLE", "", fNameTxt));
            // Convert.ToDateTime parses str with the current culture. Empty or unparseable text
            // throws FormatException here, and because this is the first conversion, a bad
            // DATECOMPTABLE stops the method before any other field is read.
            yyy.datecomptable = Convert.ToDateTime(str);

            // entete has to exist before codecrpcen and dategeneration are assigned through it;
            // assigning through a null reference would throw NullReferenceException.
            yyy.entete = new tableaudebordEntete();
            SetXmlValue(ref str, CGlobal.ReadIni("ENTETE", "CODECRPCEN", "", fNameTxt));
            yyy.entete.codecrpcen = str;
            SetXmlValue(ref str, CGlobal.ReadIni("ENTETE", "DATEGENERATION", "", fNameTxt));
            // Same conversion rules as datecomptable above: text the current culture cannot read
            // as a date throws FormatException and nothing is serialized.
            yyy.entete.dategeneration = Convert.ToDateTime(str);

            SetXmlValue(ref str, CGlobal.ReadIni("ENTETE", "CODECSN", "", fNameTxt));
            // The null-coalescing fallback turns a null str into empty text, so codecsn is never
            // null when it reaches the serializer. Empty text and any other string are kept
            // unchanged.
            yyy.codecsn = str ?? "";

            SetXmlValue(ref str, CGlobal.ReadIni("ENTETE", "NUMERODERNIEREECRITURE", "", fNameTxt));
            // Same null-to-empty fallback as codecsn; the last-entry number is kept as text and is
            // not parsed or validated here.
            yyy.numeroderniereecriture = str ?? "";

            // Every amount in the FONDSDETENUSETDISPOS section is converted with
            // CGlobal.StringToDecimal. The tree is built in sub-groups: encaissereglementee,
            // fondsdetenus with its two nested creditor groups, couvfondsdetenus,
            // totaldisponibilitesoffice, valeursmobplacement and tresorerie.
            yyy.fondsdetenusetdispos = new Fonds_Dispo_Type();
            // encaissereglementee takes four detail amounts plus totala. totala is read from its
            // own key, not added up from the four lines, so a file whose total disagrees with its
            // details is passed on unchanged.
            yyy.fondsdetenusetdispos.encaissereglementee = new Fonds_Dispo_TypeEncaissereglementee();
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEECAISSE", "", fNameTxt));
            yyy.fondsdetenusetdispos.encaissereglementee.caisse = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEECDCCOMPTESDEPOTSOBLIGATOIRES", "", fNameTxt));
            yyy.fondsdetenusetdispos.encaissereglementee.cdccomptesdepotsobligatoires = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEECDCCOMPTESDISPOCOURANTE", "", fNameTxt));
            yyy.fondsdetenusetdispos.encaissereglementee.cdccomptesdispocourante = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEECHEQUESENCAISSER", "", fNameTxt));
            yyy.fondsdetenusetdispos.encaissereglementee.chequesencaisser = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "ENCAISSEREGLEMENTEETOTALA", "", fNameTxt));
            yyy.fondsdetenusetdispos.encaissereglementee.totala = CGlobal.StringToDecimal(str);

            // fondsdetenus carries totalb directly and two child groups filled below. totalb is
            // set first because it only needs fondsdetenus itself to exist.
            yyy.fondsdetenusetdispos.fondsdetenus = new Fonds_Dispo_TypeFondsdetenus();
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSTOTALB", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.totalb = CGlobal.StringToDecimal(str);

            // Three creditor-account amounts. Their keys all share the
            // FONDSDETENUSCOMPTESCLIENTSCREDITEURS prefix, which a key must keep to be found in
            // the file.
            yyy.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs = new Fonds_Dispo_TypeFondsdetenusComptesclientscrediteurs();
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSCOMPTESCLIENTSCREDITEURSCOMPTESREGULARISER", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs.comptesregulariser = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSCOMPTESCLIENTSCREDITEURSCUMULSOLDESCREDITEURS", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs.cumulsoldescrediteurs = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSCOMPTESCLIENTSCREDITEURSINTERETSCDCREPARTIR", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.comptesclientscrediteurs.interetscdcrepartir = CGlobal.StringToDecimal(str);

            // Two levels are created in a row: autrestierscrediteurs and then its autrestiers
            // child. Both must exist before fournisseursliescptesclients can be assigned.
            yyy.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs = new Fonds_Dispo_TypeFondsdetenusAutrestierscrediteurs();
            yyy.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.autrestiers = new Fonds_Dispo_TypeFondsdetenusAutrestierscrediteursAutrestiers();
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSFOURNISSEURSLIESCPTESCLIENTS", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.autrestiers.fournisseursliescptesclients = CGlobal.StringToDecimal(str);

            // Second child of autrestierscrediteurs, holding five tax and registration amounts.
            // Its keys use the FONDSDETENUSAUTRESTIERSCREDITEURS prefix with no extra level for
            // this child group.
            yyy.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes = new Fonds_Dispo_TypeFondsdetenusAutrestierscrediteursEtatimpotsettaxes();
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSAUTRESDROITS", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.autresdroits = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSCONSERVATIONHYPOTHEQUES", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.conservationhypotheques = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSENREGISTREMENT", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.enregistrement = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSENREGISTREMENTSURETATS", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.enregistrementsuretats = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "FONDSDETENUSAUTRESTIERSCREDITEURSPRELEVEMENTLIBERATOIRE", "", fNameTxt));
            yyy.fondsdetenusetdispos.fondsdetenus.autrestierscrediteurs.etatimpotsettaxes.prelevementliberatoire = CGlobal.StringToDecimal(str);

            // couvfondsdetenus holds a single value, totalc, read as stored.
            yyy.fondsdetenusetdispos.couvfondsdetenus = new Fonds_Dispo_TypeCouvfondsdetenus();
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "COUVFONDSDETENUSTOTALC", "", fNameTxt));
            yyy.fondsdetenusetdispos.couvfondsdetenus.totalc = CGlobal.StringToDecimal(str);
         

            // Office availability group: two detail amounts and totald, each read from its own
            // key.
            yyy.fondsdetenusetdispos.totaldisponibilitesoffice = new Fonds_Dispo_TypeTotaldisponibilitesoffice();
            // The key is spelled with COMPTEOFFICE while the field is
            // chequesencaissercomptesoffice. The file must use the key exactly as written here for
            // the value to be found.
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "TOTALDISPONIBILITESOFFICECHEQUESENCAISSERCOMPTEOFFICE", "", fNameTxt));
            yyy.fondsdetenusetdispos.totaldisponibilitesoffice.chequesencaissercomptesoffice = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "TOTALDISPONIBILITESOFFICECOMPTESBANCAIRESOFFICE", "", fNameTxt));
            yyy.fondsdetenusetdispos.totaldisponibilitesoffice.comptesbancairesoffice = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "TOTALDISPONIBILITESOFFICETOTALD", "", fNameTxt));
            yyy.fondsdetenusetdispos.totaldisponibilitesoffice.totald = CGlobal.StringToDecimal(str);

            // The key is VALEURMOBPLACEMENTTOTALE, singular VALEUR, for the field
            // valeursmobplacement.totale.
            yyy.fondsdetenusetdispos.valeursmobplacement = new Fonds_Dispo_TypeValeursmobplacement();
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "VALEURMOBPLACEMENTTOTALE", "", fNameTxt));
            yyy.fondsdetenusetdispos.valeursmobplacement.totale = CGlobal.StringToDecimal(str);
                        
            // tresorerie holds only totalf; like the other totals it is copied, not derived from
            // the groups above.
            yyy.fondsdetenusetdispos.tresorerie = new Fonds_Dispo_TypeTresorerie();
            SetXmlValue(ref str, CGlobal.ReadIni("FONDSDETENUSETDISPOS", "TRESORERIETOTALF", "", fNameTxt));
            yyy.fondsdetenusetdispos.tresorerie.totalf = CGlobal.StringToDecimal(str);

            
            // Working-capital analysis from the ANALYSEFONDSROULEMENT section. The parent and its
            // actifcirculant child are both created before the first key of this section is read.
            yyy.analysefondsroulement = new Analyse_Fonds_Roulement_Type();
            yyy.analysefondsroulement.actifcirculant = new Analyse_Fonds_Roulement_TypeActifcirculant();
            // Ten current-asset values follow, all with the ACTIFCIRCULANT key prefix, ending with
            // totalg, which is read rather than summed.
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTACOMPTESIMPOTSOC", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.acomptesimpotsoc = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTASSOCIESCOMPTESCOURANTSDEB", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.associescomptescourantsdeb = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTAUTRESCREANCES", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.autrescreances = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTCOMPTEABOCHARGES", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.compteabocharges = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTCOMPTESATTENTE", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.comptesattente = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTCREANCESCLIENTDEB", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.creancesclientdeb = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTCREANCESNOTAIRESPARTICIPATION", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.creancesnotairesparticipation = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTENCOURSPRESTATIONS", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.encoursprestations = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTENREGHYPOTHEQUES", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.enreghypotheques = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "ACTIFCIRCULANTTOTALG", "", fNameTxt));
            yyy.analysefondsroulement.actifcirculant.totalg = CGlobal.StringToDecimal(str);


            
            // Short-term debts. Unlike the other groups in this section, these keys carry no group
            // prefix (for example DETTESFISCALES and TOTALH), so they are looked up by their bare
            // names in ANALYSEFONDSROULEMENT.
            yyy.analysefondsroulement.dettescourtterme = new Analyse_Fonds_Roulement_TypeDettescourtterme();
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESDETTESCOURTTERME", "", fNameTxt));
            yyy.analysefondsroulement.dettescourtterme.autresdettescourtterme = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESFISCALES", "", fNameTxt));
            yyy.analysefondsroulement.dettescourtterme.dettesfiscales = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESFOURNISSEURS", "", fNameTxt));
            yyy.analysefondsroulement.dettescourtterme.dettesfournisseurs = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESNOTAIRESPARTICIPATION", "", fNameTxt));
            yyy.analysefondsroulement.dettescourtterme.dettesnotairesparticipation = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESORGPROFESSIONNELS", "", fNameTxt));
            yyy.analysefondsroulement.dettescourtterme.dettesorgprofessionnels = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "DETTESSOCIALES", "", fNameTxt));
            yyy.analysefondsroulement.dettescourtterme.dettessociales = CGlobal.StringToDecimal(str);
            // TOTALH is a plain key in ANALYSEFONDSROULEMENT; renaming it to match the prefixed
            // style of the other groups would stop it being found in existing files.
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "TOTALH", "", fNameTxt));
            yyy.analysefondsroulement.dettescourtterme.totalh = CGlobal.StringToDecimal(str);


            
            // Holds one value, totalk, whose key repeats the full group name as its prefix.
            yyy.analysefondsroulement.tresoreriemoinsdettescourtterme = new Analyse_Fonds_Roulement_TypeTresoreriemoinsdettescourtterme();
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "TRESORERIEMOINSDETTESCOURTTERMETOTALK", "", fNameTxt));
            yyy.analysefondsroulement.tresoreriemoinsdettescourtterme.totalk = CGlobal.StringToDecimal(str);



            // Other liabilities: three detail amounts and totali, all keyed with the AUTRESPASSIF
            // prefix.
            yyy.analysefondsroulement.autrespassif = new Analyse_Fonds_Roulement_TypeAutrespassif();
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESPASSIFASSOCIESCOMPTESCREDITEURS", "", fNameTxt));
            yyy.analysefondsroulement.autrespassif.associescomptescrediteurs = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESPASSIFCOMPTEABOCHARGES", "", fNameTxt));
            // The same field name compteabocharges also exists under actifcirculant. The two are
            // told apart in the file only by their key prefixes, ACTIFCIRCULANT and AUTRESPASSIF.
            yyy.analysefondsroulement.autrespassif.compteabocharges = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESPASSIFDETTESCONGESPAYES", "", fNameTxt));
            yyy.analysefondsroulement.autrespassif.dettescongespayes = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "AUTRESPASSIFTOTALI", "", fNameTxt));
            yyy.analysefondsroulement.autrespassif.totali = CGlobal.StringToDecimal(str);


            
            // fondsroulement under the analysis holds totalj only. It is a different type and a
            // different key from the origin-side fondsroulement filled later from its own section.
            yyy.analysefondsroulement.fondsroulement = new Analyse_Fonds_Roulement_TypeFondsroulement();
            SetXmlValue(ref str, CGlobal.ReadIni("ANALYSEFONDSROULEMENT", "FONDSROULEMENTTOTALJ", "", fNameTxt));
            yyy.analysefondsroulement.fondsroulement.totalj = CGlobal.StringToDecimal(str);

            



            // Origin of working capital. Its values are spread over three sections: RESSOURCES,
            // then EMPLOISPERMANENTS, then a separate FONDSROULEMENT section.
            yyy.originefondsroulement = new Origine_FondsRoulement_Type();

            yyy.originefondsroulement.ressources = new Origine_FondsRoulement_TypeRessources();
            // totall is a direct field of ressources, so it can be set before the three child
            // groups autresressources, capitauxempruntes and capitauxpropres are created.
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "TOTALL", "", fNameTxt));
            yyy.originefondsroulement.ressources.totall = CGlobal.StringToDecimal(str);

            yyy.originefondsroulement.ressources.autresressources = new Origine_FondsRoulement_TypeRessourcesAutresressources();
            // Keys in the RESSOURCES section carry no group prefix. A name used here must
            // therefore be unique across all three resource groups in that section.
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "PRELEVEMENTSNOTAIREINDIV", "", fNameTxt));
            yyy.originefondsroulement.ressources.autresressources.prelevementsnotaireindiv = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "PRELEVEMENTSNOTAIRESASSOCIESSCP", "", fNameTxt));
            yyy.originefondsroulement.ressources.autresressources.prelevementsnotairesassociesscp = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "RESULTATEXERCICE", "", fNameTxt));
            yyy.originefondsroulement.ressources.autresressources.resultatexercice = CGlobal.StringToDecimal(str);
            // TOTALO belongs to autresressources even though it is read from the same flat
            // RESSOURCES section as the other totals.
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "TOTALO", "", fNameTxt));
            yyy.originefondsroulement.ressources.autresressources.totalo = CGlobal.StringToDecimal(str);

            // Borrowed capital: two amounts plus totalldeux. The key TOTALLDEUX is the only link
            // between this total and its group.
            yyy.originefondsroulement.ressources.capitauxempruntes = new Origine_FondsRoulement_TypeRessourcesCapitauxempruntes();
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "EMPRUNTSDETTESDIVERSES", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxempruntes.empruntsdettesdiverses = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "EMPRUNTSETABCREDITS", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxempruntes.empruntsetabcredits = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "TOTALLDEUX", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxempruntes.totalldeux = CGlobal.StringToDecimal(str);

            // Equity group with nine detail amounts and totallun, all read from unprefixed
            // RESSOURCES keys.
            yyy.originefondsroulement.ressources.capitauxpropres = new Origine_FondsRoulement_TypeRessourcesCapitauxpropres();
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "ASSOCIESCAPITALSOUSCRIT", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.associescapitalsouscrit = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "ASSOCIESCOMPTESBLOQUES", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.associescomptesbloques = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "ASSOCIESOPERATIONCAPITAL", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.associesoperationcapital = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "CAPITALSOCIAL", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.capitalsocial = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "PROVISIONSREGLEMENTEES", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.provisionsreglementees = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "PROVISIONSRISQUES", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.provisionsrisques = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "REPORTNOUVEAU", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.reportnouveau = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "RESERVES", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.reserves = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "SUBVENTIONSINVEST", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.subventionsinvest = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("RESSOURCES", "TOTALLUN", "", fNameTxt));
            yyy.originefondsroulement.ressources.capitauxpropres.totallun = CGlobal.StringToDecimal(str);

            // Permanent uses come from their own EMPLOISPERMANENTS section: three depreciation
            // amounts, three fixed-asset amounts and totalm, each read independently.
            yyy.originefondsroulement.emploispermanents = new Origine_FondsRoulement_TypeEmploispermanents();
            SetXmlValue(ref str, CGlobal.ReadIni("EMPLOISPERMANENTS", "AMORTIMMOCORP", "", fNameTxt));
            yyy.originefondsroulement.emploispermanents.amortimmocorp = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("EMPLOISPERMANENTS", "AMORTIMMOFINANC", "", fNameTxt));
            yyy.originefondsroulement.emploispermanents.amortimmofinanc = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("EMPLOISPERMANENTS", "AMORTIMMOINCORP", "", fNameTxt));
            yyy.originefondsroulement.emploispermanents.amortimmoincorp = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("EMPLOISPERMANENTS", "IMMOCORPORELLES", "", fNameTxt));
            yyy.originefondsroulement.emploispermanents.immocorporelles = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("EMPLOISPERMANENTS", "IMMOFINANCIERES", "", fNameTxt));
            yyy.originefondsroulement.emploispermanents.immofinancieres = CGlobal.StringToDecimal(str);
            SetXmlValue(ref str, CGlobal.ReadIni("EMPLOISPERMANENTS", "IMMOINCORPORELLES", "", fNameTxt));
            yyy.originefondsroulement.emploispermanents.immoincorporelles = CGlobal.StringToDecimal(str);
            
            // totalm is copied as stored; the six amounts above are not netted or summed here.
            SetXmlValue(ref str, CGlobal.ReadIni("EMPLOISPERMANENTS", "TOTALM", "", fNameTxt));
             yyy.originefondsroulement.emploispermanents.totalm = CGlobal.StringToDecimal(str);

             // FONDSROULEMENT is a section of its own holding TOTALN. It is distinct from the
             // FONDSROULEMENT key inside SYNTHESE, which fills synthese.fondsroulement further
             // down.
             yyy.originefondsroulement.fondsroulement = new Origine_FondsRoulement_TypeFondsroulement();
             SetXmlValue(ref str, CGlobal.ReadIni("FONDSROULEMENT", "TOTALN", "", fNameTxt));
             yyy.originefondsroulement.fondsroulement.totaln = CGlobal.StringToDecimal(str);
            
            
            
             // Current-period summary from the SYNTHESE section. Tableau_Bord_Synthese_Type is
             // reused for the previous-year summary. The two blocks read the same key names, and
             // only the section name tells them apart, so a field added to one block needs a
             // matching line in the other.
             yyy.synthese = new Tableau_Bord_Synthese_Type();
              // The nine top-level summary amounts are set directly on synthese, before its three
              // child groups are created.
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "EXCEDENTCOUVFONDSDETENUS", "", fNameTxt));
              yyy.synthese.excedentcouvfondsdetenus = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "TRESORERIEOFFICE", "", fNameTxt));
              yyy.synthese.tresorerieoffice = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "FONDSROULEMENT", "", fNameTxt));
              yyy.synthese.fondsroulement = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "TRESORERIEMOINSDETTESCOURTTERME", "", fNameTxt));
              yyy.synthese.tresoreriemoinsdettescourtterme = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "CLIENTSDEBITEURS", "", fNameTxt));
              yyy.synthese.clientsdebiteurs = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "NOTAIRESENCONCOURS", "", fNameTxt));
              yyy.synthese.notairesenconcours = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEATTENTE", "", fNameTxt));
              yyy.synthese.compteattente = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "VALEURAJOUTEE", "", fNameTxt));
              yyy.synthese.valeurajoutee = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "EXCEDENTBRUT", "", fNameTxt));
              yyy.synthese.excedentbrut = CGlobal.StringToDecimal(str);

              

              // Month-cumulative income statement. Its keys are prefixed COMPTERESULTATCUMULMOIS
              // and feed seven decimal fields.
              yyy.synthese.compteresultatcumulmois = new Tableau_Bord_Synthese_TypeCompteresultatcumulmois();
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISBENEFICEPERTE", "", fNameTxt));
               yyy.synthese.compteresultatcumulmois.beneficeperte = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISCHARGESEXPLOITATION", "", fNameTxt));
               yyy.synthese.compteresultatcumulmois.chargesexploitation = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISPARTICIPATIONIMPOTSURBENEFICE", "", fNameTxt));
               yyy.synthese.compteresultatcumulmois.participationimpotsurbenefice = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISPRODUITSEXPLOITATION", "", fNameTxt));
               yyy.synthese.compteresultatcumulmois.produitsexploitation = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISRESULTATEXCEPTIONNEL", "", fNameTxt));
               yyy.synthese.compteresultatcumulmois.resultatexceptionnel = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISRESULTATEXPLOITATION", "", fNameTxt));
               yyy.synthese.compteresultatcumulmois.resultatexploitation = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULMOISRESULTATFINANCIER", "", fNameTxt));
              yyy.synthese.compteresultatcumulmois.resultatfinancier = CGlobal.StringToDecimal(str);

              // Financial-year cumulative income statement. Most values are decimals, but
              // nombretaxes below is stored as text.
              yyy.synthese.compteresultatcumulexercice = new Tableau_Bord_Synthese_TypeCompteresultatcumulexercice();
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEAUTRESCHARGESEXPLOIT", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.autreschargesexploit = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEBENEFICEPERTE", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.beneficeperte = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICECOTISATIONSCRPCENSURPRODUITS", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.cotisationscrpcensurproduits = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICECOTISATIONSSOCIALESNOTAIRESINDSCP", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.cotisationssocialesnotairesindscp = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEPARTICIPATIONIMPOTSURBENEFICE", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.participationimpotsurbenefice = CGlobal.StringToDecimal(str);
              // For this key and the next one, the decimal is assigned only when str is not the
              // empty string. When str is empty, the field keeps the value it already had on the
              // new object. A null str still passes the check, because null is not equal to "".
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEPRELEVEMENTNOTINDASSOCSP", "", fNameTxt));
              if (str != "") yyy.synthese.compteresultatcumulexercice.prelevementnotindassocscp = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICEREMUNERATIONCHSOCIALESNOTAIRESSEL", "", fNameTxt));
              // Same guarded assignment as the previous field: empty text leaves
              // remunerationchsocialesnotairessel untouched instead of passing it to
              // StringToDecimal.
              if (str != "") yyy.synthese.compteresultatcumulexercice.remunerationchsocialesnotairessel = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICERESULTATEXCEPTIONNEL", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.resultatexceptionnel = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICERESULTATEXPLOITATION", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.resultatexploitation = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICERESULTATFINANCIER", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.resultatfinancier = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICESALAIRESCHARGESSOC", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.salaireschargessoc = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICESITUATIONNOTINDASSOCSP", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.situationnotindassocscp = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICETOTALCHARGESEXPLOITATION", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.totalchargesexploitation = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICETOTALPRODUITSEXPLOITATION", "", fNameTxt));
              yyy.synthese.compteresultatcumulexercice.totalproduitsexploitation = CGlobal.StringToDecimal(str);

              // The key is spelled NOMBRETAXE, singular, while the field is nombretaxes.
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTERESULTATCUMULEXERCICENOMBRETAXE", "", fNameTxt));

              // The count is stored as the raw string from str with no numeric conversion, so
              // whatever text SetXmlValue produced is passed to the serializer as is.
              yyy.synthese.compteresultatcumulexercice.nombretaxes = str;
              
              // Balance-sheet summary: fourteen decimal fields under COMPTEBILAN-prefixed keys,
              // including totalactif and totalpassif. These two are read separately and not
              // compared here.
              yyy.synthese.comptebilan = new Tableau_Bord_Synthese_TypeComptebilan();
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANACOMPTESIS", "", fNameTxt));
              yyy.synthese.comptebilan.acomptesis = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANACTIFSCIRCULANTSDIVERSSAUFIS", "", fNameTxt));
              yyy.synthese.comptebilan.actifscirculantsdiverssaufis = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANAUTRESPASSIFS", "", fNameTxt));
              yyy.synthese.comptebilan.autrespassifs = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANAUTRESRESSOURCES", "", fNameTxt));
              yyy.synthese.comptebilan.autresressources = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANCAPITAUXEMPRUNTES", "", fNameTxt));
              yyy.synthese.comptebilan.capitauxempruntes = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANCAPITAUXPROPRES", "", fNameTxt));
              yyy.synthese.comptebilan.capitauxpropres = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANDETTESCOURTTERME", "", fNameTxt));
              yyy.synthese.comptebilan.dettescourtterme = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANENCAISSEREGLEMENTEE", "", fNameTxt));
              yyy.synthese.comptebilan.encaissereglementee = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANFONDSDETENUS", "", fNameTxt));
              yyy.synthese.comptebilan.fondsdetenus = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANIMMOBILISATIONS", "", fNameTxt));
              yyy.synthese.comptebilan.immobilisations = CGlobal.StringToDecimal(str);
              // totalactif and totalpassif, read a few lines apart, are independent keys; nothing
              // here checks that they balance.
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANTOTALACTIF", "", fNameTxt));
              yyy.synthese.comptebilan.totalactif = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANTOTALDISPOOFFICES", "", fNameTxt));
              yyy.synthese.comptebilan.totaldispooffices = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANTOTALPASSIF", "", fNameTxt));
              yyy.synthese.comptebilan.totalpassif = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESE", "COMPTEBILANVALEURSMOBPLACEMENT", "", fNameTxt));
              yyy.synthese.comptebilan.valeursmobplacement = CGlobal.StringToDecimal(str);


              // Previous-year summary. It uses the same type and key names as SYNTHESE but reads
              // from the SYNTHESERAPPELANNEEPRECEDENTE section. The same sequence is followed:
              // top-level amounts, then the month and year cumulative groups, then comptebilan.
              yyy.syntheserappelanneeprecedente = new Tableau_Bord_Synthese_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "EXCEDENTCOUVFONDSDETENUS", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.excedentcouvfondsdetenus = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "TRESORERIEOFFICE", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.tresorerieoffice = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "FONDSROULEMENT", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.fondsroulement = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "TRESORERIEMOINSDETTESCOURTTERME", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.tresoreriemoinsdettescourtterme = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "CLIENTSDEBITEURS", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.clientsdebiteurs = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "NOTAIRESENCONCOURS", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.notairesenconcours = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEATTENTE", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteattente = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "VALEURAJOUTEE", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.valeurajoutee = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "EXCEDENTBRUT", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.excedentbrut = CGlobal.StringToDecimal(str);

              // Month-cumulative group for the previous year, created on
              // syntheserappelanneeprecedente before its seven amounts are read.
              yyy.syntheserappelanneeprecedente.compteresultatcumulmois = new Tableau_Bord_Synthese_TypeCompteresultatcumulmois();
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISBENEFICEPERTE", "", fNameTxt));
               yyy.syntheserappelanneeprecedente.compteresultatcumulmois.beneficeperte = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISCHARGESEXPLOITATION", "", fNameTxt));
               yyy.syntheserappelanneeprecedente.compteresultatcumulmois.chargesexploitation = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISPARTICIPATIONIMPOTSURBENEFICE", "", fNameTxt));
               yyy.syntheserappelanneeprecedente.compteresultatcumulmois.participationimpotsurbenefice = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISPRODUITSEXPLOITATION", "", fNameTxt));
               yyy.syntheserappelanneeprecedente.compteresultatcumulmois.produitsexploitation = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISRESULTATEXCEPTIONNEL", "", fNameTxt));
               yyy.syntheserappelanneeprecedente.compteresultatcumulmois.resultatexceptionnel = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISRESULTATEXPLOITATION", "", fNameTxt));
               yyy.syntheserappelanneeprecedente.compteresultatcumulmois.resultatexploitation = CGlobal.StringToDecimal(str);
               SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULMOISRESULTATFINANCIER", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulmois.resultatfinancier = CGlobal.StringToDecimal(str);

              // Year-cumulative group for the previous year; nombretaxes is again kept as text.
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice = new Tableau_Bord_Synthese_TypeCompteresultatcumulexercice();
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEAUTRESCHARGESEXPLOIT", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.autreschargesexploit = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEBENEFICEPERTE", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.beneficeperte = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICECOTISATIONSCRPCENSURPRODUITS", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.cotisationscrpcensurproduits = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICECOTISATIONSSOCIALESNOTAIRESINDSCP", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.cotisationssocialesnotairesindscp = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEPARTICIPATIONIMPOTSURBENEFICE", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.participationimpotsurbenefice = CGlobal.StringToDecimal(str);
              // These two values are assigned without the empty-text check used for the same keys
              // in the current-year SYNTHESE block, so whatever str holds is handed to
              // StringToDecimal.
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEPRELEVEMENTNOTINDASSOCSP", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.prelevementnotindassocscp = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICEREMUNERATIONCHSOCIALESNOTAIRESSEL", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.remunerationchsocialesnotairessel = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICERESULTATEXCEPTIONNEL", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.resultatexceptionnel = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICERESULTATEXPLOITATION", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.resultatexploitation = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICERESULTATFINANCIER", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.resultatfinancier = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICESALAIRESCHARGESSOC", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.salaireschargessoc = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICESITUATIONNOTINDASSOCSP", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.situationnotindassocscp = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICETOTALCHARGESEXPLOITATION", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.totalchargesexploitation = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICETOTALPRODUITSEXPLOITATION", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.totalproduitsexploitation = CGlobal.StringToDecimal(str);

              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTERESULTATCUMULEXERCICENOMBRETAXE", "", fNameTxt));
              // As in the current-year block, the tax count is stored as the raw string.
              yyy.syntheserappelanneeprecedente.compteresultatcumulexercice.nombretaxes = str;
              
             

              // Previous-year balance-sheet summary, with the same fourteen COMPTEBILAN keys as
              // the current-year block.
              yyy.syntheserappelanneeprecedente.comptebilan = new Tableau_Bord_Synthese_TypeComptebilan();
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANACOMPTESIS", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.acomptesis = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANACTIFSCIRCULANTSDIVERSSAUFIS", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.actifscirculantsdiverssaufis = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANAUTRESPASSIFS", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.autrespassifs = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANAUTRESRESSOURCES", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.autresressources = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANCAPITAUXEMPRUNTES", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.capitauxempruntes = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANCAPITAUXPROPRES", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.capitauxpropres = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANDETTESCOURTTERME", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.dettescourtterme = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANENCAISSEREGLEMENTEE", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.encaissereglementee = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANFONDSDETENUS", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.fondsdetenus = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANIMMOBILISATIONS", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.immobilisations = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANTOTALACTIF", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.totalactif = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANTOTALDISPOOFFICES", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.totaldispooffices = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANTOTALPASSIF", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.totalpassif = CGlobal.StringToDecimal(str);
              SetXmlValue(ref str, CGlobal.ReadIni("SYNTHESERAPPELANNEEPRECEDENTE", "COMPTEBILANVALEURSMOBPLACEMENT", "", fNameTxt));
              yyy.syntheserappelanneeprecedente.comptebilan.valeursmobplacement = CGlobal.StringToDecimal(str);

              // Supplementary information from the INFORMATIONSCOMPLEMENTAIRES section. It mixes
              // text fields, decimal amounts with Specified flags, and integer counts parsed
              // directly from the file.
              yyy.informationscomplementaires = new Info_Complementaire_Type();
              // activite must be created before its six fields are assigned.
              yyy.informationscomplementaires.activite = new Activite_Type();
              // Only this key and the next two call SetXmlValue with the extra true argument. The
              // result is stored as text on activite without conversion.
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITEDECLARATIONSUCCESSION", "", fNameTxt), true);
              yyy.informationscomplementaires.activite.declarationsuccession = str;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITEDECLARATIONSUCCESSIONANNEE1", "", fNameTxt), true);
              yyy.informationscomplementaires.activite.declarationsuccessionannee1 = str;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITENOMBREACTES", "", fNameTxt), true);
              yyy.informationscomplementaires.activite.nombreactes = str;
              // This count skips SetXmlValue and is parsed by int.Parse straight from ReadIni,
              // which is given "0" as the default. int.Parse accepts surrounding spaces and a
              // sign: " 42 " gives 42. Text such as "4 2" or "12,5" throws FormatException, and
              // anything above 2147483647 throws OverflowException, stopping the method before
              // serialization.
              yyy.informationscomplementaires.activite.nombreactesannee1 = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITENOMBREACTESANNEE1", "0", fNameTxt));
              // Both employee counts are kept as strings from SetXmlValue rather than parsed as
              // integers, unlike nombreactesannee1 just above.
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITENOMBRESALARIES", "", fNameTxt));
              yyy.informationscomplementaires.activite.nombresalaries = str;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "ACTIVITENOMBRESALARIESANNEE1", "", fNameTxt));
              yyy.informationscomplementaires.activite.nombresalariesannee1 = str;
 
 
              // Fees group: eight decimal amounts, each followed by setting its Specified flag.
              yyy.informationscomplementaires.emolhonoraires = new Emol_Hon_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESAUTRESREMISESEMOLHONORAIRES", "", fNameTxt));
              yyy.informationscomplementaires.emolhonoraires.autresremisesemolhonoraires = CGlobal.StringToDecimal(str);
              // This follows the XmlSerializer convention in which a member named with a Specified
              // suffix controls whether the matching optional value is written. Setting it to true
              // unconditionally means the amount is included even when it is zero.
              yyy.informationscomplementaires.emolhonoraires.autresremisesemolhonorairesSpecified = true;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESEMOLUMENTSACQUIS", "", fNameTxt));
              yyy.informationscomplementaires.emolhonoraires.emolumentsacquis = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.emolhonoraires.emolumentsacquisSpecified = true;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESEMOLUMENTSDUS", "", fNameTxt));
              yyy.informationscomplementaires.emolhonoraires.emolumentsdus = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.emolhonoraires.emolumentsdusSpecified = true;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESEMOLUMENTSFIXES", "", fNameTxt));
              yyy.informationscomplementaires.emolhonoraires.emolumentsfixes = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.emolhonoraires.emolumentsfixesSpecified = true;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESEMOLUMENTSPROPORTIONNELS", "", fNameTxt));
              yyy.informationscomplementaires.emolhonoraires.emolumentsproportionnels = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.emolhonoraires.emolumentsproportionnelsSpecified = true;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESHONORAIRES", "", fNameTxt));
              yyy.informationscomplementaires.emolhonoraires.honoraires = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.emolhonoraires.honorairesSpecified = true;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESREMISESEMOLHONORAIRESPROCHES", "", fNameTxt));
              yyy.informationscomplementaires.emolhonoraires.remisesemolhonorairesproches = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.emolhonoraires.remisesemolhonorairesprochesSpecified = true;
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "EMOLHONORAIRESTOTALEMOLHONORAIRES", "", fNameTxt));
              yyy.informationscomplementaires.emolhonoraires.totalemolhonoraires = CGlobal.StringToDecimal(str);
              // The total is read from its own key like every other total here, and its Specified
              // flag is set as well, so all eight fee values are flagged.
              yyy.informationscomplementaires.emolhonoraires.totalemolhonorairesSpecified = true;
              
              // Client-account statistics. Most entries reuse Tableau_Bord_Info_Comp_Type, which
              // pairs a decimal soldecomptable with an integer nombrecomptes.
              yyy.informationscomplementaires.comptesclients = new Info_Complementaire_TypeComptesclients();

              // Each Tableau_Bord_Info_Comp_Type entry reads two keys: one ending SOLDECOMPTABLE,
              // converted through SetXmlValue and StringToDecimal, and one ending NOMBRECOMPTE
              // (singular), parsed with int.Parse.
              yyy.informationscomplementaires.comptesclients.autresclientsdeb = new Tableau_Bord_Info_Comp_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSAUTRESCLIENTSDEBSOLDECOMPTABLE", "", fNameTxt));
              yyy.informationscomplementaires.comptesclients.autresclientsdeb.soldecomptable = CGlobal.StringToDecimal(str);
              // The account count goes straight from ReadIni to int.Parse with a "0" default, so
              // the int.Parse rules above apply. A non-integer count in the file aborts the whole
              // conversion.
              yyy.informationscomplementaires.comptesclients.autresclientsdeb.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSAUTRESCLIENTSDEBNOMBRECOMPTE", "0", fNameTxt));
             
              yyy.informationscomplementaires.comptesclients.chargesabonnees = new Tableau_Bord_Info_Comp_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCHARGESABONNEESSOLDECOMPTABLE", "", fNameTxt));
              yyy.informationscomplementaires.comptesclients.chargesabonnees.soldecomptable = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.comptesclients.chargesabonnees.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCHARGESABONNEESNOMBRECOMPTE", "0", fNameTxt));

              // Same two-key pattern as the entries before; the key prefix
              // COMPTESCLIENTSCREDCONSIGNES selects both values.
              yyy.informationscomplementaires.comptesclients.credconsignes = new Tableau_Bord_Info_Comp_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDCONSIGNESSOLDECOMPTABLE", "", fNameTxt));
              yyy.informationscomplementaires.comptesclients.credconsignes.soldecomptable = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.comptesclients.credconsignes.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDCONSIGNESNOMBRECOMPTE", "0", fNameTxt));

              // Same pattern, with the COMPTESCLIENTSCREDMOINSTROISMOIS prefix.
              yyy.informationscomplementaires.comptesclients.credmoinstroismois = new Tableau_Bord_Info_Comp_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDMOINSTROISMOISSOLDECOMPTABLE", "", fNameTxt));
              yyy.informationscomplementaires.comptesclients.credmoinstroismois.soldecomptable = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.comptesclients.credmoinstroismois.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDMOINSTROISMOISNOMBRECOMPTE", "0", fNameTxt));
       
              // Same pattern, with the COMPTESCLIENTSCREDNONMOUVMOINSAN prefix. Its balance key
              // therefore reads ...MOINSANSOLDECOMPTABLE, with the prefix and suffix run together.
              yyy.informationscomplementaires.comptesclients.crednonmouvmoinsan = new Tableau_Bord_Info_Comp_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDNONMOUVMOINSANSOLDECOMPTABLE", "", fNameTxt));
              yyy.informationscomplementaires.comptesclients.crednonmouvmoinsan.soldecomptable = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.comptesclients.crednonmouvmoinsan.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDNONMOUVMOINSANNOMBRECOMPTE", "0", fNameTxt));
           
              // Same pattern, with the COMPTESCLIENTSCREDNONMOUVPLUSAN prefix.
              yyy.informationscomplementaires.comptesclients.crednonmouvplusan = new Tableau_Bord_Info_Comp_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDNONMOUVPLUSANSOLDECOMPTABLE", "", fNameTxt));
              yyy.informationscomplementaires.comptesclients.crednonmouvplusan.soldecomptable = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.comptesclients.crednonmouvplusan.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSCREDNONMOUVPLUSANNOMBRECOMPTE", "0", fNameTxt));
           
              // Same pattern, with the COMPTESCLIENTSDEBCOLLECTIVITELOCALE prefix.
              yyy.informationscomplementaires.comptesclients.debcollectivitelocale = new Tableau_Bord_Info_Comp_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSDEBCOLLECTIVITELOCALESOLDECOMPTABLE", "", fNameTxt));
              yyy.informationscomplementaires.comptesclients.debcollectivitelocale.soldecomptable = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.comptesclients.debcollectivitelocale.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSDEBCOLLECTIVITELOCALENOMBRECOMPTE", "0", fNameTxt));

              // This group has its own type, and only nombrecomptes is set here, parsed with
              // int.Parse. No balance key is read for it.
              yyy.informationscomplementaires.comptesclients.nbmvtcompte475 = new Info_Complementaire_TypeComptesclientsNbmvtcompte475();
              yyy.informationscomplementaires.comptesclients.nbmvtcompte475.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSNBMVTCOMPTE475NOMBRECOMPTE", "0", fNameTxt));
  
              // Another count-only group: only nombrecomptes is read from the file.
              yyy.informationscomplementaires.comptesclients.soldesdepuisdebexercice = new Info_Complementaire_TypeComptesclientsSoldesdepuisdebexercice();
              yyy.informationscomplementaires.comptesclients.soldesdepuisdebexercice.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSSOLDESDEPUISDEBEXERCICENOMBRECOMPTE", "0", fNameTxt));
  
              // Creditor totals come from their own keys. They are not summed from the creditor
              // rows above, so both the balance and the count must already be consistent in the
              // file.
              yyy.informationscomplementaires.comptesclients.totalclientscred = new Tableau_Bord_Info_Comp_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSTOTALCLIENTSCREDSOLDECOMPTABLE", "", fNameTxt));
              yyy.informationscomplementaires.comptesclients.totalclientscred.soldecomptable = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.comptesclients.totalclientscred.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSTOTALCLIENTSCREDNOMBRECOMPTE", "0", fNameTxt));
  
              // Debtor totals, also read as stored, with the same two-key pattern.
              yyy.informationscomplementaires.comptesclients.totalclientsdeb = new Tableau_Bord_Info_Comp_Type();
              SetXmlValue(ref str, CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSTOTALCLIENTSDEBSOLDECOMPTABLE", "", fNameTxt));
              yyy.informationscomplementaires.comptesclients.totalclientsdeb.soldecomptable = CGlobal.StringToDecimal(str);
              yyy.informationscomplementaires.comptesclients.totalclientsdeb.nombrecomptes = int.Parse(CGlobal.ReadIni("INFORMATIONSCOMPLEMENTAIRES", "COMPTESCLIENTSTOTALCLIENTSDEBNOMBRECOMPTE", "0", fNameTxt));
       
           
            // Runs only after every field above has been read and converted. The same path that
            // was read is passed along with the completed tree, and no further change is made to
            // yyy after this call.
            serializer serialize= new serializer();
            serialize.serialize(fNameTxt, yyy);
      
        
        }//end fct
    }//end class
}//end namespace
