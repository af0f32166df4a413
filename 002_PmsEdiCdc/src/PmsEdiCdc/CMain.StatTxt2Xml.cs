/*
 * Builds an etatstatistique object from the text settings file named by the caller, then passes
 * it, together with that same file name, to serializer.serialize. Each value is read with
 * CGlobal.ReadIni from a fixed section and key and routed through SetXmlValue into the shared txt
 * variable. It is then converted: dates with Convert.ToDateTime, amounts with
 * CGlobal.StringToDecimal, and tax cells kept as strings with null turned into "". Sections are
 * read in a fixed order: ENTETE, TABLEAUD, TABLEAUC, and then TABLEAUE1ANCIEN, TABLEAUE2NEUF and
 * TABLEAUE3CUMULE, which share one layout.
 */
using System;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;
using System.Web.Services;
using System.Windows.Forms;
using System.Data.Sql;
using System.Data.SqlClient;
using System.Web.Services.Description;


namespace PmsEdiCdc
{
    public partial class CMain
    {
        /// <summary>
        /// Fills one statistical statement in a single straight pass, with no branching and no
        /// error handling. An exception from any conversion leaves the method before the serializer
        /// is called, so a partly read file produces nothing. Totals are taken from the file like
        /// any other cell; nothing here adds rows up or checks them against each other.
        /// </summary>
        public static void execSTAT_TXT2XML(string fNameTxt)
        {
            string fName;

            string txt;

            fName = fNameTxt;

            // Starts empty because txt is passed by ref, and C# requires a ref argument to be
            // definitely assigned before the first call.
            txt = "";
            // Root of the object graph. Its child tables start unset, and each is assigned a new
            // instance before any of its fields is written; otherwise the first assignment into it
            // would throw NullReferenceException.
            etatstatistique etat = new etatstatistique();

            //Entete
            SetXmlValue(ref txt, CGlobal.ReadIni("ENTETE", "DATEDEBUT", "", fNameTxt));
            // Convert.ToDateTime parses with the current culture. A null txt yields
            // DateTime.MinValue, while an empty or malformed string throws FormatException and
            // ends the whole conversion. A missing DATEDEBUT key reaches SetXmlValue as the empty
            // ReadIni default.
            etat.debutperiode = Convert.ToDateTime(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("ENTETE", "DATEFIN", "", fNameTxt));
            // End of the period, converted by the same rule; nothing checks that it falls after
            // the start date.
            etat.finperiode = Convert.ToDateTime(txt);

            // Header object for the office code, the SIREN number and the generation date. It must
            // exist before the three assignments into it.
            etat.entete = new Entete_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("ENTETE", "CODECRPCEN", "", fNameTxt));
            // Stored exactly as SetXmlValue left it, so, unlike the other text fields, a null
            // stays null here.
            etat.entete.codecrpcen = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ENTETE", "NUMEROSIREN", "", fNameTxt));
            // A null result becomes an empty string, so this field is never null.
            etat.entete.numerosiren = txt ?? "";
            SetXmlValue(ref txt, CGlobal.ReadIni("ENTETE", "DATEGENERATION", "", fNameTxt));
            // The generation date uses the same culture-dependent Convert.ToDateTime rule as the
            // period dates, but it is stored in the header rather than on the root object.
            etat.entete.dategeneration = Convert.ToDateTime(txt);

            SetXmlValue(ref txt, CGlobal.ReadIni("ENTETE", "CODECSN", "", fNameTxt));
            // Read from the ENTETE section but stored on the root object, next to the period
            // dates, not on the header.
            etat.codecsn = txt ?? "";

