/*
 * Converts INI-style text files into XML documents. execINSPEC_TXT2XML reads an accounting export
 * from section EXPORT, a header from ENTETE and numbered sections VALEUR1 to VALEURn. It builds an
 * exportcomptable object, hands it to the serializer class, and records OK or ERR in section EXE
 * of the same text file. TxtToXml picks a builder from the shared sVersionCDC and the operation
 * code, and returns the path of the XML file produced. The TxtToClotXml builders fill origin and
 * destination account blocks, two dates, a currency and a reference block. They then write the XML
 * next to the text file. Every value is read through CGlobal.ReadIni and passed through
 * SetXmlValue.
 */
using System;
using System.Windows.Forms;
using Mangusta.Tokens;
using MangustaLib;
using System.Xml.Schema;
using System.Xml;
using System.IO;
using System.Net.Security;
using System.Net.Sockets;
using System.Xml.Serialization;
using System.Text;

namespace PmsEdiCdc
{
    public partial class CMain
    {
		#region execINSPEC_TXT2XML
        /// <summary>
        /// Converti un txt INSPEC en xml
        /// </summary>
        /// <param name="fNameTxt"></param>
        public static void execINSPEC_TXT2XML(string fNameTxt)
        {

            // Filled from sections EXPORT, ENTETE and VALEUR1 to VALEURn of the text file, then
            // serialized in one step at the end.
            exportcomptable objExportcomptable = new exportcomptable();

            string sTxtFind = "";
            int iNbItemsFind = 0;
            // One buffer is reused for every field. SetXmlValue receives it by reference, and each
            // value is copied out right after the call.
            string tmpStr = "";
            {
                #region compte rendu
                // This read is outside the try block. A failure here reaches the caller without
                // any EXERESULT entry being written.
                SetXmlValue(ref tmpStr, CGlobal.ReadIni("EXPORT", "DATEGENERATION", "", fNameTxt));
                objExportcomptable.dategeneration = tmpStr;
                #endregion

                try
                {

                    #region entete
                    // A single header entry is created. Its four values are read with the extra
                    // true argument, and a null result becomes an empty string.
                    objExportcomptable.entete = new PmsEdiCdc.exportcomptableEntete[1];
                    objExportcomptable.entete[0] = new PmsEdiCdc.exportcomptableEntete();

                    SetXmlValue(ref tmpStr, CGlobal.ReadIni("ENTETE", "CODECRPCEN", "", fNameTxt), true);
                    objExportcomptable.entete[0].codecrpcen = tmpStr ?? string.Empty;

                    SetXmlValue(ref tmpStr, CGlobal.ReadIni("ENTETE", "DATEGENERATION", "", fNameTxt), true);
                    objExportcomptable.entete[0].dategeneration = tmpStr ?? string.Empty;

                    SetXmlValue(ref tmpStr, CGlobal.ReadIni("ENTETE", "IDENTIFIANTCSN", "", fNameTxt), true);
                    objExportcomptable.entete[0].identifiantcsn = tmpStr ?? string.Empty;

                    SetXmlValue(ref tmpStr, CGlobal.ReadIni("ENTETE", "RAISONSOCIALE", "", fNameTxt), true);
                    objExportcomptable.entete[0].raisonsociale = tmpStr ?? string.Empty;
                    #endregion

                    #region details
                    // The count defaults to 75 when NBVARIABLES is absent. A non-numeric value
                    // makes Convert.ToInt32 throw FormatException, which the catch below turns
                    // into "ERR".
                    iNbItemsFind = Convert.ToInt32(CGlobal.ReadIni("EXPORT", "NBVARIABLES", "75", fNameTxt));

                    // With a count of zero or less, the variable array stays null and the loop
                    // body never runs, so the export holds no variables.
                    if (iNbItemsFind > 0)
                        objExportcomptable.variable = new PmsEdiCdc.exportcomptableVariable[iNbItemsFind];

                    for (int i = 0; i < iNbItemsFind; i++)
                    {
                        // Sections are numbered from 1 while the array is indexed from 0. With the
                        // default count of 75, i = 0 reads section "VALEUR1" and i = 74 reads
                        // "VALEUR75".
                        sTxtFind = "VALEUR" + (i + 1).ToString();

                        objExportcomptable.variable[i] = new PmsEdiCdc.exportcomptableVariable();

                        // INDEX is copied as read, without passing through SetXmlValue.
                        objExportcomptable.variable[i].index = CGlobal.ReadIni(sTxtFind, "INDEX", "", fNameTxt);

                        SetXmlValue(ref tmpStr, CGlobal.ReadIni(sTxtFind, "NOM", "", fNameTxt), true);
                        objExportcomptable.variable[i].nom = tmpStr;

                        // DATA is read once and stored in exactly one of four fields, chosen by
                        // ITEM. Any ITEM other than ENTIER, DATE, EUROS or TEXTE leaves all four
                        // fields unset for that variable.
                        SetXmlValue(ref tmpStr, CGlobal.ReadIni(sTxtFind, "DATA", "", fNameTxt), true);
                        switch (CGlobal.ReadIni(sTxtFind, "ITEM", "", fNameTxt))
                        {
                            case "ENTIER":
                                objExportcomptable.variable[i].entier = tmpStr;
                                break;
                            case "DATE":
                                objExportcomptable.variable[i].date = tmpStr;
                                break;
                            case "EUROS":
                                objExportcomptable.variable[i].euros = tmpStr;
                                break;
                            case "TEXTE":
                                objExportcomptable.variable[i].texte = tmpStr;
                                break;
                        }
                    }
                    #endregion

                    #region serialisation
                    // serializer writes the object using the text file's path. The result keys
                    // below are written only after it returns, so a write failure lands in the
                    // catch.
                    serializer serial = new serializer();
                    serial.serialize(fNameTxt, objExportcomptable);
                    // Emptying EXEERR and ERRCLASS on success replaces any values an earlier run
                    // left in the same file.
                    CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                    CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                    CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
                    #endregion
                }
                catch (Exception ex)
                {
                    // Any failure after the first date read is recorded as "ERR" with the
                    // exception message. ERRCLASS stays empty here, unlike in the authorization
                    // methods.
                    CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
                    CGlobal.WriteIni("EXE", "EXEERR", ex.Message, fNameTxt);
                    CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
                }

            }
        }
        #endregion
        /// <summary>
        /// Transforme le Txt en xml
        /// </summary>
        /// <param name="sCodeOp">CLOTURE ou ETATCLOTURE</param>
        /// <param name="fNameResult">emplacement du fichier txt</param>
        /// <returns>emplacement du fichier xml</returns>
        public static string TxtToXml(string sCodeOp, string fNameResult)
        {
            // Stays empty for an unknown version, so callers receive "" instead of a path.
            string fNameXml = "";

            // Versions 8.4 and 8.5 always use the Vrt builder. From 9.0 on, the operation code
            // chooses between a closing document and a Vrt document.
            switch (sVersionCDC)
            {
                case "8.4":
                    fNameXml = TxtToVrtXml84(fNameResult);
                    break;
                case "8.5":
                    fNameXml = TxtToVrtXml85(fNameResult);
                    break;
                case "9.0":
                    // The comparison is exact and case-sensitive. "CLOTURE" and "ETATCLOTURE"
                    // build a closing document, while "cloture" or any other code builds a Vrt
                    // document.
                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                        fNameXml = TxtToClotXml90(fNameResult);
                    else
                        fNameXml = TxtToVrtXml90(fNameResult);
                    break;
                case "10.0":
                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                        fNameXml = TxtToClotXml100(fNameResult);
                    else
                        fNameXml = TxtToVrtXml100(fNameResult);
                    break;
                case "11.0":
                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                        fNameXml = TxtToClotXml11(fNameResult);
                    else
                        fNameXml = TxtToVrtXml11(fNameResult);
                    break;
                case "11.5":
                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                        fNameXml = TxtToClotXml115(fNameResult);
                    else
                        fNameXml = TxtToVrtXml115(fNameResult);
                    break;
                case "12.0":
                    if (sCodeOp == "CLOTURE" || sCodeOp == "ETATCLOTURE")
                        fNameXml = TxtToClotXml120(fNameResult);
                    else
                        fNameXml = TxtToVrtXml120(fNameResult);
                    break;
                default :
                    break;
            }

            return fNameXml;
        }
        #region TxtToXml
        /// <summary>
        /// Génère un clotTing Xml (CENTER v9.0) à partir d'un TXT
        /// </summary>
        /// <param name="fNameTxt">Emplacement du fichier TXT</param>
        /// <returns>Emplacement du fichier XML</returns>
        public static string TxtToClotXml90(string fNameTxt)
        {
            // Shared buffer for every field read below. Each value is assigned before the next
            // read overwrites it.
            string txt = "";

            // The closing document is filled top-down: origin account, destination account, dates,
            // currency, then the reference block.
            PmsEdiCdc.WebReference90.tCLOTURE objClotXml = new PmsEdiCdc.WebReference90.tCLOTURE();

            #region Origine_Clot
            objClotXml.ORIGINE_CLOT = new PmsEdiCdc.WebReference90.tCLOTUREORIGINE_CLOT();

            // The account object has to exist before its fields are set. All keys in this block
            // come from section ORIGINE with an empty default.
            objClotXml.ORIGINE_CLOT.CPTO = new PmsEdiCdc.WebReference90.tCPT();

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "BBAN", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.BBAN = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CBQ", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CBQ = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CGU", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CGU = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CPT", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CPT = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CLERIB", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CLERIB = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "Titulaire", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.Titulaire = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "Nom", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.Nom = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "Adresse", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.Adresse = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CodePays", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CodePays = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "AdresseBq", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.AdresseBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CodePaysBq", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CodePaysBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "NomBq", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.NomBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CPY", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CPY = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CTR", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CTR = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CodeBic", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CodeBic = txt;
            #endregion

            #region dest_clot
            // The destination block reads the same fifteen keys as the origin block, from section
            // DEST instead of ORIGINE.
            objClotXml.DEST_CLOT = new PmsEdiCdc.WebReference90.tCLOTUREDEST_CLOT();

            // Uses the same tCPT account type as the origin block.
            objClotXml.DEST_CLOT.CPTDEST = new PmsEdiCdc.WebReference90.tCPT();

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "BBAN", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.BBAN = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CBQ", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CBQ = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CGU", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CGU = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CPT", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CPT = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CLERIB", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CLERIB = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "Titulaire", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.Titulaire = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "Nom", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.Nom = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "Adresse", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.Adresse = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CodePays", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CodePays = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "AdresseBq", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.AdresseBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CodePaysBq", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CodePaysBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "NomBq", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.NomBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CPY", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CPY = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CTR", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CTR = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CodeBic", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CodeBic = txt;
            #endregion

            // The key is DTCREA in the text file, but the field is DTCREAT. Convert.ToDateTime
            // parses with the current culture. Text it cannot parse throws FormatException, which
            // this method does not catch, so it reaches the caller of TxtToXml.
            SetXmlValue(ref txt, CGlobal.ReadIni("CLOTURE", "DTCREA", "", fNameTxt));
            objClotXml.DTCREAT = Convert.ToDateTime(txt);

            // The effective date follows the same parsing rule as the creation date.
            SetXmlValue(ref txt, CGlobal.ReadIni("CLOTURE", "DTEFFET", "", fNameTxt));
            objClotXml.DTEFFET = Convert.ToDateTime(txt);

            // The currency defaults to "EUR" when the key is absent.
            SetXmlValue(ref txt, CGlobal.ReadIni("CLOTURE", "DEVISE", "EUR", fNameTxt));
            objClotXml.DEVISE = txt;

            // LIBS is explicitly set to null, so no label lines are sent.
            objClotXml.LIBS = null;

            // The reference block is created here because SetTxtToRefClot90 receives it and fills
            // it from the same text file.
            objClotXml.REFCLOT = new PmsEdiCdc.WebReference90.tREFCLOT();
            SetTxtToRefClot90(fNameTxt, objClotXml.REFCLOT);

            XmlSerializer oxmlserial = new XmlSerializer(typeof(PmsEdiCdc.WebReference90.tCLOTURE));

            // Same naming rule as the request copies: "clot.TXT" becomes "clot.xml", and any other
            // name gets ".xml" appended.
            string fNameXml = fNameTxt;
            if (fNameXml.ToUpper().EndsWith(".TXT"))
                fNameXml = fNameXml.Substring(0, fNameXml.Length - 4);
            fNameXml += ".xml";
            // The using blocks close the stream even when serialization throws. FileMode.Create
            // overwrites an earlier file with the same name.
            using (Stream oStream = new FileStream(fNameXml, FileMode.Create))
            using (System.Xml.XmlWriter oxmltwriter = new System.Xml.XmlTextWriter(oStream, new UTF8Encoding()))
            {
                oxmlserial.Serialize(oxmltwriter, objClotXml);
                oxmltwriter.Close();
            }
            // This path is what TxtToXml returns to its caller.
            return fNameXml;
        }

