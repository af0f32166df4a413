/*
 * Requests an account statement from the version 10.0 service and copies it into the INI result
 * file. The request is built from the DEM section: the period dates, the account fields, and the
 * currency, which defaults to EUR. It is saved as "-DEM.xml" and then sent. A SOAP fault is
 * recorded as a MSG error with EXE result "OK", and any other exception as an EXE error. On
 * success the response is serialized to XML, and its header, account and per-operation lines are
 * written to the EXTRAIT and LIGNEn sections.
 */
using System;
using System.Resources;
using System.Text;
using System.Windows.Forms;
using PmsEdiCdc.WebReference100;
using System.Xml.Serialization;
using System.Xml;
namespace PmsEdiCdc
{
    public partial class CMain
    {

        // exec d'un extrait de compte
        static private string execExtrait100(string fNameTxt)
        {
            // sResult is the returned code. sString is the ref target reused by every SetXmlValue
            // call below, and each value is copied out immediately after it is read.
            string sResult = "";
            string sString = "";
            tDEM myDEM = new tDEM();
            tEXTRAIT vntTretour = new tEXTRAIT();
            bExtraitCompteBind SoapExec = new bExtraitCompteBind();

            // appel du service
            SoapExec.ENTETE = new tENTETE();
            // The header comes from InitEntete100; the service URL is only assigned inside the try
            // block, just before the call.
            InitEntete100(SoapExec.ENTETE);

            // préparation de la demande
            myDEM.INFODEM = new tDEMINFODEM();
            // The request carries exactly four keys in fixed order: DTDEB, DTFIN, CPTE, DEVISE.
            myDEM.INFODEM.IDDEM = tDEMINFODEMIDDEM.Item50;
            myDEM.INFODEM.TYPEDEM = tDEMINFODEMTYPEDEM.ECP;
            myDEM.REFDEM = new tDEMCLEDEM[4];

            // date de debut
            myDEM.REFDEM[0] = new tDEMCLEDEM();
            myDEM.REFDEM[0].NOMCLEDEM = "DTDEB";
            myDEM.REFDEM[0].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date;
            myDEM.REFDEM[0].VCLEDEM = new tDEMCLEDEMVCLEDEM();
            // Convert.ToDateTime parses with the current culture. Because it runs outside the try
            // block, an unparsable DTDEB or DTFIN propagates to the caller before any file or INI
            // key is written.
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "DTDEB", "", fNameTxt));
            myDEM.REFDEM[0].VCLEDEM.DTDEB = System.Convert.ToDateTime(sString);
            // XmlSerializer emits an optional value-type element only when its matching Specified
            // flag is true, so without this line the date would be left out of the request.
            myDEM.REFDEM[0].VCLEDEM.DTDEBSpecified = true;

