/*
 * Builds the 2007 and 2008 transfer-request XML files from the same flat input file as the 2009
 * builder, and holds two length-capping SetXmlValue overloads. Each builder reads the header from
 * DEMANDE_VIREMENT, each recipient from DESTINATAIREn and an optional case party and address from
 * AFFAIRE. It fills a serializable object, drops the affaire when none of its parts was given, and
 * writes the result to the input path with .TXT replaced by .xml. The 2007 builder fills the older
 * Virement type with one flat bank-detail block per recipient. The 2008 builder fills
 * Virement_TypeV3, tagged V3, with separate optional IBAN and RIB blocks.
 */
using System;
using System.IO;
using System.Xml;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Text;
using System.Windows.Forms;
using System.Reflection;
using PlaneteMessageV4;
using System.Security.Cryptography;

namespace PmsEdiCdc
{
    public partial class CMain
    {
        /// <summary>
        /// Copies txtValue into xmlField, cut to maxLength characters, e.g. "ABCDEFG" with 5 gives
        /// "ABCDE"; an empty string sets the field to null.
        /// </summary>
        static void SetXmlValue(ref string xmlField, string txtValue, int maxLength)
        {
            if (txtValue != "")
            {
                xmlField = txtValue;
                if (xmlField.Length > maxLength) xmlField = xmlField.Substring(0, maxLength);
            }
            else xmlField = null;
        }

        /// <summary>
        /// Caps the value at 32 characters unless bsupTrenteDeux is true: a 40-character value
        /// becomes its first 32 when the flag is false and stays whole when it is true. Empty input
        /// sets the field to null.
        /// </summary>
        static void SetXmlValue(ref string xmlField, string txtValue, bool bsupTrenteDeux)
        {
            if (txtValue != "")
            {
                if (txtValue.Length > 32 && !bsupTrenteDeux) xmlField = txtValue.Substring(0, 32);
                else xmlField = txtValue;
            }
            else xmlField = null;
        }