        /// <summary>
        /// Génère un clotTing Xml (CENTER v10.0) à partir d'un TXT
        /// </summary>
        /// <param name="fNameTxt">Emplacement du fichier TXT</param>
        /// <returns>Emplacement du fichier XML</returns>
        public static string TxtToClotXml100(string fNameTxt)
        {
            // Same shared-buffer pattern as the 9.0 builder.
            string txt = "";

            // Same as the 9.0 builder with the 10.0 proxy types. The dates are kept exactly as
            // parsed.
            PmsEdiCdc.WebReference100.tCLOTURE objClotXml = new PmsEdiCdc.WebReference100.tCLOTURE();

            #region Origine_Clot
            objClotXml.ORIGINE_CLOT = new PmsEdiCdc.WebReference100.tCLOTUREORIGINE_CLOT();

            // Origin account fields come from section ORIGINE, in the same key order as 9.0.
            objClotXml.ORIGINE_CLOT.CPTO = new PmsEdiCdc.WebReference100.tCPT();

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "BBAN", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.BBAN = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CBQ", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CBQ = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CGU", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CGU = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CPT", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CPT = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CLERIB", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CLERIB = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "Titulaire", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.Titulaire = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "Nom", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.Nom = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "Adresse", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.Adresse = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CodePays", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CodePays = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "AdresseBq", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.AdresseBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CodePaysBq", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CodePaysBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "NomBq", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.NomBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CPY", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CPY = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CTR", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CTR = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CodeBic", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CodeBic = txt;
            #endregion

            #region dest_clot
            objClotXml.DEST_CLOT = new PmsEdiCdc.WebReference100.tCLOTUREDEST_CLOT();

            // Destination account fields come from section DEST.
            objClotXml.DEST_CLOT.CPTDEST = new PmsEdiCdc.WebReference100.tCPT();

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "BBAN", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.BBAN = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CBQ", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CBQ = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CGU", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CGU = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CPT", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CPT = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CLERIB", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CLERIB = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "Titulaire", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.Titulaire = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "Nom", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.Nom = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "Adresse", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.Adresse = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CodePays", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CodePays = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "AdresseBq", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.AdresseBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CodePaysBq", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CodePaysBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "NomBq", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.NomBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CPY", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CPY = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CTR", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CTR = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CodeBic", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CodeBic = txt;
            #endregion

            // Same culture-dependent parsing as 9.0, with no time-zone conversion.
            SetXmlValue(ref txt, CGlobal.ReadIni("CLOTURE", "DTCREA", "", fNameTxt));
            objClotXml.DTCREAT = Convert.ToDateTime(txt);

            SetXmlValue(ref txt, CGlobal.ReadIni("CLOTURE", "DTEFFET", "", fNameTxt));
            objClotXml.DTEFFET = Convert.ToDateTime(txt);

            // Currency defaults to "EUR".
            SetXmlValue(ref txt, CGlobal.ReadIni("CLOTURE", "DEVISE", "EUR", fNameTxt));
            objClotXml.DEVISE = txt;

            objClotXml.LIBS = null;

            // Filled by SetTxtToRefClot100, the 10.0 counterpart of the 9.0 reference filler.
            objClotXml.REFCLOT = new PmsEdiCdc.WebReference100.tREFCLOT();
            SetTxtToRefClot100(fNameTxt, objClotXml.REFCLOT);

            XmlSerializer oxmlserial = new XmlSerializer(typeof(PmsEdiCdc.WebReference100.tCLOTURE));

            // Same ".txt" to ".xml" naming rule.
            string fNameXml = fNameTxt;
            if (fNameXml.ToUpper().EndsWith(".TXT"))
                fNameXml = fNameXml.Substring(0, fNameXml.Length - 4);
            fNameXml += ".xml";
            // Same overwrite-and-close behaviour as the 9.0 builder.
            using (Stream oStream = new FileStream(fNameXml, FileMode.Create))
            using (System.Xml.XmlWriter oxmltwriter = new System.Xml.XmlTextWriter(oStream, new UTF8Encoding()))
            {
                oxmlserial.Serialize(oxmltwriter, objClotXml);
                oxmltwriter.Close();
            }
            // Returned to TxtToXml.
            return fNameXml;
        }