            //tableaud
            etat.tableaud = new Tableau_D_Type();
            // TABLEAUD holds nine single amounts with no sub-objects. Each key is its property
            // name in upper case, so AUTRESCONSEILSJURIDETFISCAUX fills
            // autresconseilsjuridetfiscaux. How empty or non-numeric text is parsed is decided
            // inside CGlobal.StringToDecimal, not here.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUD", "AUTRESCONSEILSJURIDETFISCAUX", "", fNameTxt));
            // Each assignment reads whatever the preceding SetXmlValue call put into txt. Because
            // txt is shared by every cell, dropping or reordering one SetXmlValue line would
            // silently copy the previous cell's value instead of failing.
            etat.tableaud.autresconseilsjuridetfiscaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUD", "BAUXSECTEURLIBERALISE", "", fNameTxt));
            // BAUXSECTEURLIBERALISE fills bauxsecteurliberalise by the same upper-case key rule. A
            // key absent from the section still produces a call, with the empty default.
            etat.tableaud.bauxsecteurliberalise = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUD", "CONSEILASSOCETCOLLECTIVITES", "", fNameTxt));
            etat.tableaud.conseilassocetcollectivites = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUD", "CONSEILPATRIMONIAL", "", fNameTxt));
            // The key and the property are written identically except for case. Renaming either
            // side alone leaves that cell fed by the empty default.
            etat.tableaud.conseilpatrimonial = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUD", "DROITRECETTES", "", fNameTxt));
            etat.tableaud.droitrecettes = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUD", "DROITSPECIFIQUESOCIETE", "", fNameTxt));
            // DROITSPECIFIQUESOCIETE is the longest TABLEAUD key. Keys are matched as written, so
            // a typo in the file or here breaks only this one cell.
            etat.tableaud.droitspecifiquesociete = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUD", "EXPERTISES", "", fNameTxt));
            etat.tableaud.expertises = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUD", "NEGOCSECTEURLIBERALISE", "", fNameTxt));
            etat.tableaud.negocsecteurliberalise = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUD", "VENTESFONDSCOMMERCE", "", fNameTxt));
            // Last of the nine TABLEAUD cells. A new cell needs a key in the file, a property on
            // Tableau_D_Type, and its own SetXmlValue call before its assignment.
            etat.tableaud.ventesfondscommerce = CGlobal.StringToDecimal(txt);

