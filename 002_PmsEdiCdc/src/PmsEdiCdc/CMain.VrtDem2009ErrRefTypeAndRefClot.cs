/*
 * Turns flat INI-style text files into XML messages and INI entries for the transfer-request
 * exchange. execVRTDEM2XML2009 reads a transfer request section by section from the input file:
 * the amount, the date, the recipients with their bank accounts, and an optional case party with
 * an address. It builds a Virement_TypeV3 tagged V4 from these and serializes it next to the input
 * as .xml. The three execVRTDEMERR2XML methods do the same for an error report, turning a numeric
 * code into a French label. The execREFTYPE*_TO_INI methods copy an embedded reference list into
 * the shared sPmsIni file as a count plus numbered keys. The SetTxtToRefClot methods fill a
 * caller-supplied closing reference object for one of three web-service schemas and build a
 * fixed-width composite reference.
 */
using System;
using System.IO;
using System.Xml.Serialization;
using System.Xml;
using System.Text;
using System.Reflection;
using System.Web;
using System.Windows.Forms;

using PmsEdiCdc.WebReference;


namespace PmsEdiCdc
{
    public partial class CMain
    {
        #region FONCTION
        /// <summary>
        /// Builds the 2009-schema transfer request. Every value is read from fNameTxt through
        /// CGlobal.ReadIni under section DEMANDE_VIREMENT, DESTINATAIREn or AFFAIRE, and most
        /// string fields pass through SetXmlValue. It mirrors execVRTDEM2XML2008 except that it
        /// stamps numero_version V4. The output file is only opened at the end, so an exception
        /// while reading creates no file in this call. Such an exception can come from
        /// Convert.ToDateTime on a bad DATE or from an unknown street-type code.
        /// </summary>
        public static void execVRTDEM2XML2009(string fNameTxt)
        {
            // Scratch buffer reused for MONTANT, DATE and later for the CODE_BBAN and NO_COMPTE
            // presence checks; each use overwrites the previous value.
            string sValue = "";

            //V3
            Virement_TypeV3 virement = new Virement_TypeV3();

            // The same object type is tagged V3 by execVRTDEM2XML2008, so this string is what
            // tells the two outputs apart.
            virement.numero_version = "V4";

            SetXmlValue(ref sValue, CGlobal.ReadIni("DEMANDE_VIREMENT", "MONTANT", "", fNameTxt));
            virement.montant = CGlobal.StringToDecimal(sValue);

            // LIBELLE is stored exactly as read, without going through SetXmlValue like its
            // neighbours.
            virement.libelle = CGlobal.ReadIni("DEMANDE_VIREMENT", "LIBELLE", "", fNameTxt);

            SetXmlValue(ref sValue, CGlobal.ReadIni("DEMANDE_VIREMENT", "DATE", "", fNameTxt));
            // Convert.ToDateTime parses with the current culture, so the DATE text must follow the
            // machine's date format.
            virement.date = Convert.ToDateTime(sValue);

            SetXmlValue(ref virement.cd_sages, CGlobal.ReadIni("DEMANDE_VIREMENT", "CD_SAGES", "", fNameTxt));

            SetXmlValue(ref virement.nom_affaire, CGlobal.ReadIni("DEMANDE_VIREMENT", "NOM_AFFAIRE", "", fNameTxt));

            SetXmlValue(ref virement.numero_compte, CGlobal.ReadIni("DEMANDE_VIREMENT", "NUMERO_COMPTE", "", fNameTxt));

            SetXmlValue(ref virement.responsable, CGlobal.ReadIni("DEMANDE_VIREMENT", "RESPONSABLE", "", fNameTxt));

            string sMemo = CGlobal.ReadIni("DEMANDE_VIREMENT", "MEMO", "", fNameTxt);
            // Line breaks in the memo are stored as § so the whole memo fits on one INI line; here
            // they become newlines again, e.g. "ligne1§ligne2" turns into two lines.
            sMemo = sMemo.Replace("§", "\n");
            SetXmlValue(ref virement.memo, sMemo);

            int nbDest = 0;

            // A missing or non-numeric NDESTINATAIRE makes Convert.ToInt32 throw; the empty catch
            // leaves nbDest at 0, so no recipient array is built.
            try { nbDest = Convert.ToInt32(CGlobal.ReadIni("DEMANDE_VIREMENT", "NDESTINATAIRE", "", fNameTxt)); }
            catch { }
            if (nbDest > 0)
            {
                // The array is sized from the count, and sections are read as
                // DESTINATAIRE1..DESTINATAIREn. With NDESTINATAIRE=2, the sections DESTINATAIRE1
                // and DESTINATAIRE2 land at indexes 0 and 1.
                virement.destinataire = new Destinataire_TypeV3[nbDest];

                for (int i = 1; i <= nbDest; i++)
                {
                    string sSection = "DESTINATAIRE" + i.ToString();

                    virement.destinataire[i - 1] = new Destinataire_TypeV3();

                    SetXmlValue(ref virement.destinataire[i - 1].type_transaction, CGlobal.ReadIni(sSection, "TYPE_TRANSACTION", "", fNameTxt));

                    SetXmlValue(ref virement.destinataire[i - 1].structure_destinataire, CGlobal.ReadIni(sSection, "STRUCTURE_DESTINATAIRE", "", fNameTxt));

                    SetXmlValue(ref virement.destinataire[i - 1].identifiant_destinataire, CGlobal.ReadIni(sSection, "IDENTIFIANT_DESTINATAIRE", "", fNameTxt));

                    virement.destinataire[i - 1].montant = CGlobal.StringToDecimal(CGlobal.ReadIni(sSection, "MONTANT", "", fNameTxt));
                    // Forces montant into the XML even when it is zero, because XmlSerializer
                    // leaves out a value whose Specified flag is false.
                    virement.destinataire[i - 1].montantSpecified = true;

                    SetXmlValue(ref virement.destinataire[i - 1].libelle, CGlobal.ReadIni(sSection, "LIBELLE", "", fNameTxt));

                    // The compte block is always created, even when bank, branch and holder are
                    // all empty.
                    virement.destinataire[i - 1].compte = new compte_TypeV3();

                    SetXmlValue(ref virement.destinataire[i - 1].compte.banque, CGlobal.ReadIni(sSection, "BANQUE", "", fNameTxt));

                    SetXmlValue(ref virement.destinataire[i - 1].compte.agence, CGlobal.ReadIni(sSection, "AGENCE", "", fNameTxt));

                    SetXmlValue(ref virement.destinataire[i - 1].compte.titulaire, CGlobal.ReadIni(sSection, "TITULAIRE", "", fNameTxt));

                    // An IBAN block is created only when CODE_BBAN is non-empty; the key is read
                    // again inside the block for the stored value.
                    sValue = CGlobal.ReadIni(sSection, "CODE_BBAN", "", fNameTxt);
                    if (sValue != "")
                    {
                        virement.destinataire[i - 1].compte.IBAN = new Iban_TypeV3();

                        SetXmlValue(ref virement.destinataire[i - 1].compte.IBAN.code_BBAN, CGlobal.ReadIni(sSection, "CODE_BBAN", "", fNameTxt));

                        SetXmlValue(ref virement.destinataire[i - 1].compte.IBAN.codeBIC, CGlobal.ReadIni(sSection, "CODE_BIC", "", fNameTxt));

                        SetXmlValue(ref virement.destinataire[i - 1].compte.IBAN.code_pays, CGlobal.ReadIni(sSection, "CODE_PAYS", "", fNameTxt));

                        SetXmlValue(ref virement.destinataire[i - 1].compte.IBAN.code_controle, CGlobal.ReadIni(sSection, "CODE_CONTROLE", "", fNameTxt));
                    }
                    // A RIB block is created only when NO_COMPTE is non-empty. This test is
                    // independent of the IBAN test, so a recipient can get both blocks, and
                    // CODE_PAYS and CODE_CONTROLE are then copied into each.
                    sValue = CGlobal.ReadIni(sSection, "NO_COMPTE", "", fNameTxt);
                    if (sValue != "")
                    {
                        virement.destinataire[i - 1].compte.RIB = new RIB_TypeV3();

                        SetXmlValue(ref virement.destinataire[i - 1].compte.RIB.code_pays, CGlobal.ReadIni(sSection, "CODE_PAYS", "", fNameTxt));

                        SetXmlValue(ref virement.destinataire[i - 1].compte.RIB.code_controle, CGlobal.ReadIni(sSection, "CODE_CONTROLE", "", fNameTxt));
                        SetXmlValue(ref virement.destinataire[i - 1].compte.RIB.code_banque, CGlobal.ReadIni(sSection, "CODE_BANQUE", "", fNameTxt));
                        SetXmlValue(ref virement.destinataire[i - 1].compte.RIB.code_guichet, CGlobal.ReadIni(sSection, "CODE_GUICHET", "", fNameTxt));
                        SetXmlValue(ref virement.destinataire[i - 1].compte.RIB.no_compte, CGlobal.ReadIni(sSection, "NO_COMPTE", "", fNameTxt));
                        SetXmlValue(ref virement.destinataire[i - 1].compte.RIB.cle_rib, CGlobal.ReadIni(sSection, "CLE_RIB", "", fNameTxt));
                    }
                }
            }
            //////AFFAIRE//////
            virement.affaire = new Affaire_TypeV3();

            // Stays true unless at least one of NOM, RAISON_SOCIALE or VOIE is present; in that
            // case the affaire created above is set back to null before serializing.
            bool bDelAffaire = true;

            // A natural-person block is triggered by NOM alone; CIVILITE and the first names are
            // read only in this branch.
            if (CGlobal.ReadIni("AFFAIRE", "NOM", "", fNameTxt) != "")
            {
                bDelAffaire = false;

                virement.affaire.personne_physique = new Personne_Physique_TypeV3();

                SetXmlValue(ref virement.affaire.personne_physique.civilite, CGlobal.ReadIni("AFFAIRE", "CIVILITE", "", fNameTxt));
                SetXmlValue(ref virement.affaire.personne_physique.nom, CGlobal.ReadIni("AFFAIRE", "NOM", "", fNameTxt));

                int nbPrenom = 0;

                // Same fallback as NDESTINATAIRE: an unreadable NPRENOM gives no first names.
                try { nbPrenom = Convert.ToInt32(CGlobal.ReadIni("AFFAIRE", "NPRENOM", "", fNameTxt)); }
                catch { }

                if (nbPrenom > 0)
                {
                    virement.affaire.personne_physique.prenom = new Prenom_Etat_Civil_Type[nbPrenom];

                    for (int i = 1; i <= nbPrenom; i++)
                    {
                        virement.affaire.personne_physique.prenom[i - 1] = new Prenom_Etat_Civil_Type();

                        // numero is the 1-based position as text, matching the key it came from,
                        // e.g. PRENOM2 gets numero "2".
                        virement.affaire.personne_physique.prenom[i - 1].numero = i.ToString();

                        SetXmlValue(ref virement.affaire.personne_physique.prenom[i - 1].prenom, CGlobal.ReadIni("AFFAIRE", "PRENOM" + i.ToString(), "", fNameTxt));
                    }
                }
            }

            // The legal-person block is triggered by RAISON_SOCIALE and can coexist with the
            // natural-person block.
            if (CGlobal.ReadIni("AFFAIRE", "RAISON_SOCIALE", "", fNameTxt) != "")
            {
                bDelAffaire = false;

                virement.affaire.personne_morale = new Personne_Morale_TypeV3();

                SetXmlValue(ref virement.affaire.personne_morale.raison_sociale, CGlobal.ReadIni("AFFAIRE", "RAISON_SOCIALE", "", fNameTxt));
                SetXmlValue(ref virement.affaire.personne_morale.immatriculation, CGlobal.ReadIni("AFFAIRE", "IMMATRICULATION", "", fNameTxt));
            }

            // The address block is triggered by VOIE only, so an address with a postal code and
            // town but no street is not emitted.
            if (CGlobal.ReadIni("AFFAIRE", "VOIE", "", fNameTxt) != "")
            {
                bDelAffaire = false;

                virement.affaire.adresse = new Adresse_TypeV3();

                SetXmlValue(ref virement.affaire.adresse.ligne2, CGlobal.ReadIni("AFFAIRE", "LIGNE2", "", fNameTxt));

                SetXmlValue(ref virement.affaire.adresse.ligne3, CGlobal.ReadIni("AFFAIRE", "LIGNE3", "", fNameTxt));

                SetXmlValue(ref virement.affaire.adresse.voie_numero, CGlobal.ReadIni("AFFAIRE", "VOIE_NUMERO", "", fNameTxt));

                SetXmlValue(ref virement.affaire.adresse.voie_extension, CGlobal.ReadIni("AFFAIRE", "VOIE_EXTENSION", "", fNameTxt));

                string sTypeVoie = CGlobal.ReadIni("AFFAIRE", "VOIE_TYPE", "", fNameTxt);

                Assembly assem = System.Reflection.Assembly.GetExecutingAssembly();

                // The street-type table is an embedded resource deserialized on every call; each
                // entry maps a label (lib) to an enum name (code).
                Stream strm = assem.GetManifestResourceStream("PmsEdiCdc.voie.xml");

                XmlSerializer ser = new XmlSerializer(typeof(type_voie));

                type_voie g = (type_voie)ser.Deserialize(strm);

                // Labels must match exactly, including case. The loop has no break, so if several
                // entries share a label the last one wins. If none matches, voie_typeSpecified
                // stays false and voie_type is left out. Enum.Parse throws when a matched code is
                // not a member of Enum_Type_Voies.
                for (int i = 0; i < g.Items.GetLength(0); i++)
                {
                    if (sTypeVoie == g.Items[i].lib)
                    {
                        virement.affaire.adresse.voie_typeSpecified = true;

                        virement.affaire.adresse.voie_type = (Enum_Type_Voies)Enum.Parse(typeof(Enum_Type_Voies), g.Items[i].code);
                    }
                }

                SetXmlValue(ref virement.affaire.adresse.voie, CGlobal.ReadIni("AFFAIRE", "VOIE", "", fNameTxt));

                SetXmlValue(ref virement.affaire.adresse.lieu_dit, CGlobal.ReadIni("AFFAIRE", "LIEU_DIT", "", fNameTxt));

                SetXmlValue(ref virement.affaire.adresse.code_postal, CGlobal.ReadIni("AFFAIRE", "CODE_POSTAL", "", fNameTxt));

                SetXmlValue(ref virement.affaire.adresse.localite, CGlobal.ReadIni("AFFAIRE", "LOCALITE", "", fNameTxt));

                SetXmlValue(ref virement.affaire.adresse.libelle_pays, CGlobal.ReadIni("AFFAIRE", "PAYS", "", fNameTxt));

                SetXmlValue(ref virement.affaire.adresse.code_iso_pays, CGlobal.ReadIni("AFFAIRE", "CODE_ISO_PAYS", "", fNameTxt));
            }

            if (bDelAffaire) virement.affaire = null;


            XmlSerializer serializer = new XmlSerializer(typeof(Virement_TypeV3));

            string s = fNameTxt;

            // The output path is the input path with a trailing .TXT (any case) replaced by .xml,
            // e.g. VRT01.txt becomes VRT01.xml; any other extension is kept, so data.dat becomes
            // data.dat.xml.
            if (s.ToUpper().EndsWith(".TXT")) s = s.Substring(0, s.Length - 4);

            s += ".xml";

            // FileMode.Create overwrites an existing file of that name.
            Stream stream = new FileStream(s, System.IO.FileMode.Create);

            // UTF8Encoding built with its default constructor writes no byte order mark.
            XmlWriter writer = new XmlTextWriter(stream, new UTF8Encoding());

            serializer.Serialize(writer, virement);

            // Closing the XmlTextWriter also closes the FileStream beneath it, which flushes the
            // file to disk.
            writer.Close();
        }