            // date de fin
            myDEM.REFDEM[1] = new tDEMCLEDEM();
            myDEM.REFDEM[1].NOMCLEDEM = "DTFIN";
            myDEM.REFDEM[1].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date;
            myDEM.REFDEM[1].VCLEDEM = new tDEMCLEDEMVCLEDEM();
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "DTFIN", "", fNameTxt));
            myDEM.REFDEM[1].VCLEDEM.DTFIN = System.Convert.ToDateTime(sString);
            myDEM.REFDEM[1].VCLEDEM.DTFINSpecified = true;

            // compte
            myDEM.REFDEM[2] = new tDEMCLEDEM();
            myDEM.REFDEM[2].NOMCLEDEM = "CPTE";
            myDEM.REFDEM[2].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Compte;
            myDEM.REFDEM[2].VCLEDEM = new tDEMCLEDEMVCLEDEM();
            myDEM.REFDEM[2].VCLEDEM.CPTE = new tCPT();
            // Each account field comes from the DEM key of the same name, read with an empty
            // default.
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "CBQ", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.CBQ = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "CGU", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.CGU = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "CPT", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.CPT = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "CLERIB", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.CLERIB = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "Nom", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.Nom = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "Adresse", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.Adresse = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "CodePays", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.CodePays = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "AdresseBq", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.AdresseBq = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "CodePaysBq", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.CodePaysBq = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "NomBq", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.NomBq = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "CPY", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.CPY = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "CTR", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.CTR = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "CodeBic", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.CodeBic = sString;
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "Titulaire", "", fNameTxt)); myDEM.REFDEM[2].VCLEDEM.CPTE.Titulaire = sString;

            // devise
            myDEM.REFDEM[3] = new tDEMCLEDEM();
            myDEM.REFDEM[3].NOMCLEDEM = "DEVISE";
            myDEM.REFDEM[3].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Devise;
            myDEM.REFDEM[3].VCLEDEM = new tDEMCLEDEMVCLEDEM();
            // The currency is the only key read with a non-empty default, so a missing DEVISE
            // sends "EUR".
            SetXmlValue(ref sString, CGlobal.ReadIni("DEM", "DEVISE", "EUR", fNameTxt));
            myDEM.REFDEM[3].VCLEDEM.DEVISE = sString;


            // envoi de la demande

            bool bOK;
            // serialisation xml
            string fNameAUX = fNameTxt;
            // The request copy drops a ".txt" suffix in any letter case and appends "-DEM.xml", so
            // "job.txt" becomes "job-DEM.xml".
            if (fNameAUX.ToUpper().EndsWith(".TXT"))
                fNameAUX = fNameAUX.Substring(0, fNameAUX.Length - 4);
            fNameAUX = fNameAUX + "-DEM.xml";
            System.IO.Stream mytextfile = new System.IO.FileStream(fNameAUX,
            System.IO.FileMode.Create);
            System.Xml.XmlWriter xwriter = new System.Xml.XmlTextWriter(mytextfile,
            new System.Text.UTF8Encoding());
            XmlSerializer writer2 = new XmlSerializer(typeof(tDEM));
            writer2.Serialize(xwriter, myDEM);
            xwriter.Close();

            // execution 
            try
            {
                SoapExec.Url = sUrlEXTRAIT;
                // bOK false marks a returned answer, and both catch blocks set it true. The output
                // section below therefore runs only when oExtraitCompte returned normally.
                vntTretour = SoapExec.oExtraitCompte(myDEM);
                bOK = false;
            }
            catch (System.Web.Services.Protocols.SoapException err)
            {
                // A SOAP fault means the service replied, so the result is "OK" and EXEERR and
                // ERRCLASS are written empty. Each message part is the text between ":TAG>" and
                // the next "<". LIBMSG falls back to the exception message when Detail is null,
                // while CPLMSG and IDMSG fall back to empty.
                sResult = "OK";
                // recup. des messages d'erreur
                string sAUX;
                sAUX = err.Detail != null ? err.Detail.InnerXml : err.Message;
                if (sAUX.IndexOf(":LIBMSG>") > 0)
                {
                    sAUX = sAUX.Substring(sAUX.IndexOf(":LIBMSG>") + 8);
                    if (sAUX.IndexOf("<") > 0)
                    {
                        sAUX = sAUX.Substring(0, sAUX.IndexOf("<"));
                    }
                }
                string sCPLAUX;
                sCPLAUX = err.Detail != null ? err.Detail.InnerXml : "";
                if (sCPLAUX.IndexOf(":CPLMSG>") > 0)
                {
                    sCPLAUX = sCPLAUX.Substring(sCPLAUX.IndexOf(":CPLMSG>") + 8);
                    if (sCPLAUX.IndexOf("<") > 0)
                    {
                        sCPLAUX = sCPLAUX.Substring(0, sCPLAUX.IndexOf("<"));
                    }
                }
                string sIDAUX;
                sIDAUX = err.Detail != null ? err.Detail.InnerXml : "";
                if (sIDAUX.IndexOf(":IDMSG>") > 0)
                {
                    sIDAUX = sIDAUX.Substring(sIDAUX.IndexOf(":IDMSG>") + 7);
                    if (sIDAUX.IndexOf("<") > 0)
                    {
                        sIDAUX = sIDAUX.Substring(0, sIDAUX.IndexOf("<"));
                    }
                }
                // TYPEMSG is forced to ERR because the fault carries the message details instead
                // of a normal answer.
                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sIDAUX), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sAUX), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sCPLAUX), fNameTxt);
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
                bOK = true;
            }
            catch (Exception err)
            {
                // Any other exception gives "ERR". EXEERR is prefixed with "EXTRAIT : ", and
                // ERRCLASS keeps the type name: for "System.Net.WebException: ..." the text is cut
                // one character before the first space, which drops the colon.
                sResult = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", "EXTRAIT : " + err.Message, fNameTxt);
                string sAUX = err.ToString();
                if (sAUX.IndexOf("\r") > 0)
                    sAUX = sAUX.Substring(0, sAUX.IndexOf("\r") - 1);
                if (sAUX.IndexOf(" ") > 0)
                    sAUX = sAUX.Substring(0, sAUX.IndexOf(" ") - 1);
                CGlobal.WriteIni("EXE", "ERRCLASS", sAUX, fNameTxt);
                bOK = true;
                CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameTxt);
            }

            // Together with the two catch blocks, this means every outcome writes all three EXE
            // keys.
            if (!bOK)
            {
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

                // serialisation xml 
                string fName = fNameTxt;
                // The response is first serialized to "<base>.XML", where base is the input name
                // without its ".txt" suffix.
                if (fName.ToUpper().EndsWith(".TXT"))
                    fName = fName.Substring(0, fName.Length - 4);
                fName = fName + ".XML";
                System.IO.Stream mytextfile2 = new System.IO.FileStream(fName,
                System.IO.FileMode.Create);
                System.Xml.XmlWriter xwriter2 = new System.Xml.XmlTextWriter(mytextfile2,
                new System.Text.UTF8Encoding());
                XmlSerializer writer3 = new XmlSerializer(typeof(tEXTRAIT));
                writer3.Serialize(xwriter2, vntTretour);
                xwriter2.Close();

                sResult = "OK";
                // Header values pass through GetDateTimeStr, GetStringStr and GetDecimalStr; NBOPE
                // is written with ToString.
                CGlobal.WriteIni("EXTRAIT", "TIMESTAMP", GetDateTimeStr(vntTretour.TIMESTAMP), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTDEB", GetDateTimeStr(vntTretour.DTDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTFIN", GetDateTimeStr(vntTretour.DTFIN), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DEVISE", GetStringStr(vntTretour.DEVISE), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEDEB", GetDecimalStr(vntTretour.SOLDEDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEFIN", GetDecimalStr(vntTretour.SOLDEFIN), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "NBOPE", vntTretour.NBOPE.ToString(), fNameTxt);
                // The account fields returned by the service are written under the same key names
                // that the request read from DEM.
                CGlobal.WriteIni("EXTRAIT", "Adresse", GetStringStr(vntTretour.CPTREL.Adresse), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "AdresseBq", GetStringStr(vntTretour.CPTREL.AdresseBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CBQ", GetStringStr(vntTretour.CPTREL.CBQ), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CGU", GetStringStr(vntTretour.CPTREL.CGU), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CLERIB", GetStringStr(vntTretour.CPTREL.CLERIB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodeBic", GetStringStr(vntTretour.CPTREL.CodeBic), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePays", GetStringStr(vntTretour.CPTREL.CodePays), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePaysBq", GetStringStr(vntTretour.CPTREL.CodePaysBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPT", GetStringStr(vntTretour.CPTREL.CPT), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPY", GetStringStr(vntTretour.CPTREL.CPY), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CTR", GetStringStr(vntTretour.CPTREL.CTR), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Nom", GetStringStr(vntTretour.CPTREL.Nom), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "NomBq", GetStringStr(vntTretour.CPTREL.NomBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Titulaire", GetStringStr(vntTretour.CPTREL.Titulaire), fNameTxt);
                int x;
                int y;
                string sNomSection = "";
                // The loop is 1-based up to NBOPE, and section LIGNE<y> takes LIGNES[y-1]. A line
                // is skipped when LIGNES is null, shorter than y, or holds null at that slot, so
                // NBOPE 3 with two lines writes only LIGNE1 and LIGNE2.
                for (y = 1; y <= System.Convert.ToUInt32(vntTretour.NBOPE); y++)
                {
                    if (vntTretour.LIGNES != null && vntTretour.LIGNES.GetLength(0) >= y && vntTretour.LIGNES[y - 1] != null)
                    {
                        sNomSection = "LIGNE" + y.ToString();
                        CGlobal.WriteIni(sNomSection, "COMREJ", GetStringStr(vntTretour.LIGNES[y - 1].COMREJ), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "COPI", GetStringStr(vntTretour.LIGNES[y - 1].COPI), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "COPIBQ", GetStringStr(vntTretour.LIGNES[y - 1].COPIBQ), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "DEVISE", GetStringStr(vntTretour.LIGNES[y - 1].DEVISE), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "DTECR", GetDateTimeStr(vntTretour.LIGNES[y - 1].DTECR), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "DTVAL", GetDateTimeStr(vntTretour.LIGNES[y - 1].DTVAL), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "IEXOCPT", GetStringStr(vntTretour.LIGNES[y - 1].IEXOCPT), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "IINDISP", GetStringStr(vntTretour.LIGNES[y - 1].IINDISP), fNameTxt);
                        // Labels are numbered from 1 within each line (IDLIB1/TXTLIB1,
                        // IDLIB2/TXTLIB2, and so on), one pair per LIBS entry, and none when LIBS
                        // is null.
                        if (vntTretour.LIGNES[y - 1].LIBS != null)
                        {
                            for (x = 1; x <= vntTretour.LIGNES[y - 1].LIBS.Length; x++)
                            {
                                CGlobal.WriteIni(sNomSection, "IDLIB" + x.ToString(),
                                    GetStringStr(vntTretour.LIGNES[y - 1].LIBS[x - 1].IDLIB), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "TXTLIB" + x.ToString(),
                                    GetStringStr(vntTretour.LIGNES[y - 1].LIBS[x - 1].TXTLIB), fNameTxt);
                            }
                        }
                        CGlobal.WriteIni(sNomSection, "MNT", GetDecimalStr(vntTretour.LIGNES[y - 1].MNT), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "NUMECR", GetStringStr(vntTretour.LIGNES[y - 1].NUMECR), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "SENS", GetStringStr(vntTretour.LIGNES[y - 1].SENS.ToString()), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "NOMCTP", GetStringStr(vntTretour.LIGNES[y - 1].NOMCTP), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "NOMDOINI", GetStringStr(vntTretour.LIGNES[y - 1].NOMDOINIT), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "NOMBENEFULT", GetStringStr(vntTretour.LIGNES[y - 1].NOMBENEFULT), fNameTxt);
                        // A missing NATVIR or CATVIR still writes its ID and label keys as empty
                        // values, so these four keys exist in every written line section.
                        if (vntTretour.LIGNES[y - 1].NATVIR != null)
                        {
                           CGlobal.WriteIni(sNomSection, "IDNATVIR", GetStringStr(vntTretour.LIGNES[y - 1].NATVIR.IDNATVIR), fNameTxt);
                           CGlobal.WriteIni(sNomSection, "LIBNATVIR", GetStringStr(vntTretour.LIGNES[y - 1].NATVIR.LIBNATVIR), fNameTxt);
                        }
                        else
                        {
                            CGlobal.WriteIni(sNomSection, "IDNATVIR", "", fNameTxt);
                            CGlobal.WriteIni(sNomSection, "LIBNATVIR", "", fNameTxt);
                        }
                        if (vntTretour.LIGNES[y - 1].CATVIR != null)  
                        {
                           CGlobal.WriteIni(sNomSection, "IDCATVIR", GetStringStr(vntTretour.LIGNES[y - 1].CATVIR.IDCATVIR), fNameTxt);
                           CGlobal.WriteIni(sNomSection, "LIBCATVIR", GetStringStr(vntTretour.LIGNES[y - 1].CATVIR.LIBCATVIR), fNameTxt);
                        }
                        else
                        {
                            CGlobal.WriteIni(sNomSection, "IDCATVIR", "", fNameTxt);
                            CGlobal.WriteIni(sNomSection, "LIBCATVIR", "", fNameTxt);
                        }
                        CGlobal.WriteIni(sNomSection, "IDCREANCIERSEPA", GetStringStr(vntTretour.LIGNES[y - 1].IDCREANCIERSEPA), fNameTxt);
                        CGlobal.WriteIni(sNomSection, "IDMANDAT", GetStringStr(vntTretour.LIGNES[y - 1].IDMANDAT), fNameTxt);
                    }
                }

                // serialisation xml
                string fName2 = fNameTxt;
                // After all INI keys are written, the response is serialized again, to
                // "<base>.xml"; sResult stays "OK".
                if (fName2.ToUpper().EndsWith(".TXT"))
                    fName2 = fName2.Substring(0, fName2.Length - 4);
                fName2 = fName2 + ".xml";
                System.IO.Stream mytextfile3 = new System.IO.FileStream(fName2,
                System.IO.FileMode.Create);
                System.Xml.XmlWriter xwriter3 = new System.Xml.XmlTextWriter(mytextfile3,
                new System.Text.UTF8Encoding());
                XmlSerializer writer4 = new XmlSerializer(typeof(tEXTRAIT));
                writer4.Serialize(xwriter3, vntTretour);
                xwriter3.Close();
            }

            // Returns "OK" after a normal answer or a SOAP fault, and "ERR" after any other
            // exception inside the try block.
            return sResult;
        }
    }
}