            //tableauc
            etat.tableauc = new Tableau_C_Type();
            ////ventes
            etat.tableauc.ventes = new Tableau_Detail_Type();
            // TABLEAUC has fifteen rows, from ventes to totalproportionnel, each a
            // Tableau_Detail_Type with capitaux, emoluments and taxes. The key is the row name in
            // upper case followed by the field, giving VENTESCAPITAUX, VENTESEMOLUMENTS and
            // VENTESTAXES, all in section TABLEAUC.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "VENTESCAPITAUX", "", fNameTxt));
            etat.tableauc.ventes.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "VENTESEMOLUMENTS", "", fNameTxt));
            // Emoluments go through the same decimal conversion as capitaux, so the two numeric
            // columns of a row are handled alike.
            etat.tableauc.ventes.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "VENTESTAXES", "", fNameTxt));
            // taxes is a string, not a decimal. The text is kept as SetXmlValue produced it, with
            // null replaced by an empty string, so no numeric format is imposed on it.
            etat.tableauc.ventes.taxes = txt ?? "";
            ////negociationimmob
            etat.tableauc.negociationimmob = new Tableau_Detail_Type();
            // The NEGOCIATIONIMMOB prefix joins the three field suffixes, as in
            // NEGOCIATIONIMMOBCAPITAUX. The row object was created on the line just above and
            // receives all three values.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "NEGOCIATIONIMMOBCAPITAUX", "", fNameTxt));
            etat.tableauc.negociationimmob.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "NEGOCIATIONIMMOBEMOLUMENTS", "", fNameTxt));
            etat.tableauc.negociationimmob.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "NEGOCIATIONIMMOBTAXES", "", fNameTxt));
            // Same null-to-empty rule for the tax text, so every taxes field in TABLEAUC ends up a
            // non-null string.
            etat.tableauc.negociationimmob.taxes = txt ?? "";
            ////pretstarif68
            etat.tableauc.pretstarif68 = new Tableau_Detail_Type();
            // The digits belong to both the key and the property. PRETSTARIF68 and PRETSTARIF69
            // are two separate rows, each with its own object.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "PRETSTARIF68CAPITAUX", "", fNameTxt));
            etat.tableauc.pretstarif68.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "PRETSTARIF68EMOLUMENTS", "", fNameTxt));
            etat.tableauc.pretstarif68.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "PRETSTARIF68TAXES", "", fNameTxt));
            etat.tableauc.pretstarif68.taxes = txt ?? "";
            ////pretstarif69
            etat.tableauc.pretstarif69 = new Tableau_Detail_Type();
            // This row gets its own Tableau_Detail_Type. Reusing the pretstarif68 instance here
            // would make both rows hold the values written last.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "PRETSTARIF69CAPITAUX", "", fNameTxt));
            etat.tableauc.pretstarif69.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "PRETSTARIF69EMOLUMENTS", "", fNameTxt));
            etat.tableauc.pretstarif69.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "PRETSTARIF69TAXES", "", fNameTxt));
            etat.tableauc.pretstarif69.taxes = txt ?? "";
            ////creditbail
            etat.tableauc.creditbail = new Tableau_Detail_Type();
            // CREDITBAIL prefix: CREDITBAILCAPITAUX, CREDITBAILEMOLUMENTS and CREDITBAILTAXES feed
            // this row in that order.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "CREDITBAILCAPITAUX", "", fNameTxt));
            etat.tableauc.creditbail.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "CREDITBAILEMOLUMENTS", "", fNameTxt));
            etat.tableauc.creditbail.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "CREDITBAILTAXES", "", fNameTxt));
            etat.tableauc.creditbail.taxes = txt ?? "";
            ////bailconstruction
            etat.tableauc.bailconstruction = new Tableau_Detail_Type();
            // BAILCONSTRUCTION row; the key prefix is simply the property name in upper case, as
            // for every TABLEAUC row.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "BAILCONSTRUCTIONCAPITAUX", "", fNameTxt));
            etat.tableauc.bailconstruction.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "BAILCONSTRUCTIONEMOLUMENTS", "", fNameTxt));
            etat.tableauc.bailconstruction.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "BAILCONSTRUCTIONTAXES", "", fNameTxt));
            etat.tableauc.bailconstruction.taxes = txt ?? "";
            ////autresbaux
            etat.tableauc.autresbaux = new Tableau_Detail_Type();
            // AUTRESBAUX row, filled by the same three-read pattern. The object is created on the
            // preceding line, before its first field is set.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "AUTRESBAUXCAPITAUX", "", fNameTxt));
            etat.tableauc.autresbaux.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "AUTRESBAUXEMOLUMENTS", "", fNameTxt));
            etat.tableauc.autresbaux.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "AUTRESBAUXTAXES", "", fNameTxt));
            etat.tableauc.autresbaux.taxes = txt ?? "";
            ////donationsetpartanticipes
            etat.tableauc.donationsetpartanticipes = new Tableau_Detail_Type();
            // DONATIONSETPARTANTICIPES row; the long prefix is matched character for character
            // against the file's keys.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "DONATIONSETPARTANTICIPESCAPITAUX", "", fNameTxt));
            etat.tableauc.donationsetpartanticipes.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "DONATIONSETPARTANTICIPESEMOLUMENTS", "", fNameTxt));
            etat.tableauc.donationsetpartanticipes.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "DONATIONSETPARTANTICIPESTAXES", "", fNameTxt));
            etat.tableauc.donationsetpartanticipes.taxes = txt ?? "";
            ////attestationsimmob
            etat.tableauc.attestationsimmob = new Tableau_Detail_Type();
            // ATTESTATIONSIMMOB row, whose keys are ATTESTATIONSIMMOB plus CAPITAUX, EMOLUMENTS or
            // TAXES.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "ATTESTATIONSIMMOBCAPITAUX", "", fNameTxt));
            etat.tableauc.attestationsimmob.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "ATTESTATIONSIMMOBEMOLUMENTS", "", fNameTxt));
            etat.tableauc.attestationsimmob.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "ATTESTATIONSIMMOBTAXES", "", fNameTxt));
            etat.tableauc.attestationsimmob.taxes = txt ?? "";
            ////ouvtestamentsdonationepoux
            etat.tableauc.ouvtestamentsdonationepoux = new Tableau_Detail_Type();
            // OUVTESTAMENTSDONATIONEPOUX row; as elsewhere, an absent key reaches SetXmlValue as
            // the empty ReadIni default.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "OUVTESTAMENTSDONATIONEPOUXCAPITAUX", "", fNameTxt));
            etat.tableauc.ouvtestamentsdonationepoux.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "OUVTESTAMENTSDONATIONEPOUXEMOLUMENTS", "", fNameTxt));
            etat.tableauc.ouvtestamentsdonationepoux.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "OUVTESTAMENTSDONATIONEPOUXTAXES", "", fNameTxt));
            etat.tableauc.ouvtestamentsdonationepoux.taxes = txt ?? "";
            ////declsuccession 
            etat.tableauc.declsuccession = new Tableau_Detail_Type();
            // DECLSUCCESSION row, read with the same capitaux, emoluments and taxes pattern.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "DECLSUCCESSIONCAPITAUX", "", fNameTxt));
            etat.tableauc.declsuccession.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "DECLSUCCESSIONEMOLUMENTS", "", fNameTxt));
            etat.tableauc.declsuccession.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "DECLSUCCESSIONTAXES", "", fNameTxt));
            etat.tableauc.declsuccession.taxes = txt ?? "";
            ////partages
            etat.tableauc.partages = new Tableau_Detail_Type();
            // PARTAGES row, the last detail row before the totals.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "PARTAGESCAPITAUX", "", fNameTxt));
            etat.tableauc.partages.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "PARTAGESEMOLUMENTS", "", fNameTxt));
            etat.tableauc.partages.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "PARTAGESTAXES", "", fNameTxt));
            etat.tableauc.partages.taxes = txt ?? "";
            ////totalventiles
            etat.tableauc.totalventiles = new Tableau_Detail_Type();
            // TOTALVENTILES is read from the file like any other row. If it disagrees with the
            // rows above, it is passed on unchanged, because no sum is computed here.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "TOTALVENTILESCAPITAUX", "", fNameTxt));
            etat.tableauc.totalventiles.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "TOTALVENTILESEMOLUMENTS", "", fNameTxt));
            etat.tableauc.totalventiles.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "TOTALVENTILESTAXES", "", fNameTxt));
            etat.tableauc.totalventiles.taxes = txt ?? "";
            ////autresproportionnels
            etat.tableauc.autresproportionnels = new Tableau_Detail_Type();
            // AUTRESPROPORTIONNELS row, placed between the two total rows, with the same three
            // reads.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "AUTRESPROPORTIONNELSCAPITAUX", "", fNameTxt));
            etat.tableauc.autresproportionnels.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "AUTRESPROPORTIONNELSEMOLUMENTS", "", fNameTxt));
            etat.tableauc.autresproportionnels.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "AUTRESPROPORTIONNELSTAXES", "", fNameTxt));
            etat.tableauc.autresproportionnels.taxes = txt ?? "";
            ////totalproportionnel
            etat.tableauc.totalproportionnel = new Tableau_Detail_Type();
            // TOTALPROPORTIONNEL is also taken as given from the file, not derived from other
            // rows.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "TOTALPROPORTIONNELCAPITAUX", "", fNameTxt));
            etat.tableauc.totalproportionnel.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "TOTALPROPORTIONNELEMOLUMENTS", "", fNameTxt));
            etat.tableauc.totalproportionnel.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUC", "TOTALPROPORTIONNELTAXES", "", fNameTxt));
            // Last TABLEAUC cell. The three sale tables that follow reuse txt, but each of their
            // cells is preceded by its own SetXmlValue call.
            etat.tableauc.totalproportionnel.taxes = txt ?? "";

            //tableaue1
            etat.tableaue1ancien = new Tableau_Ventes_Immob_Type();
            ////maisonsindividuelles
            etat.tableaue1ancien.maisonsindividuelles = new Tableau_Vte_Grp_Type();
            // TABLEAUE1ANCIEN has seven groups (maisonsindividuelles, appartements,
            // locauxindustprofccial, agricolebatinonbati, terrainbatir, nonventile, totalventes).
            // Each group has four columns (negoceprofautresnotariat, negocienotariat,
            // sansintermediaire, totalligne), and each column has three fields, so 84 reads in
            // all. Each column object is created right before its reads.
            etat.tableaue1ancien.maisonsindividuelles.negoceprofautresnotariat = new Tableau_Detail_Type();
            // The key is GROUP + COLUMN + FIELD, e.g. MAISONSINDIVIDUELLES +
            // NEGOCEPROFAUTRENOTARIAT + CAPITAUX. The key segment NEGOCEPROFAUTRENOTARIAT has no S
            // after AUTRE, unlike the property negoceprofautresnotariat, so aligning key spellings
            // with property names would stop these cells from matching the file.
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            // Taxes again keep their text, with null mapped to an empty string, for every column
            // of every group.
            etat.tableaue1ancien.maisonsindividuelles.negoceprofautresnotariat.taxes = txt ?? "";

            // Second column. Its key segment NEGOCIENOTARIAT is distinct from
            // NEGOCEPROFAUTRENOTARIAT, so both columns read different cells even though the names
            // start alike.
            etat.tableaue1ancien.maisonsindividuelles.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.negocienotariat.taxes = txt ?? "";

            // Third column, SANSINTERMEDIAIRE, giving keys such as
            // MAISONSINDIVIDUELLESSANSINTERMEDIAIRECAPITAUX.
            etat.tableaue1ancien.maisonsindividuelles.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.sansintermediaire.taxes = txt ?? "";

            // The group's line total is read as stored; nothing here checks it against the three
            // columns before it.
            etat.tableaue1ancien.maisonsindividuelles.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "MAISONSINDIVIDUELLESTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue1ancien.maisonsindividuelles.totalligne.taxes = txt ?? "";

            ////appartements
            etat.tableaue1ancien.appartements = new Tableau_Vte_Grp_Type();
            // APPARTEMENTS group, with the same four columns and three fields; only the group
            // prefix of each key changes.
            etat.tableaue1ancien.appartements.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.appartements.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.appartements.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.appartements.negoceprofautresnotariat.taxes = txt ?? "";

            // The NEGOCIENOTARIAT column of the apartments group. It is a new object, so apartment
            // values never overwrite the houses' values.
            etat.tableaue1ancien.appartements.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.appartements.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.appartements.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.appartements.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column for apartments, read with its three keys in order.
            etat.tableaue1ancien.appartements.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.appartements.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.appartements.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue1ancien.appartements.sansintermediaire.taxes = txt ?? "";

            // Apartment line total, taken from the file as given.
            etat.tableaue1ancien.appartements.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.appartements.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.appartements.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "APPARTEMENTSTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue1ancien.appartements.totalligne.taxes = txt ?? "";
            ////locauxindustprofccial
            etat.tableaue1ancien.locauxindustprofccial = new Tableau_Vte_Grp_Type();
            // LOCAUXINDUSTPROFCCIAL group; its prefix is the property name in upper case, as it is
            // for every group.
            etat.tableaue1ancien.locauxindustprofccial.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of this group, keyed LOCAUXINDUSTPROFCCIALNEGOCIENOTARIAT
            // plus the field.
            etat.tableaue1ancien.locauxindustprofccial.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of this group.
            etat.tableaue1ancien.locauxindustprofccial.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.sansintermediaire.taxes = txt ?? "";

            // Line total for this group, read rather than computed.
            etat.tableaue1ancien.locauxindustprofccial.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "LOCAUXINDUSTPROFCCIALTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue1ancien.locauxindustprofccial.totalligne.taxes = txt ?? "";
            ////agricolebatinonbati
            etat.tableaue1ancien.agricolebatinonbati = new Tableau_Vte_Grp_Type();
            // AGRICOLEBATINONBATI group, whose key prefix is AGRICOLEBATINONBATI.
            etat.tableaue1ancien.agricolebatinonbati.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATINEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATINEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATINEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of the agricultural group.
            etat.tableaue1ancien.agricolebatinonbati.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATINEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATINEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATINEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of the agricultural group.
            etat.tableaue1ancien.agricolebatinonbati.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATISANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATISANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATISANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.sansintermediaire.taxes = txt ?? "";

            // Line total of the agricultural group, read from the file.
            etat.tableaue1ancien.agricolebatinonbati.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATITOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATITOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "AGRICOLEBATINONBATITOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue1ancien.agricolebatinonbati.totalligne.taxes = txt ?? "";
            ////terrainbatir
            etat.tableaue1ancien.terrainbatir = new Tableau_Vte_Grp_Type();
            // TERRAINBATIR group, giving keys such as TERRAINBATIRNEGOCEPROFAUTRENOTARIATCAPITAUX.
            etat.tableaue1ancien.terrainbatir.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column for this group.
            etat.tableaue1ancien.terrainbatir.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column for this group.
            etat.tableaue1ancien.terrainbatir.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.sansintermediaire.taxes = txt ?? "";

            // Line total for this group, read as stored.
            etat.tableaue1ancien.terrainbatir.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TERRAINBATIRTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue1ancien.terrainbatir.totalligne.taxes = txt ?? "";
            ////nonventile
            etat.tableaue1ancien.nonventile = new Tableau_Vte_Grp_Type();
            // NONVENTILE group, the last detail group before the totals group.
            etat.tableaue1ancien.nonventile.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILENEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.nonventile.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILENEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.nonventile.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILENEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.nonventile.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of the NONVENTILE group.
            etat.tableaue1ancien.nonventile.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILENEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.nonventile.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILENEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.nonventile.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILENEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.nonventile.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of the NONVENTILE group.
            etat.tableaue1ancien.nonventile.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILESANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.nonventile.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILESANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.nonventile.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILESANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue1ancien.nonventile.sansintermediaire.taxes = txt ?? "";

            // Line total of the NONVENTILE group.
            etat.tableaue1ancien.nonventile.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILETOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.nonventile.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILETOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.nonventile.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "NONVENTILETOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue1ancien.nonventile.totalligne.taxes = txt ?? "";

            ////totalventes
            etat.tableaue1ancien.totalventes = new Tableau_Vte_Grp_Type();
            // TOTALVENTES is a group of column totals, filled from the file like the detail
            // groups; nothing adds the six groups above to produce it.
            etat.tableaue1ancien.totalventes.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.totalventes.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.totalventes.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.totalventes.negoceprofautresnotariat.taxes = txt ?? "";

            // Column total for NEGOCIENOTARIAT, read as stored.
            etat.tableaue1ancien.totalventes.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.totalventes.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.totalventes.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue1ancien.totalventes.negocienotariat.taxes = txt ?? "";

            // Column total for SANSINTERMEDIAIRE, read as stored.
            etat.tableaue1ancien.totalventes.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.totalventes.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.totalventes.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue1ancien.totalventes.sansintermediaire.taxes = txt ?? "";

            // The cell where the total group meets the total column; it too comes straight from
            // the file.
            etat.tableaue1ancien.totalventes.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue1ancien.totalventes.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue1ancien.totalventes.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE1ANCIEN", "TOTALVENTESTOTALLIGNETAXES", "", fNameTxt));
            // Last of the 84 TABLEAUE1ANCIEN cells.
            etat.tableaue1ancien.totalventes.totalligne.taxes = txt ?? "";


            //tableaue2
            etat.tableaue2neuf = new Tableau_Ventes_Immob_Type();
            ////maisonsindividuelles
            etat.tableaue2neuf.maisonsindividuelles = new Tableau_Vte_Grp_Type();
            // TABLEAUE2NEUF uses the same layout and the same keys; only the section name and the
            // target object differ. A section name left as TABLEAUE1ANCIEN in any read here would
            // silently copy that table's value into this one.
            etat.tableaue2neuf.maisonsindividuelles.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of the houses group in this table, a separate object from its
            // TABLEAUE1ANCIEN counterpart.
            etat.tableaue2neuf.maisonsindividuelles.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of the houses group.
            etat.tableaue2neuf.maisonsindividuelles.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.sansintermediaire.taxes = txt ?? "";

            // Houses line total for this table, taken from its own section.
            etat.tableaue2neuf.maisonsindividuelles.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "MAISONSINDIVIDUELLESTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue2neuf.maisonsindividuelles.totalligne.taxes = txt ?? "";

            ////appartements
            etat.tableaue2neuf.appartements = new Tableau_Vte_Grp_Type();
            // APPARTEMENTS group of TABLEAUE2NEUF; each column object is created right before its
            // three reads.
            etat.tableaue2neuf.appartements.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.appartements.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.appartements.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.appartements.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column for apartments in this table.
            etat.tableaue2neuf.appartements.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.appartements.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.appartements.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.appartements.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column for apartments in this table.
            etat.tableaue2neuf.appartements.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.appartements.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.appartements.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue2neuf.appartements.sansintermediaire.taxes = txt ?? "";

            // Apartments line total for this table.
            etat.tableaue2neuf.appartements.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.appartements.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.appartements.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "APPARTEMENTSTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue2neuf.appartements.totalligne.taxes = txt ?? "";
            ////locauxindustprofccial
            etat.tableaue2neuf.locauxindustprofccial = new Tableau_Vte_Grp_Type();
            // LOCAUXINDUSTPROFCCIAL group of TABLEAUE2NEUF, with the same key prefix as in the
            // first table.
            etat.tableaue2neuf.locauxindustprofccial.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of this group.
            etat.tableaue2neuf.locauxindustprofccial.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of this group.
            etat.tableaue2neuf.locauxindustprofccial.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.sansintermediaire.taxes = txt ?? "";

            // Line total of this group.
            etat.tableaue2neuf.locauxindustprofccial.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "LOCAUXINDUSTPROFCCIALTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue2neuf.locauxindustprofccial.totalligne.taxes = txt ?? "";
            ////agricolebatinonbati
            etat.tableaue2neuf.agricolebatinonbati = new Tableau_Vte_Grp_Type();
            // AGRICOLEBATINONBATI group of TABLEAUE2NEUF.
            etat.tableaue2neuf.agricolebatinonbati.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATINEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATINEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATINEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of the agricultural group.
            etat.tableaue2neuf.agricolebatinonbati.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATINEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATINEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATINEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of the agricultural group.
            etat.tableaue2neuf.agricolebatinonbati.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATISANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATISANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATISANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.sansintermediaire.taxes = txt ?? "";

            // Agricultural line total, read as stored.
            etat.tableaue2neuf.agricolebatinonbati.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATITOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATITOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "AGRICOLEBATINONBATITOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue2neuf.agricolebatinonbati.totalligne.taxes = txt ?? "";
            ////terrainbatir
            etat.tableaue2neuf.terrainbatir = new Tableau_Vte_Grp_Type();
            // TERRAINBATIR group of TABLEAUE2NEUF.
            etat.tableaue2neuf.terrainbatir.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column for this group.
            etat.tableaue2neuf.terrainbatir.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column for this group.
            etat.tableaue2neuf.terrainbatir.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.sansintermediaire.taxes = txt ?? "";

            // Line total for this group.
            etat.tableaue2neuf.terrainbatir.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TERRAINBATIRTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue2neuf.terrainbatir.totalligne.taxes = txt ?? "";
            ////nonventile
            etat.tableaue2neuf.nonventile = new Tableau_Vte_Grp_Type();
            // NONVENTILE group of TABLEAUE2NEUF.
            etat.tableaue2neuf.nonventile.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILENEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.nonventile.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILENEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.nonventile.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILENEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.nonventile.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of the NONVENTILE group.
            etat.tableaue2neuf.nonventile.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILENEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.nonventile.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILENEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.nonventile.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILENEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.nonventile.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of the NONVENTILE group.
            etat.tableaue2neuf.nonventile.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILESANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.nonventile.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILESANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.nonventile.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILESANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue2neuf.nonventile.sansintermediaire.taxes = txt ?? "";

            // Line total of the NONVENTILE group.
            etat.tableaue2neuf.nonventile.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILETOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.nonventile.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILETOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.nonventile.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "NONVENTILETOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue2neuf.nonventile.totalligne.taxes = txt ?? "";

            ////totalventes
            etat.tableaue2neuf.totalventes = new Tableau_Vte_Grp_Type();
            // Totals group of TABLEAUE2NEUF, taken from the file rather than summed from the
            // groups above.
            etat.tableaue2neuf.totalventes.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.totalventes.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.totalventes.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.totalventes.negoceprofautresnotariat.taxes = txt ?? "";

            // Column total for NEGOCIENOTARIAT in this table.
            etat.tableaue2neuf.totalventes.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.totalventes.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.totalventes.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue2neuf.totalventes.negocienotariat.taxes = txt ?? "";

            // Column total for SANSINTERMEDIAIRE in this table.
            etat.tableaue2neuf.totalventes.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.totalventes.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.totalventes.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue2neuf.totalventes.sansintermediaire.taxes = txt ?? "";

            // Grand total cell of this table, read as stored.
            etat.tableaue2neuf.totalventes.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue2neuf.totalventes.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue2neuf.totalventes.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE2NEUF", "TOTALVENTESTOTALLIGNETAXES", "", fNameTxt));
            // Last of the 84 TABLEAUE2NEUF cells.
            etat.tableaue2neuf.totalventes.totalligne.taxes = txt ?? "";

            //tableaue3
            etat.tableaue3cumule = new Tableau_Ventes_Immob_Type();
            ////maisonsindividuelles
            etat.tableaue3cumule.maisonsindividuelles = new Tableau_Vte_Grp_Type();
            // TABLEAUE3CUMULE repeats the same 84-cell layout under its own section. Its values
            // are read directly; nothing here derives them from the other two sale tables.
            etat.tableaue3cumule.maisonsindividuelles.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of the houses group in this third table.
            etat.tableaue3cumule.maisonsindividuelles.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of the houses group.
            etat.tableaue3cumule.maisonsindividuelles.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.sansintermediaire.taxes = txt ?? "";

            // Houses line total, from this table's own section.
            etat.tableaue3cumule.maisonsindividuelles.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "MAISONSINDIVIDUELLESTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue3cumule.maisonsindividuelles.totalligne.taxes = txt ?? "";

            ////appartements
            etat.tableaue3cumule.appartements = new Tableau_Vte_Grp_Type();
            // APPARTEMENTS group of TABLEAUE3CUMULE.
            etat.tableaue3cumule.appartements.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.appartements.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.appartements.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.appartements.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column for apartments.
            etat.tableaue3cumule.appartements.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.appartements.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.appartements.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.appartements.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column for apartments.
            etat.tableaue3cumule.appartements.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.appartements.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.appartements.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue3cumule.appartements.sansintermediaire.taxes = txt ?? "";

            // Apartments line total.
            etat.tableaue3cumule.appartements.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.appartements.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.appartements.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "APPARTEMENTSTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue3cumule.appartements.totalligne.taxes = txt ?? "";
            ////locauxindustprofccial
            etat.tableaue3cumule.locauxindustprofccial = new Tableau_Vte_Grp_Type();
            // LOCAUXINDUSTPROFCCIAL group of TABLEAUE3CUMULE.
            etat.tableaue3cumule.locauxindustprofccial.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of this group.
            etat.tableaue3cumule.locauxindustprofccial.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of this group.
            etat.tableaue3cumule.locauxindustprofccial.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.sansintermediaire.taxes = txt ?? "";

            // Line total of this group.
            etat.tableaue3cumule.locauxindustprofccial.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "LOCAUXINDUSTPROFCCIALTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue3cumule.locauxindustprofccial.totalligne.taxes = txt ?? "";
            ////agricolebatinonbati
            etat.tableaue3cumule.agricolebatinonbati = new Tableau_Vte_Grp_Type();
            // AGRICOLEBATINONBATI group of TABLEAUE3CUMULE.
            etat.tableaue3cumule.agricolebatinonbati.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATINEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATINEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATINEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of the agricultural group.
            etat.tableaue3cumule.agricolebatinonbati.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATINEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATINEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATINEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of the agricultural group.
            etat.tableaue3cumule.agricolebatinonbati.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATISANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATISANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATISANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.sansintermediaire.taxes = txt ?? "";

            // Agricultural line total.
            etat.tableaue3cumule.agricolebatinonbati.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATITOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATITOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "AGRICOLEBATINONBATITOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue3cumule.agricolebatinonbati.totalligne.taxes = txt ?? "";
            ////terrainbatir
            etat.tableaue3cumule.terrainbatir = new Tableau_Vte_Grp_Type();
            // TERRAINBATIR group of TABLEAUE3CUMULE.
            etat.tableaue3cumule.terrainbatir.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column for this group.
            etat.tableaue3cumule.terrainbatir.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column for this group.
            etat.tableaue3cumule.terrainbatir.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.sansintermediaire.taxes = txt ?? "";

            // Line total for this group.
            etat.tableaue3cumule.terrainbatir.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TERRAINBATIRTOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue3cumule.terrainbatir.totalligne.taxes = txt ?? "";
            ////nonventile
            etat.tableaue3cumule.nonventile = new Tableau_Vte_Grp_Type();
            // NONVENTILE group of TABLEAUE3CUMULE.
            etat.tableaue3cumule.nonventile.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILENEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.nonventile.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILENEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.nonventile.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILENEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.nonventile.negoceprofautresnotariat.taxes = txt ?? "";

            // NEGOCIENOTARIAT column of the NONVENTILE group.
            etat.tableaue3cumule.nonventile.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILENEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.nonventile.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILENEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.nonventile.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILENEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.nonventile.negocienotariat.taxes = txt ?? "";

            // SANSINTERMEDIAIRE column of the NONVENTILE group.
            etat.tableaue3cumule.nonventile.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILESANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.nonventile.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILESANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.nonventile.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILESANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue3cumule.nonventile.sansintermediaire.taxes = txt ?? "";

            // Line total of the NONVENTILE group.
            etat.tableaue3cumule.nonventile.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILETOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.nonventile.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILETOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.nonventile.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "NONVENTILETOTALLIGNETAXES", "", fNameTxt));
            etat.tableaue3cumule.nonventile.totalligne.taxes = txt ?? "";

            ////totalventes
            etat.tableaue3cumule.totalventes = new Tableau_Vte_Grp_Type();
            // Totals group of TABLEAUE3CUMULE, read like every other cell.
            etat.tableaue3cumule.totalventes.negoceprofautresnotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESNEGOCEPROFAUTRENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.totalventes.negoceprofautresnotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESNEGOCEPROFAUTRENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.totalventes.negoceprofautresnotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESNEGOCEPROFAUTRENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.totalventes.negoceprofautresnotariat.taxes = txt ?? "";

            // Column total for NEGOCIENOTARIAT in this table.
            etat.tableaue3cumule.totalventes.negocienotariat = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESNEGOCIENOTARIATCAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.totalventes.negocienotariat.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESNEGOCIENOTARIATEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.totalventes.negocienotariat.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESNEGOCIENOTARIATTAXES", "", fNameTxt));
            etat.tableaue3cumule.totalventes.negocienotariat.taxes = txt ?? "";

            // Column total for SANSINTERMEDIAIRE in this table.
            etat.tableaue3cumule.totalventes.sansintermediaire = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESSANSINTERMEDIAIRECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.totalventes.sansintermediaire.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESSANSINTERMEDIAIREEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.totalventes.sansintermediaire.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESSANSINTERMEDIAIRETAXES", "", fNameTxt));
            etat.tableaue3cumule.totalventes.sansintermediaire.taxes = txt ?? "";

            // Grand total cell of the third table.
            etat.tableaue3cumule.totalventes.totalligne = new Tableau_Detail_Type();
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESTOTALLIGNECAPITAUX", "", fNameTxt));
            etat.tableaue3cumule.totalventes.totalligne.capitaux = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESTOTALLIGNEEMOLUMENTS", "", fNameTxt));
            etat.tableaue3cumule.totalventes.totalligne.emoluments = CGlobal.StringToDecimal(txt);
            SetXmlValue(ref txt, CGlobal.ReadIni("TABLEAUE3CUMULE", "TOTALVENTESTOTALLIGNETAXES", "", fNameTxt));
            // Final read. Every cell of all six sections has now been assigned once, in
            // file-section order.
            etat.tableaue3cumule.totalventes.totalligne.taxes = txt ?? "";

            // Reached only if no date or amount conversion above threw.
            serializer oSer = new serializer();
            // Receives the same settings-file name that every value was read from, together with
            // the fully built object.
            oSer.serialize(fNameTxt, etat);
        }

    }
}