        /// <summary>
        /// Génère un clotTing Xml (CENTER v11.0) à partir d'un TXT
        /// </summary>
        /// <param name="fNameTxt">Emplacement du fichier TXT</param>
        /// <returns>Emplacement du fichier XML</returns>
        public static string TxtToClotXml11(string fNameTxt)
        {
            string txt = "";

            // Same as the 9.0 builder with the 11.0 types, except that both dates are converted to
            // UTC.
            PmsEdiCdc.WebReference11.tCLOTURE objClotXml = new PmsEdiCdc.WebReference11.tCLOTURE();

            #region Origine_Clot
            objClotXml.ORIGINE_CLOT = new PmsEdiCdc.WebReference11.tCLOTUREORIGINE_CLOT();

            // Origin account from section ORIGINE, with the same fifteen keys.
            objClotXml.ORIGINE_CLOT.CPTO = new PmsEdiCdc.WebReference11.tCPT();

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "BBAN", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.BBAN = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CBQ", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CBQ = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CGU", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CGU = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CPT", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CPT = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CLERIB", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CLERIB = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "Titulaire", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.Titulaire = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "Nom", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.Nom = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "Adresse", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.Adresse = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CodePays", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CodePays = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "AdresseBq", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.AdresseBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CodePaysBq", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CodePaysBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "NomBq", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.NomBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CPY", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CPY = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CTR", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CTR = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("ORIGINE", "CodeBic", "", fNameTxt));
            objClotXml.ORIGINE_CLOT.CPTO.CodeBic = txt;
            #endregion