        /// <summary>
        /// Writes the 2007 error report. The CODE from section ERREUR is looked up in a seven-entry
        /// table of French labels, and an optional CPL_LIBELLE is appended. The result is
        /// serialized as erreur_Type into the .xml sibling of the input file.
        /// </summary>
        private static void execVRTDEMERR2XML2007(string fNameTxt)
        {
            // n must equal the number of code/label pairs filled below; pcode and plib are
            // parallel arrays that share index i.
            int n = 7;

            string[] plib = new string[n];
            string[] pcode = new string[n];

            int i = 0;

            pcode[i] = "102";
            plib[i++] = "Annulation de la demande de virement.";

            pcode[i] = "101";
            plib[i++] = "Demande de virement illisible.";

            pcode[i] = "103";
            plib[i++] = "Type de transaction inconnue.";

            pcode[i] = "201";
            plib[i++] = "Virement préparé supprimé.";

            pcode[i] = "202";
            plib[i++] = "Virement expiré.";

            pcode[i] = "301";
            plib[i++] = "Echec de validation du virement.";

            pcode[i] = "302";
            plib[i++] = "Contre-passation manuelle du virement.";

            erreur_Type erreur = new erreur_Type();

            SetXmlValue(ref erreur.code, CGlobal.ReadIni("ERREUR", "CODE", "", fNameTxt));

            // Fallback label when the code is not in the table, e.g. code 999 gives "Erreur 999.".
            string s = "Erreur " + erreur.code + ".";

            for (i = 0; i < n; i++)
            {
                if (pcode[i] == erreur.code)
                {
                    s = plib[i];
                    // Setting i to n ends the loop after the first match.
                    i = n;
                }
            }

            string sCpl = CGlobal.ReadIni("ERREUR", "CPL_LIBELLE", "", fNameTxt);
            if (sCpl != "")
            {
                // Both parts are trimmed and joined by one space, e.g. "Virement expiré." and "
                // lot 4 " give "Virement expiré. lot 4".
                s = s.Trim() + " " + sCpl.Trim();
            }
            SetXmlValue(ref erreur.Value, s);

            XmlSerializer serializer = new XmlSerializer(typeof(erreur_Type));

            // s is reused for the output path, which is built with the same .TXT-to-.xml rule as
            // the transfer request.
            s = fNameTxt;

            if (s.ToUpper().EndsWith(".TXT")) s = s.Substring(0, s.Length - 4);

            s += ".xml";

            Stream stream = new FileStream(s, System.IO.FileMode.Create);

            XmlWriter writer = new XmlTextWriter(stream, new UTF8Encoding());

            serializer.Serialize(writer, erreur);

            writer.Close();
        }