        /// <summary>
        /// Builds the 2007 request as a Virement. Unlike the later schemas, it sets no version tag,
        /// gives every recipient an iban block, and writes an address without an ISO country code.
        /// </summary>
        public static void execVRTDEM2XML2007(string fNameTxt)
        {

            //2007
            string textExp = "";
            Virement vrt = new Virement();
            //infos virement
            SetXmlValue(ref textExp, CGlobal.ReadIni("DEMANDE_VIREMENT", "MONTANT", "", fNameTxt));
            vrt.montant = CGlobal.StringToDecimal(textExp);

            // LIBELLE bypasses SetXmlValue and is stored exactly as read.
            vrt.libelle = CGlobal.ReadIni("DEMANDE_VIREMENT", "LIBELLE", "", fNameTxt);

            SetXmlValue(ref textExp, CGlobal.ReadIni("DEMANDE_VIREMENT", "DATE", "", fNameTxt));
            vrt.date = Convert.ToDateTime(textExp);

            SetXmlValue(ref vrt.cd_sages, CGlobal.ReadIni("DEMANDE_VIREMENT", "CD_SAGES", "", fNameTxt));
            SetXmlValue(ref vrt.nom_affaire, CGlobal.ReadIni("DEMANDE_VIREMENT", "NOM_AFFAIRE", "", fNameTxt));
            SetXmlValue(ref vrt.numero_compte, CGlobal.ReadIni("DEMANDE_VIREMENT", "NUMERO_COMPTE", "", fNameTxt));
            SetXmlValue(ref vrt.responsable, CGlobal.ReadIni("DEMANDE_VIREMENT", "RESPONSABLE", "", fNameTxt));

            textExp = CGlobal.ReadIni("DEMANDE_VIREMENT", "MEMO", "", fNameTxt);
            // § marks line breaks in the one-line INI memo; they become newlines here.
            textExp = textExp.Replace("§", "\n");
            SetXmlValue(ref vrt.memo, textExp);

            //Destinataires
            int nbr_dest = 0;
            // An absent or non-numeric NDESTINATAIRE makes Convert.ToInt32 throw, and the catch
            // leaves nbr_dest at 0, so no recipients are built.
            try
            {
                nbr_dest = Convert.ToInt32(CGlobal.ReadIni("DEMANDE_VIREMENT", "NDESTINATAIRE", "", fNameTxt));
            }
            catch { }

            if (nbr_dest > 0)
            {
                vrt.destinataire = new Destinataire_Type[nbr_dest];
                // Recipient i is read from section DESTINATAIREi and stored at index i-1.
                for (int i = 1; i <= nbr_dest; ++i)
                {
                    string param_dest = "DESTINATAIRE" + i.ToString();
                    vrt.destinataire[i-1] = new Destinataire_Type();
                    SetXmlValue(ref vrt.destinataire[i-1].type_transaction, CGlobal.ReadIni(param_dest, "TYPE_TRANSACTION", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].structure_destinataire, CGlobal.ReadIni(param_dest, "STRUCTURE_DESTINATAIRE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].identifiant_destinataire, CGlobal.ReadIni(param_dest, "IDENTIFIANT_DESTINATAIRE", "", fNameTxt));
                    vrt.destinataire[i-1].montant = CGlobal.StringToDecimal(CGlobal.ReadIni(param_dest, "MONTANT", "", fNameTxt));
                    // Forces montant into the XML even when it is zero.
                    vrt.destinataire[i-1].montantSpecified = true;
                    // The 2007 iban block is created for every recipient and carries all the RIB
                    // parts plus bank, branch and holder; CODE_BBAN and CODE_BIC are not read
                    // here.
                    vrt.destinataire[i-1].iban = new Iban_Type();
                    SetXmlValue(ref vrt.destinataire[i-1].iban.code_pays, CGlobal.ReadIni(param_dest, "CODE_PAYS", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].iban.code_controle, CGlobal.ReadIni(param_dest, "CODE_CONTROLE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].iban.code_banque, CGlobal.ReadIni(param_dest, "CODE_BANQUE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].iban.code_guichet, CGlobal.ReadIni(param_dest, "CODE_GUICHET", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].iban.no_compte, CGlobal.ReadIni(param_dest, "NO_COMPTE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].iban.cle_rib, CGlobal.ReadIni(param_dest, "CLE_RIB", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].iban.banque, CGlobal.ReadIni(param_dest, "BANQUE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].iban.agence, CGlobal.ReadIni(param_dest, "AGENCE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].iban.titulaire, CGlobal.ReadIni(param_dest, "TITULAIRE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i-1].libelle, CGlobal.ReadIni(param_dest, "LIBELLE", "", fNameTxt));
                }
            }

            //infos cote affaire
            vrt.affaire = new Affaire_Type();

            //partie nom prenom
            bool isnull = true;

            // isnull stays true unless NOM, RAISON_SOCIALE or VOIE is present; affaire is then set
            // back to null before serializing.
            if (CGlobal.ReadIni("AFFAIRE", "NOM", "", fNameTxt) != "")
            {
                isnull = false;
                vrt.affaire.personne_physique = new Personne_Physique_Type();
                SetXmlValue(ref vrt.affaire.personne_physique.civilite, CGlobal.ReadIni("AFFAIRE", "CIVILITE", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.personne_physique.nom, CGlobal.ReadIni("AFFAIRE", "NOM", "", fNameTxt));
                int nbr_prenom = 0;
                try { nbr_prenom = Convert.ToInt32(CGlobal.ReadIni("AFFAIRE", "NPRENOM", "", fNameTxt)); }
                catch { }
                if (nbr_prenom > 0)
                {
                    vrt.affaire.personne_physique.prenom = new Prenom_Etat_Civil_Type[nbr_prenom];
                    for (int i = 1; i <= nbr_prenom; ++i)
                    {
                        vrt.affaire.personne_physique.prenom[i - 1] = new Prenom_Etat_Civil_Type();
                        // numero is the 1-based index as text, e.g. "2" for PRENOM2.
                        vrt.affaire.personne_physique.prenom[i - 1].numero = i.ToString();
                        SetXmlValue(ref vrt.affaire.personne_physique.prenom[i - 1].prenom, CGlobal.ReadIni("AFFAIRE", "PRENOM" + i.ToString(), "", fNameTxt));
                    }
                }
            }

            //partie raison sociale
            if (CGlobal.ReadIni("AFFAIRE", "RAISON_SOCIALE", "", fNameTxt) != "")
            {
                isnull = false;
                vrt.affaire.personne_morale = new Personne_Morale_Type();
                SetXmlValue(ref vrt.affaire.personne_morale.raison_sociale, CGlobal.ReadIni("AFFAIRE", "RAISON_SOCIALE", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.personne_morale.immatriculation, CGlobal.ReadIni("AFFAIRE", "IMMATRICULATION", "", fNameTxt));
            }
            // The address block is keyed on VOIE only.
            if (CGlobal.ReadIni("AFFAIRE", "VOIE", "", fNameTxt) != "")
            {
                isnull = false;
                vrt.affaire.adresse = new Adresse_Type();
                SetXmlValue(ref vrt.affaire.adresse.ligne2, CGlobal.ReadIni("AFFAIRE", "LIGNE2", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.ligne3, CGlobal.ReadIni("AFFAIRE", "LIGNE3", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.voie_numero, CGlobal.ReadIni("AFFAIRE", "VOIE_NUMERO", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.voie_extension, CGlobal.ReadIni("AFFAIRE", "VOIE_EXTENSION", "", fNameTxt));
                string vtype = CGlobal.ReadIni("AFFAIRE", "VOIE_TYPE", "", fNameTxt);
                Assembly newAssembly = Assembly.GetExecutingAssembly();
                XmlSerializer cSerializer = new XmlSerializer(typeof(type_voie));
                type_voie voietype;
                // The using block closes the resource stream once the street-type table has been
                // read.
                using (Stream resourceFileStream = newAssembly.GetManifestResourceStream("PmsEdiCdc.voie.xml"))
                    voietype = (type_voie)cSerializer.Deserialize(resourceFileStream);
                // Labels must match exactly. The last matching entry wins, and no match leaves
                // voie_typeSpecified false so no street type is written. Enum.Parse throws if the
                // matched code is not an Enum_Type_Voies name.
                for (int i = 0; i < voietype.Items.GetLength(0); i++)
                {
                    if (vtype == voietype.Items[i].lib)
                    {
                        vrt.affaire.adresse.voie_typeSpecified = true;
                        vrt.affaire.adresse.voie_type = (Enum_Type_Voies)Enum.Parse(typeof(Enum_Type_Voies), voietype.Items[i].code);
                    }
                }
                SetXmlValue(ref vrt.affaire.adresse.voie, CGlobal.ReadIni("AFFAIRE", "VOIE", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.lieu_dit, CGlobal.ReadIni("AFFAIRE", "LIEU_DIT", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.code_postal, CGlobal.ReadIni("AFFAIRE", "CODE_POSTAL", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.localite, CGlobal.ReadIni("AFFAIRE", "LOCALITE", "", fNameTxt));
                // The 2007 address stops at libelle_pays; CODE_ISO_PAYS is not read.
                SetXmlValue(ref vrt.affaire.adresse.libelle_pays, CGlobal.ReadIni("AFFAIRE", "PAYS", "", fNameTxt));
            }
            if (isnull) vrt.affaire = null;

            //sauvegardage de XML
            XmlSerializer xMLSerializer = new XmlSerializer(typeof(Virement));
            string newFname = fNameTxt;
            // VRT01.TXT becomes VRT01.xml; a name that does not end in .TXT just gets .xml
            // appended.
            if (newFname.ToUpper().EndsWith(".TXT")) newFname = newFname.Substring(0, newFname.Length - 4);
            newFname = newFname + ".xml";
            // The using blocks close the writer and the file even if Serialize throws;
            // FileMode.Create overwrites an existing file.
            using (Stream fileStream = new FileStream(newFname, FileMode.Create))
            using (XmlWriter writer = new XmlTextWriter(fileStream, new UTF8Encoding()))
            {
                xMLSerializer.Serialize(writer, vrt);
                writer.Close();
            }

        }

        /// <summary>
        /// Builds the 2008 request as a Virement_TypeV3 tagged V3. It follows execVRTDEM2XML2009
        /// step for step apart from that tag, but it disposes its streams with using blocks.
        /// </summary>
        public static void execVRTDEM2XML2008(string fNameTxt)
        {

            //2008
            string textExp = "";
            Virement_TypeV3 vrt = new Virement_TypeV3();
            //spec
            vrt.numero_version = "V3";

            //infos virement
            SetXmlValue(ref textExp, CGlobal.ReadIni("DEMANDE_VIREMENT", "MONTANT", "", fNameTxt));
            vrt.montant = CGlobal.StringToDecimal(textExp);

            vrt.libelle = CGlobal.ReadIni("DEMANDE_VIREMENT", "LIBELLE", "", fNameTxt);

            SetXmlValue(ref textExp, CGlobal.ReadIni("DEMANDE_VIREMENT", "DATE", "", fNameTxt));
            vrt.date = Convert.ToDateTime(textExp);

            SetXmlValue(ref vrt.cd_sages, CGlobal.ReadIni("DEMANDE_VIREMENT", "CD_SAGES", "", fNameTxt));
            SetXmlValue(ref vrt.nom_affaire, CGlobal.ReadIni("DEMANDE_VIREMENT", "NOM_AFFAIRE", "", fNameTxt));
            SetXmlValue(ref vrt.numero_compte, CGlobal.ReadIni("DEMANDE_VIREMENT", "NUMERO_COMPTE", "", fNameTxt));
            SetXmlValue(ref vrt.responsable, CGlobal.ReadIni("DEMANDE_VIREMENT", "RESPONSABLE", "", fNameTxt));

            textExp = CGlobal.ReadIni("DEMANDE_VIREMENT", "MEMO", "", fNameTxt);
            // Turns the § markers in the stored memo back into newlines.
            textExp = textExp.Replace("§", "\n");
            SetXmlValue(ref vrt.memo, textExp);

            //Destinataires
            int nbr_dest = 0;
            try
            {
                // A missing or bad count falls back to 0 through the empty catch.
                nbr_dest = Convert.ToInt32(CGlobal.ReadIni("DEMANDE_VIREMENT", "NDESTINATAIRE", "", fNameTxt));
            }
            catch { }

            if (nbr_dest > 0)
            {
                vrt.destinataire = new Destinataire_TypeV3[nbr_dest];
                for (int i = 1; i <= nbr_dest; ++i)
                {
                    string param_dest = "DESTINATAIRE" + i.ToString();
                    vrt.destinataire[i - 1] = new Destinataire_TypeV3();
                    SetXmlValue(ref vrt.destinataire[i - 1].type_transaction, CGlobal.ReadIni(param_dest, "TYPE_TRANSACTION", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i - 1].structure_destinataire, CGlobal.ReadIni(param_dest, "STRUCTURE_DESTINATAIRE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i - 1].identifiant_destinataire, CGlobal.ReadIni(param_dest, "IDENTIFIANT_DESTINATAIRE", "", fNameTxt));
                    vrt.destinataire[i - 1].montant = CGlobal.StringToDecimal(CGlobal.ReadIni(param_dest, "MONTANT", "", fNameTxt));
                    // Keeps a zero recipient amount in the XML.
                    vrt.destinataire[i - 1].montantSpecified = true;
                    SetXmlValue(ref vrt.destinataire[i - 1].libelle, CGlobal.ReadIni(param_dest, "LIBELLE", "", fNameTxt));

                    // The compte block always exists; the IBAN and RIB blocks inside it are
                    // optional.
                    vrt.destinataire[i - 1].compte = new compte_TypeV3();
                    SetXmlValue(ref vrt.destinataire[i - 1].compte.banque, CGlobal.ReadIni(param_dest, "BANQUE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i - 1].compte.agence, CGlobal.ReadIni(param_dest, "AGENCE", "", fNameTxt));
                    SetXmlValue(ref vrt.destinataire[i - 1].compte.titulaire, CGlobal.ReadIni(param_dest, "TITULAIRE", "", fNameTxt));

                    // The IBAN block is built only when CODE_BBAN is set.
                    if (CGlobal.ReadIni(param_dest, "CODE_BBAN", "", fNameTxt) != "")
                    {
                        vrt.destinataire[i - 1].compte.IBAN = new Iban_TypeV3();
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.IBAN.code_BBAN, CGlobal.ReadIni(param_dest, "CODE_BBAN", "", fNameTxt));
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.IBAN.codeBIC, CGlobal.ReadIni(param_dest, "CODE_BIC", "", fNameTxt));
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.IBAN.code_pays, CGlobal.ReadIni(param_dest, "CODE_PAYS", "", fNameTxt));
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.IBAN.code_controle, CGlobal.ReadIni(param_dest, "CODE_CONTROLE", "", fNameTxt));
                    }
                    // The RIB block is built only when NO_COMPTE is set. This is independent of
                    // the IBAN test, so both blocks can appear and then both receive CODE_PAYS and
                    // CODE_CONTROLE.
                    if (CGlobal.ReadIni(param_dest, "NO_COMPTE", "", fNameTxt) != "")
                    {
                        vrt.destinataire[i - 1].compte.RIB = new RIB_TypeV3();
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.RIB.code_pays, CGlobal.ReadIni(param_dest, "CODE_PAYS", "", fNameTxt));
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.RIB.code_controle, CGlobal.ReadIni(param_dest, "CODE_CONTROLE", "", fNameTxt));
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.RIB.code_banque, CGlobal.ReadIni(param_dest, "CODE_BANQUE", "", fNameTxt));
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.RIB.code_guichet, CGlobal.ReadIni(param_dest, "CODE_GUICHET", "", fNameTxt));
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.RIB.no_compte, CGlobal.ReadIni(param_dest, "NO_COMPTE", "", fNameTxt));
                        SetXmlValue(ref vrt.destinataire[i - 1].compte.RIB.cle_rib, CGlobal.ReadIni(param_dest, "CLE_RIB", "", fNameTxt));
                    }
                }
            }

            //infos cote affaire
            vrt.affaire = new Affaire_TypeV3();

            //partie nom prenom
            bool isnull = true;

            // NOM triggers the natural-person block; isnull tracks whether any part of the affaire
            // was filled.
            if (CGlobal.ReadIni("AFFAIRE", "NOM", "", fNameTxt) != "")
            {
                isnull = false;
                vrt.affaire.personne_physique = new Personne_Physique_TypeV3();
                SetXmlValue(ref vrt.affaire.personne_physique.civilite, CGlobal.ReadIni("AFFAIRE", "CIVILITE", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.personne_physique.nom, CGlobal.ReadIni("AFFAIRE", "NOM", "", fNameTxt));
                int nbr_prenom = 0;
                try { nbr_prenom = Convert.ToInt32(CGlobal.ReadIni("AFFAIRE", "NPRENOM", "", fNameTxt)); }
                catch { }
                if (nbr_prenom > 0)
                {
                    vrt.affaire.personne_physique.prenom = new Prenom_Etat_Civil_Type[nbr_prenom];
                    for (int i = 1; i <= nbr_prenom; ++i)
                    {
                        vrt.affaire.personne_physique.prenom[i - 1] = new Prenom_Etat_Civil_Type();
                        // numero holds the 1-based position of the first name as text.
                        vrt.affaire.personne_physique.prenom[i - 1].numero = i.ToString();
                        SetXmlValue(ref vrt.affaire.personne_physique.prenom[i - 1].prenom, CGlobal.ReadIni("AFFAIRE", "PRENOM" + i.ToString(), "", fNameTxt));
                    }
                }
            }

            //partie raison sociale
            if (CGlobal.ReadIni("AFFAIRE", "RAISON_SOCIALE", "", fNameTxt) != "")
            {
                isnull = false;
                vrt.affaire.personne_morale = new Personne_Morale_TypeV3();
                SetXmlValue(ref vrt.affaire.personne_morale.raison_sociale, CGlobal.ReadIni("AFFAIRE", "RAISON_SOCIALE", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.personne_morale.immatriculation, CGlobal.ReadIni("AFFAIRE", "IMMATRICULATION", "", fNameTxt));
            }
            // As in 2007, the address block depends on VOIE alone.
            if (CGlobal.ReadIni("AFFAIRE", "VOIE", "", fNameTxt) != "")
            {
                isnull = false;
                vrt.affaire.adresse = new Adresse_TypeV3();
                SetXmlValue(ref vrt.affaire.adresse.ligne2, CGlobal.ReadIni("AFFAIRE", "LIGNE2", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.ligne3, CGlobal.ReadIni("AFFAIRE", "LIGNE3", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.voie_numero, CGlobal.ReadIni("AFFAIRE", "VOIE_NUMERO", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.voie_extension, CGlobal.ReadIni("AFFAIRE", "VOIE_EXTENSION", "", fNameTxt));
                string vtype = CGlobal.ReadIni("AFFAIRE", "VOIE_TYPE", "", fNameTxt);
                Assembly newAssembly = Assembly.GetExecutingAssembly();
                XmlSerializer cSerializer = new XmlSerializer(typeof(type_voie));
                type_voie voietype;
                // The using block closes the embedded street-type resource after it is
                // deserialized.
                using (Stream resourceFileStream = newAssembly.GetManifestResourceStream("PmsEdiCdc.voie.xml"))
                    voietype = (type_voie)cSerializer.Deserialize(resourceFileStream);
                for (int i = 0; i < voietype.Items.GetLength(0); i++)
                {
                    // Exact label match; the last match wins, and no match leaves the street type
                    // out.
                    if (vtype == voietype.Items[i].lib)
                    {
                        vrt.affaire.adresse.voie_typeSpecified = true;
                        vrt.affaire.adresse.voie_type = (Enum_Type_Voies)Enum.Parse(typeof(Enum_Type_Voies), voietype.Items[i].code);
                    }
                }
                SetXmlValue(ref vrt.affaire.adresse.voie, CGlobal.ReadIni("AFFAIRE", "VOIE", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.lieu_dit, CGlobal.ReadIni("AFFAIRE", "LIEU_DIT", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.code_postal, CGlobal.ReadIni("AFFAIRE", "CODE_POSTAL", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.localite, CGlobal.ReadIni("AFFAIRE", "LOCALITE", "", fNameTxt));
                SetXmlValue(ref vrt.affaire.adresse.libelle_pays, CGlobal.ReadIni("AFFAIRE", "PAYS", "", fNameTxt));
                // Unlike 2007, the V3 address also carries code_iso_pays.
                SetXmlValue(ref vrt.affaire.adresse.code_iso_pays, CGlobal.ReadIni("AFFAIRE", "CODE_ISO_PAYS", "", fNameTxt));
            }
            // Drops the affaire when none of its three parts was given.
            if (isnull) vrt.affaire = null;

            //sauvegardage de XML
            XmlSerializer xMLSerializer = new XmlSerializer(typeof(Virement_TypeV3));
            string newFname = fNameTxt;
            if (newFname.ToUpper().EndsWith(".TXT")) newFname = newFname.Substring(0, newFname.Length - 4);
            newFname = newFname + ".xml";
            // The output path rule and the overwrite behaviour are the same as in
            // execVRTDEM2XML2007.
            using (Stream fileStream = new FileStream(newFname, FileMode.Create))
            using (XmlWriter writer = new XmlTextWriter(fileStream, new UTF8Encoding()))
            {
                xMLSerializer.Serialize(writer, vrt);
                writer.Close();
            }

        }
    }
}