            #region dest_clot
            objClotXml.DEST_CLOT = new PmsEdiCdc.WebReference11.tCLOTUREDEST_CLOT();

            // Destination account from section DEST.
            objClotXml.DEST_CLOT.CPTDEST = new PmsEdiCdc.WebReference11.tCPT();

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "BBAN", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.BBAN = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CBQ", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CBQ = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CGU", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CGU = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CPT", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CPT = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CLERIB", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CLERIB = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "Titulaire", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.Titulaire = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "Nom", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.Nom = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "Adresse", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.Adresse = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CodePays", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CodePays = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "AdresseBq", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.AdresseBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CodePaysBq", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CodePaysBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "NomBq", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.NomBq = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CPY", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CPY = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CTR", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CTR = txt;

            SetXmlValue(ref txt, CGlobal.ReadIni("DEST", "CodeBic", "", fNameTxt));
            objClotXml.DEST_CLOT.CPTDEST.CodeBic = txt;
            #endregion

            SetXmlValue(ref txt, CGlobal.ReadIni("CLOTURE", "DTCREA", "", fNameTxt));
            // Convert.ToDateTime gives an unspecified kind, which ToUniversalTime treats as local
            // time. On a machine at UTC+1, a value read as 10:00 is stored as 09:00 UTC. The 9.0
            // and 10.0 builders keep 10:00.
            objClotXml.DTCREAT = Convert.ToDateTime(txt).ToUniversalTime();