        /// <summary>
        /// Same as execVRTDEMERR2XML2008 except that code 201 carries a longer label about deletion
        /// after an intervention by the cashier.
        /// </summary>
        private static void execVRTDEMERR2XML2009(string fNameTxt)
        {
            int n = 7;

            string[] plib = new string[n];
            string[] pcode = new string[n];

            int i = 0;

            pcode[i] = "102";
            plib[i++] = "Annulation de la demande de virement.";

            pcode[i] = "101";
            plib[i++] = "Demande de virement illisible.";

            pcode[i] = "103";
            plib[i++] = "Type de transaction inconnue.";

            pcode[i] = "201";
            plib[i++] = "Le virement a été supprimé suite à une intervention du caissier  comptable.";

            pcode[i] = "202";
            plib[i++] = "Virement expiré.";

            pcode[i] = "301";
            plib[i++] = "Echec de validation du virement.";

            pcode[i] = "302";
            plib[i++] = "Contre-passation manuelle du virement.";

            erreur_TypeV3 erreur = new erreur_TypeV3();

            SetXmlValue(ref erreur.code, CGlobal.ReadIni("ERREUR", "CODE", "", fNameTxt));

            string s = "Erreur " + erreur.code + ".";

            for (i = 0; i < n; i++)
            {
                if (pcode[i] == erreur.code)
                {
                    s = plib[i];
                    i = n;
                }
            }

            string sCpl = CGlobal.ReadIni("ERREUR", "CPL_LIBELLE", "", fNameTxt);
            if (sCpl != "")
            {
                s = s.Trim() + " " + sCpl.Trim();
            }
            SetXmlValue(ref erreur.Value, s);

            XmlSerializer serializer = new XmlSerializer(typeof(erreur_TypeV3));

            s = fNameTxt;

            if (s.ToUpper().EndsWith(".TXT")) s = s.Substring(0, s.Length - 4);

            s += ".xml";

            Stream stream = new FileStream(s, System.IO.FileMode.Create);

            XmlWriter writer = new XmlTextWriter(stream, new UTF8Encoding());

            serializer.Serialize(writer, erreur);

            writer.Close();
        }
        /// <summary>
        /// Same flow as execVRTDEMERR2XML2007 but serializes erreur_TypeV3; its labels are
        /// identical to the 2007 table.
        /// </summary>
        private static void execVRTDEMERR2XML2008(string fNameTxt)
        {
            int n = 7;

            string[] plib = new string[n];
            string[] pcode = new string[n];

            int i = 0;

            pcode[i] = "102";
            plib[i++] = "Annulation de la demande de virement.";

            pcode[i] = "101";
            plib[i++] = "Demande de virement illisible.";

            pcode[i] = "103";
            plib[i++] = "Type de transaction inconnue.";

            pcode[i] = "201";
            plib[i++] = "Virement préparé supprimé.";

            pcode[i] = "202";
            plib[i++] = "Virement expiré.";

            pcode[i] = "301";
            plib[i++] = "Echec de validation du virement.";

            pcode[i] = "302";
            plib[i++] = "Contre-passation manuelle du virement.";

            erreur_TypeV3 erreur = new erreur_TypeV3();

            SetXmlValue(ref erreur.code, CGlobal.ReadIni("ERREUR", "CODE", "", fNameTxt));

            string s = "Erreur " + erreur.code + ".";

            for (i = 0; i < n; i++)
            {
                if (pcode[i] == erreur.code)
                {
                    s = plib[i];
                    i = n;
                }
            }

            string sCpl = CGlobal.ReadIni("ERREUR", "CPL_LIBELLE", "", fNameTxt);
            if (sCpl != "")
            {
                s = s.Trim() + " " + sCpl.Trim();
            }
            SetXmlValue(ref erreur.Value, s);

            XmlSerializer serializer = new XmlSerializer(typeof(erreur_TypeV3));

            s = fNameTxt;

            if (s.ToUpper().EndsWith(".TXT")) s = s.Substring(0, s.Length - 4);

            s += ".xml";

            Stream stream = new FileStream(s, System.IO.FileMode.Create);

            XmlWriter writer = new XmlTextWriter(stream, new UTF8Encoding());

            serializer.Serialize(writer, erreur);

            writer.Close();
        }