            SetXmlValue(ref txt, CGlobal.ReadIni("CLOTURE", "DTEFFET", "", fNameTxt));
            // The effective date gets the same local-to-UTC conversion.
            objClotXml.DTEFFET = Convert.ToDateTime(txt).ToUniversalTime();

            SetXmlValue(ref txt, CGlobal.ReadIni("CLOTURE", "DEVISE", "EUR", fNameTxt));
            // Currency defaults to "EUR", as in the other builders.
            objClotXml.DEVISE = txt;

            objClotXml.LIBS = null;

            objClotXml.REFCLOT = new PmsEdiCdc.WebReference11.tREFCLOT();
            // Filled by SetTxtToRefClot11 from the same text file.
            SetTxtToRefClot11(fNameTxt, objClotXml.REFCLOT);

            XmlSerializer oxmlserial = new XmlSerializer(typeof(PmsEdiCdc.WebReference11.tCLOTURE));

            // Same naming rule: a trailing ".txt" in any letter case is replaced by ".xml".
            string fNameXml = fNameTxt;
            if (fNameXml.ToUpper().EndsWith(".TXT"))
                fNameXml = fNameXml.Substring(0, fNameXml.Length - 4);
            fNameXml += ".xml";
            // The stream is closed even if serialization throws, and an existing file is
            // overwritten.
            using (Stream oStream = new FileStream(fNameXml, FileMode.Create))
            using (System.Xml.XmlWriter oxmltwriter = new System.Xml.XmlTextWriter(oStream, new UTF8Encoding()))
            {
                oxmlserial.Serialize(oxmltwriter, objClotXml);
                oxmltwriter.Close();
            }
            // The returned path points to the file just written.
            return fNameXml;
        }
        #endregion
    }
}