        /// <summary>
        /// Loads the 2007 reference lists from the embedded interop_refs.xml and writes them into
        /// the shared sPmsIni file. It writes a VERSION marker first. For each list it then writes
        /// a count under REFERENCES_TYPE and 1-based numbered keys in the list's own section. With
        /// three destination structures, REFERENCES_TYPE/STRUCTURE_DESTINATRICE=3 and section
        /// STRUCTURE_DESTINATRICE holds VALUE1..VALUE3.
        /// </summary>
        private static void execREFTYPE2007_TO_INI()
        {
            Assembly assem = System.Reflection.Assembly.GetExecutingAssembly();
            Stream strm = assem.GetManifestResourceStream("PmsEdiCdc.interop_refs.xml"); 
            XmlSerializer ser = new XmlSerializer(typeof(references_Type));

            references_Type refType = (references_Type)ser.Deserialize(strm);

            // VERSION records which reference set is currently stored in the INI file.
            CGlobal.WriteIni("REFERENCES_TYPE", "VERSION", "032007", sPmsIni);

            // Only keys 1..count are written, so the count key bounds which numbered entries
            // belong to this set.
            CGlobal.WriteIni("REFERENCES_TYPE", "STRUCTURE_DESTINATRICE", refType.structure_destinatrice.GetLength(0).ToString(), sPmsIni);

            for (int i = 0; i < refType.structure_destinatrice.GetLength(0); i++)
            {
                CGlobal.WriteIni("STRUCTURE_DESTINATRICE", "VALUE" + (i + 1).ToString(), refType.structure_destinatrice[i].Value.ToString(), sPmsIni);
            }

            CGlobal.WriteIni("REFERENCES_TYPE", "TYPE_TRANSACTION", refType.type_transaction.GetLength(0).ToString(), sPmsIni);

            for (int i = 0; i < refType.type_transaction.GetLength(0); i++)
            {
                // FILE_PREFIXi and LIBELLEi are written as a pair that shares one index.
                CGlobal.WriteIni("TYPE_TRANSACTION", "FILE_PREFIX" + (i + 1).ToString(), refType.type_transaction[i].file_prefix.ToString(), sPmsIni);

                CGlobal.WriteIni("TYPE_TRANSACTION", "LIBELLE" + (i + 1).ToString(), refType.type_transaction[i].libelle.ToString(), sPmsIni);
            }
        }

        /// <summary>
        /// Same steps as execREFTYPE2007_TO_INI, using the V3 resource interop_refs_V3.xml and
        /// VERSION 092008.
        /// </summary>
        private static void execREFTYPE2008_TO_INI()
        {
            Assembly assem = System.Reflection.Assembly.GetExecutingAssembly();
            Stream strm = assem.GetManifestResourceStream("PmsEdiCdc.interop_refs_V3.xml"); 
            XmlSerializer ser = new XmlSerializer(typeof(references_TypeV3));

            references_TypeV3 refType = (references_TypeV3)ser.Deserialize(strm);

            CGlobal.WriteIni("REFERENCES_TYPE", "VERSION", "092008", sPmsIni);

            CGlobal.WriteIni("REFERENCES_TYPE", "STRUCTURE_DESTINATRICE", refType.structure_destinatrice.GetLength(0).ToString(), sPmsIni);

            for (int i = 0; i < refType.structure_destinatrice.GetLength(0); i++)
            {
                CGlobal.WriteIni("STRUCTURE_DESTINATRICE", "VALUE" + (i + 1).ToString(), refType.structure_destinatrice[i].Value.ToString(), sPmsIni);
            }

            CGlobal.WriteIni("REFERENCES_TYPE", "TYPE_TRANSACTION", refType.type_transaction.GetLength(0).ToString(), sPmsIni);

            for (int i = 0; i < refType.type_transaction.GetLength(0); i++)
            {
                CGlobal.WriteIni("TYPE_TRANSACTION", "FILE_PREFIX" + (i + 1).ToString(), refType.type_transaction[i].file_prefix.ToString(), sPmsIni);

                CGlobal.WriteIni("TYPE_TRANSACTION", "LIBELLE" + (i + 1).ToString(), refType.type_transaction[i].libelle.ToString(), sPmsIni);
            }
        }
        /// <summary>
        /// The 2009 variant reads interop_refs_V4.xml into references. Unlike the older variants,
        /// it checks that the VERSION write took effect, and it stores each structure_destinatrice
        /// element itself rather than its Value member.
        /// </summary>
        private static void execREFTYPE2009_TO_INI()
        {
            Assembly assem = System.Reflection.Assembly.GetExecutingAssembly();
            Stream strm = assem.GetManifestResourceStream("PmsEdiCdc.interop_refs_V4.xml"); 
            XmlSerializer ser = new XmlSerializer(typeof(references));

            references refType = (references)ser.Deserialize(strm);

            CGlobal.WriteIni("REFERENCES_TYPE", "VERSION", "012009", sPmsIni);

            // Reads the marker back with *** as the default, so a failed write cannot look like
            // success. The message box shows the INI path with the executable path as its title,
            // and the method then goes on writing the remaining keys.
            if (CGlobal.ReadIni("REFERENCES_TYPE", "VERSION", "***", sPmsIni) != "012009") MessageBox.Show("Echec d'écriture dans " + sPmsIni, Application.ExecutablePath);

            CGlobal.WriteIni("REFERENCES_TYPE", "STRUCTURE_DESTINATRICE", refType.structure_destinatrice.GetLength(0).ToString(), sPmsIni);

            for (int i = 0; i < refType.structure_destinatrice.GetLength(0); i++)
            {
                CGlobal.WriteIni("STRUCTURE_DESTINATRICE", "VALUE" + (i + 1).ToString(), refType.structure_destinatrice[i].ToString(), sPmsIni);
            }

            CGlobal.WriteIni("REFERENCES_TYPE", "TYPE_TRANSACTION", refType.type_transaction.GetLength(0).ToString(), sPmsIni);

            for (int i = 0; i < refType.type_transaction.GetLength(0); i++)
            {
                CGlobal.WriteIni("TYPE_TRANSACTION", "FILE_PREFIX" + (i + 1).ToString(), refType.type_transaction[i].file_prefix.ToString(), sPmsIni);

                CGlobal.WriteIni("TYPE_TRANSACTION", "LIBELLE" + (i + 1).ToString(), refType.type_transaction[i].libelle.ToString(), sPmsIni);
            }
        }
        #region CLOTURE
        /// <summary>
        /// Fills the caller's refClot for the WebReference90 schema from the CLOTURE and
        /// VALID1..VALID5 sections of fNameIn. SetTxtToRefClot100 and SetTxtToRefClot11 repeat the
        /// same steps for their own namespaces, so a change here usually belongs in all three. s is
        /// a scratch buffer reused for every text field.
        /// </summary>
        private static void SetTxtToRefClot90(string fNameIn, PmsEdiCdc.WebReference90.tREFCLOT refClot)
        {
            string s = "";

            refClot.AFF = new PmsEdiCdc.WebReference90.tAFF();
            // IDAFF is copied exactly as read, without SetXmlValue.
            refClot.AFF.IDAFF = CGlobal.ReadIni("CLOTURE", "IDAFF", "", fNameIn);

            SetXmlValue(ref s, CGlobal.ReadIni("CLOTURE", "NOMAFF", "", fNameIn));
            refClot.AFF.NOMAFF = s;

            // Left-pads IDCLT with zeros and keeps the last six characters: "42" gives "000042",
            // and "1234567" gives "234567".
            string sIDCLT = "000000" + CGlobal.ReadIni("CLOTURE", "IDCLT", "", fNameIn);
            sIDCLT = sIDCLT.Substring(sIDCLT.Length - 6, 6);
            refClot.IDCLT = sIDCLT;

            SetXmlValue(ref s, CGlobal.ReadIni("CLOTURE", "NOMCLT", "", fNameIn));
            refClot.NOMCLT = s;

            refClot.CODE = new PmsEdiCdc.WebReference90.tCODE();

            // UNIQUEID is normalized the same way to 7 characters, e.g. "12345" gives "0012345".
            string sUniqueId = "0000000" + CGlobal.ReadIni("CLOTURE", "UNIQUEID", "", fNameIn);
            sUniqueId = sUniqueId.Substring(sUniqueId.Length - 7, 7);

            // REFCLT=ZERO keeps only the last two characters followed by five zeros, e.g.
            // "0012345" gives "4500000".
            if (CGlobal.ReadIni("CLOTURE", "REFCLT", "", fNameIn) == "ZERO")
            {
                sUniqueId = sUniqueId.Substring(5, 2) + "00000";
            }

            // The 13-character reference is IDCLT followed by the unique part, e.g. "000042" +
            // "0012345" = "0000420012345". refClot.IDCLT keeps its 6-character value because
            // strings are immutable.
            sIDCLT += sUniqueId;

            refClot.CODE.REFCLT = sIDCLT;

            int iValNb = 0;

            // The first pass counts the VALIDj sections that have a non-empty IDVAL, so the array
            // can be sized exactly; at most five sections are looked at.
            for (int j = 1; j <= 5; j++)
            {
                if (CGlobal.ReadIni("VALID" + Convert.ToString(j), "IDVAL", "", fNameIn) != "") iValNb++;
            }

            int iVal = 0;

            // With no validator, VALIDS is not assigned at all.
            if (iValNb > 0)
            {
                refClot.VALIDS = new PmsEdiCdc.WebReference90.tVALIDSVALID[iValNb];

                // The second pass fills the array compactly in section order: if only VALID1 and
                // VALID4 have an IDVAL, they go to indexes 0 and 1. iVal is the next free slot.
                for (int j = 1; j <= 5; j++)
                {
                    if (CGlobal.ReadIni("VALID" + Convert.ToString(j), "IDVAL", "", fNameIn) != "")
                    {
                        refClot.VALIDS[iVal] = new PmsEdiCdc.WebReference90.tVALIDSVALID();

                        SetXmlValue(ref s, CGlobal.ReadIni("VALID" + Convert.ToString(j), "IDVAL", "", fNameIn));
                        refClot.VALIDS[iVal].IDVAL = s;

                        SetXmlValue(ref s, CGlobal.ReadIni("VALID" + Convert.ToString(j), "NOMVAL", "", fNameIn));
                        refClot.VALIDS[iVal].NOMVAL = s;

                        SetXmlValue(ref s, CGlobal.ReadIni("VALID" + Convert.ToString(j), "PREVAL", "", fNameIn));
                        refClot.VALIDS[iVal].PREVAL = s;

                        iVal++;
                    }
                }
            }
        }
        /// <summary>
        /// Same steps as SetTxtToRefClot90 for the WebReference100 types; see that method for the
        /// IDCLT, UNIQUEID and VALID rules.
        /// </summary>
        private static void SetTxtToRefClot100(string fNameIn, PmsEdiCdc.WebReference100.tREFCLOT refClot)
        {
            string s = "";

            refClot.AFF = new PmsEdiCdc.WebReference100.tAFF();
            refClot.AFF.IDAFF = CGlobal.ReadIni("CLOTURE", "IDAFF", "", fNameIn);

            SetXmlValue(ref s, CGlobal.ReadIni("CLOTURE", "NOMAFF", "", fNameIn));
            refClot.AFF.NOMAFF = s;

            string sIDCLT = "000000" + CGlobal.ReadIni("CLOTURE", "IDCLT", "", fNameIn);
            // Fixed 6-character client part, e.g. "7" gives "000007".
            sIDCLT = sIDCLT.Substring(sIDCLT.Length - 6, 6);
            refClot.IDCLT = sIDCLT;

            SetXmlValue(ref s, CGlobal.ReadIni("CLOTURE", "NOMCLT", "", fNameIn));
            refClot.NOMCLT = s;

            refClot.CODE = new PmsEdiCdc.WebReference100.tCODE();

            string sUniqueId = "0000000" + CGlobal.ReadIni("CLOTURE", "UNIQUEID", "", fNameIn);
            sUniqueId = sUniqueId.Substring(sUniqueId.Length - 7, 7);

            if (CGlobal.ReadIni("CLOTURE", "REFCLT", "", fNameIn) == "ZERO")
            {
                // ZERO mode: only the last two characters of the 7-character unique part survive,
                // followed by five zeros.
                sUniqueId = sUniqueId.Substring(5, 2) + "00000";
            }

            sIDCLT += sUniqueId;

            refClot.CODE.REFCLT = sIDCLT;

            int iValNb = 0;

            for (int j = 1; j <= 5; j++)
            {
                if (CGlobal.ReadIni("VALID" + Convert.ToString(j), "IDVAL", "", fNameIn) != "") iValNb++;
            }

            int iVal = 0;

            if (iValNb > 0)
            {
                // Sized from the first pass, so the compact second pass fills every slot.
                refClot.VALIDS = new PmsEdiCdc.WebReference100.tVALIDSVALID[iValNb];

                for (int j = 1; j <= 5; j++)
                {
                    if (CGlobal.ReadIni("VALID" + Convert.ToString(j), "IDVAL", "", fNameIn) != "")
                    {
                        refClot.VALIDS[iVal] = new PmsEdiCdc.WebReference100.tVALIDSVALID();

                        SetXmlValue(ref s, CGlobal.ReadIni("VALID" + Convert.ToString(j), "IDVAL", "", fNameIn));
                        refClot.VALIDS[iVal].IDVAL = s;

                        SetXmlValue(ref s, CGlobal.ReadIni("VALID" + Convert.ToString(j), "NOMVAL", "", fNameIn));
                        refClot.VALIDS[iVal].NOMVAL = s;

                        SetXmlValue(ref s, CGlobal.ReadIni("VALID" + Convert.ToString(j), "PREVAL", "", fNameIn));
                        refClot.VALIDS[iVal].PREVAL = s;

                        iVal++;
                    }
                }
            }
        }
        /// <summary>
        /// Same steps as SetTxtToRefClot90 for the WebReference11 types.
        /// </summary>
        private static void SetTxtToRefClot11(string fNameIn, PmsEdiCdc.WebReference11.tREFCLOT refClot)
        {
            string s = "";

            refClot.AFF = new PmsEdiCdc.WebReference11.tAFF();
            refClot.AFF.IDAFF = CGlobal.ReadIni("CLOTURE", "IDAFF", "", fNameIn);

            SetXmlValue(ref s, CGlobal.ReadIni("CLOTURE", "NOMAFF", "", fNameIn));
            refClot.AFF.NOMAFF = s;

            string sIDCLT = "000000" + CGlobal.ReadIni("CLOTURE", "IDCLT", "", fNameIn);
            sIDCLT = sIDCLT.Substring(sIDCLT.Length - 6, 6);
            refClot.IDCLT = sIDCLT;

            SetXmlValue(ref s, CGlobal.ReadIni("CLOTURE", "NOMCLT", "", fNameIn));
            refClot.NOMCLT = s;

            refClot.CODE = new PmsEdiCdc.WebReference11.tCODE();

            string sUniqueId = "0000000" + CGlobal.ReadIni("CLOTURE", "UNIQUEID", "", fNameIn);
            sUniqueId = sUniqueId.Substring(sUniqueId.Length - 7, 7);

            // Same ZERO rule as the other two schemas, e.g. "0012345" gives "4500000".
            if (CGlobal.ReadIni("CLOTURE", "REFCLT", "", fNameIn) == "ZERO")
            {
                sUniqueId = sUniqueId.Substring(5, 2) + "00000";
            }

            sIDCLT += sUniqueId;

            refClot.CODE.REFCLT = sIDCLT;

            int iValNb = 0;

            for (int j = 1; j <= 5; j++)
            {
                if (CGlobal.ReadIni("VALID" + Convert.ToString(j), "IDVAL", "", fNameIn) != "") iValNb++;
            }

            int iVal = 0;

            if (iValNb > 0)
            {
                // Exact-size array from the count of VALIDj sections that have an IDVAL.
                refClot.VALIDS = new PmsEdiCdc.WebReference11.tVALIDSVALID[iValNb];

                for (int j = 1; j <= 5; j++)
                {
                    if (CGlobal.ReadIni("VALID" + Convert.ToString(j), "IDVAL", "", fNameIn) != "")
                    {
                        refClot.VALIDS[iVal] = new PmsEdiCdc.WebReference11.tVALIDSVALID();

                        SetXmlValue(ref s, CGlobal.ReadIni("VALID" + Convert.ToString(j), "IDVAL", "", fNameIn));
                        refClot.VALIDS[iVal].IDVAL = s;

                        SetXmlValue(ref s, CGlobal.ReadIni("VALID" + Convert.ToString(j), "NOMVAL", "", fNameIn));
                        refClot.VALIDS[iVal].NOMVAL = s;

                        SetXmlValue(ref s, CGlobal.ReadIni("VALID" + Convert.ToString(j), "PREVAL", "", fNameIn));
                        refClot.VALIDS[iVal].PREVAL = s;

                        iVal++;
                    }
                }
            }
        }
        #endregion

        #endregion
    }
}
