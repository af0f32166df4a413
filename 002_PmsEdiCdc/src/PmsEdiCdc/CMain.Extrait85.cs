/*
 * Sends one account statement request through the WebReference85 proxy, using an INI-style text
 * file as both input and output. The DEM section of that file supplies the two dates, the account
 * fields and the currency. The request is first saved to a -DEM.xml file beside the text file and
 * then sent. A SOAP fault from the server is recorded in the MSG section, any other exception from
 * the call in the EXE section, and a successful response is saved as XML and copied into EXTRAIT
 * and LIGNEn sections. Callers read the returned status and then the keys this method wrote into
 * the same file.
 */
using System;
using System.Windows.Forms;

namespace PmsEdiCdc
{
    /// <summary>
    /// Description r閍me de CMain.
    /// </summary>
    public partial class CMain
    {
        /// <summary>
        /// Returns "OK" when the call succeeds or the server answers with a SOAP fault, and "ERR"
        /// when the call throws any other exception. Exceptions raised while building the request
        /// or writing the result files are not caught here, so they leave the method.
        /// </summary>
        private static string execExtrait85(string fNameTxt)
        {
            WebReference85.tDEM oParams = new WebReference85.tDEM();
            WebReference85.tEXTRAIT Result = new WebReference85.tEXTRAIT();
            // The proxy carries the ENTETE header, which InitEntete85 fills before any request is
            // sent. oParams is the request body.
            WebReference85.bExtraitCompteBind oProxy = new WebReference85.bExtraitCompteBind();
            oProxy.ENTETE= new WebReference85.tENTETE();
            InitEntete85(oProxy.ENTETE);
            string sRes = "";
            string str = "";

            oParams.INFODEM = new WebReference85.tDEMINFODEM();
            oParams.INFODEM.IDDEM = WebReference85.tDEMINFODEMIDDEM.Item50;
            oParams.INFODEM.TYPEDEM = WebReference85.tDEMINFODEMTYPEDEM.ECP;
            // Exactly four keys are sent, in this order: DTDEB, DTFIN, CPTE, DEVISE. Each entry
            // names its key, states its type and holds its value in the matching member of
            // VCLEDEM.
            oParams.REFDEM = new WebReference85.tDEMCLEDEM[4];
            oParams.REFDEM[0] = new WebReference85.tDEMCLEDEM();
            oParams.REFDEM[0].NOMCLEDEM = "DTDEB";
            oParams.REFDEM[0].TYPECLEDEM = WebReference85.tDEMCLEDEMTYPECLEDEM.Date;
            oParams.REFDEM[0].VCLEDEM = new WebReference85.tDEMCLEDEMVCLEDEM();
            // The date comes from the DTDEB key of the DEM section, with an empty default, through
            // SetXmlValue. Convert.ToDateTime throws on text it cannot parse. This runs before the
            // try block, so such an exception leaves the method before any file is written.
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "DTDEB", "", fNameTxt));
            oParams.REFDEM[0].VCLEDEM.DTDEB = Convert.ToDateTime(str);
            // The Specified flag makes XmlSerializer emit the DTDEB value. Without it the date is
            // left out of the serialized request.
            oParams.REFDEM[0].VCLEDEM.DTDEBSpecified = true;

            oParams.REFDEM[1] = new WebReference85.tDEMCLEDEM();
            oParams.REFDEM[1].NOMCLEDEM = "DTFIN";
            oParams.REFDEM[1].TYPECLEDEM = WebReference85.tDEMCLEDEMTYPECLEDEM.Date;
            oParams.REFDEM[1].VCLEDEM = new WebReference85.tDEMCLEDEMVCLEDEM();
            // Same rule as the start date: DTFIN must be parseable, and DTFINSpecified must be set
            // for the value to be serialized.
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "DTFIN", "", fNameTxt));
            oParams.REFDEM[1].VCLEDEM.DTFIN = Convert.ToDateTime(str);
            oParams.REFDEM[1].VCLEDEM.DTFINSpecified = true;

            oParams.REFDEM[2] = new WebReference85.tDEMCLEDEM();
            oParams.REFDEM[2].NOMCLEDEM = "CPTE";
            oParams.REFDEM[2].TYPECLEDEM = WebReference85.tDEMCLEDEMTYPECLEDEM.Compte;
            oParams.REFDEM[2].VCLEDEM = new WebReference85.tDEMCLEDEMVCLEDEM();
            oParams.REFDEM[2].VCLEDEM.CPTE = new WebReference85.tCPT();

            // Each account field is read from the DEM key of the same name, with an empty default.
            // str is reused for every read, so each assignment takes the value just read.
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "CBQ", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.CBQ = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "CGU", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.CGU = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "CPT", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.CPT = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "CLERIB", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.CLERIB = str;

            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "Nom", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.Nom = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "Adresse", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.Adresse = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "CodePays", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.CodePays = str; //devrait 塚re "FRA"
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "AdresseBq", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.AdresseBq = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "CodePaysBq", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.CodePaysBq = str; //devrait 塚re "FRA"
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "NomBq", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.NomBq = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "CPY", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.CPY = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "CTR", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.CTR = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "CodeBic", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.CodeBic = str;
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "Titulaire", "", fNameTxt));
            oParams.REFDEM[2].VCLEDEM.CPTE.Titulaire = str;

            oParams.REFDEM[3] = new WebReference85.tDEMCLEDEM();
            oParams.REFDEM[3].NOMCLEDEM = "DEVISE";
            oParams.REFDEM[3].TYPECLEDEM = WebReference85.tDEMCLEDEMTYPECLEDEM.Devise;
            oParams.REFDEM[3].VCLEDEM = new WebReference85.tDEMCLEDEMVCLEDEM();
            // Currency is the only key here with a non-empty default: if DEVISE is absent from the
            // DEM section, "EUR" is sent.
            SetXmlValue(ref str, CGlobal.ReadIni("DEM", "DEVISE", "EUR", fNameTxt));
            oParams.REFDEM[3].VCLEDEM.DEVISE = str;


            //On 閏rit le fichier d'appel
            bool bError;

            // The request file name comes from the text file name. A trailing .TXT (any case) is
            // dropped and -DEM.xml is appended, so req.txt gives req-DEM.xml. A name without that
            // suffix keeps its full name, so req.ini gives req.ini-DEM.xml.
            string sNameDem = fNameTxt;
            if (sNameDem.ToUpper().EndsWith(".TXT")) sNameDem = sNameDem.Substring(0, sNameDem.Length - 4);
            sNameDem = sNameDem + "-DEM.xml";

            // FileMode.Create replaces any earlier request file. Closing the XmlTextWriter flushes
            // it and closes this stream, so the saved request is complete before the service is
            // called.
            System.IO.Stream Stream=new System.IO.FileStream(sNameDem, System.IO.FileMode.Create);
            System.Xml.XmlWriter Writer = new System.Xml.XmlTextWriter(Stream, new System.Text.UTF8Encoding());
            System.Xml.Serialization.XmlSerializer serializer = new System.Xml.Serialization.XmlSerializer(typeof(WebReference85.tDEM));
            serializer.Serialize(Writer, oParams); 
            Writer.Close();

            //执行
            try
            {
                // The endpoint address is taken from the shared sUrlEXTRAIT field before the call.
                oProxy.Url = sUrlEXTRAIT;
                Result = oProxy.oExtraitCompte(oParams);
                bError = false;
            }
            catch (System.Web.Services.Protocols.SoapException Err)
            {
                // A SOAP fault counts as a completed exchange. The run is marked OK in EXE, and
                // the server's message parts are reported in the MSG section.
                sRes = "OK";
                //R閏up鐝ation du message d'erreur envoy par le serveur
                string sLIBMSG = Err.Detail != null ? Err.Detail.InnerXml : "";
                if (sLIBMSG.IndexOf(":LIBMSG>") > 0)
                {
                    sLIBMSG = sLIBMSG.Substring(sLIBMSG.IndexOf(":LIBMSG>") + 8);
                    if (sLIBMSG.IndexOf("<") > 0)
                    {
                        sLIBMSG = sLIBMSG.Substring(0, sLIBMSG.IndexOf("<"));
                    }
                }
                string sCPLMSG = Err.Detail != null ? Err.Detail.InnerXml : "";
                if (sCPLMSG.IndexOf(":CPLMSG>") > 0)
                {
                    sCPLMSG = sCPLMSG.Substring(sCPLMSG.IndexOf(":CPLMSG>") + 8);
                    if (sCPLMSG.IndexOf("<") > 0)
                    {
                        sCPLMSG = sCPLMSG.Substring(0, sCPLMSG.IndexOf("<"));
                    }
                }
                string sIDMSG = Err.Detail != null ? Err.Detail.InnerXml : "";
                if (sIDMSG.IndexOf(":IDMSG>") > 0)
                {
                    // ":IDMSG>" is 7 characters long, hence the +7 offset instead of the +8 used
                    // for the other two tags.
                    sIDMSG = sIDMSG.Substring(sIDMSG.IndexOf(":IDMSG>") + 7);
                    if (sIDMSG.IndexOf("<") > 0)
                    {
                        sIDMSG = sIDMSG.Substring(0, sIDMSG.IndexOf("<"));
                    }
                }

                // TYPEMSG is set to ERR for this outcome. Each part then goes through extraitMes,
                // together with its tag name, before being stored.
                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sIDMSG), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sLIBMSG), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sCPLMSG), fNameTxt);

                //initialisation du r閟ultat
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                // EXEERR and ERRCLASS are blanked so that values from an earlier run on the same
                // file do not remain.
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
                bError = true;
            }
            catch (Exception Err)
            {
                // Any other exception from the call gives the status "ERR". Its message is stored
                // in EXEERR with the prefix "EXTRAIT : ".
                sRes = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", "EXTRAIT : " + Err.Message, fNameTxt);
                // ERRCLASS keeps only the exception type name. The text is first cut at the first
                // carriage return, then at the first space minus one. So "System.Net.WebException:
                // The operation has timed out" becomes "System.Net.WebException", with the -1
                // dropping the colon.
                string sClassErr = Err.ToString();
                if (sClassErr.IndexOf("\r") > 0) sClassErr = sClassErr.Substring(0, sClassErr.IndexOf("\r")-1);
                if (sClassErr.IndexOf(" ") > 0) sClassErr = sClassErr.Substring(0, sClassErr.IndexOf(" ")-1);
                CGlobal.WriteIni("EXE", "ERRCLASS", sClassErr, fNameTxt);
                bError = true;
            }

            // Success path: the run is marked OK, then the response is saved as XML and copied key
            // by key into the text file.
            if (bError == false)
            {
                //initialisation du r閟ultat
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                // EXEERR and ERRCLASS are cleared so that a previous failure recorded in the same
                // file does not remain.
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

                //锟紁 lit la r閤onse
                //On 閏rit le fichier XML contenant la r閜onse.
                string sName = fNameTxt;
                // Unlike the request file name, here the .TXT suffix is replaced, so req.txt gives
                // req.XML. FileMode.Create replaces any existing file.
                if (sName.ToUpper().EndsWith(".TXT"))
                    sName = sName.Substring(0, sName.Length - 4) + ".XML";
                Stream = new System.IO.FileStream(sName, System.IO.FileMode.Create);
                Writer = new System.Xml.XmlTextWriter(Stream, new System.Text.UTF8Encoding());
                System.Xml.Serialization.XmlSerializer serializerEXTRAIT = new System.Xml.Serialization.XmlSerializer(typeof(WebReference85.tEXTRAIT));
                serializerEXTRAIT.Serialize(Writer, Result);
                Writer.Close();

                //On remplit le fichier texte de r閟ultat
                sRes = "OK";
                // The EXTRAIT section receives the statement header fields, each turned into text
                // by the GetDateTimeStr, GetStringStr and GetDecimalStr helpers. NBOPE is written
                // with its own ToString.
                CGlobal.WriteIni("EXTRAIT", "TIMESTAMP", GetDateTimeStr(Result.TIMESTAMP), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTDEB", GetDateTimeStr(Result.DTDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTFIN", GetDateTimeStr(Result.DTFIN), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DEVISE", GetStringStr(Result.DEVISE), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEDEB", GetDecimalStr(Result.SOLDEDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEFIN", GetDecimalStr(Result.SOLDEFIN), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "NBOPE", Result.NBOPE.ToString(), fNameTxt);

                // The account fields returned in CPTREL are written under the same key names that
                // the DEM section used for the request.
                CGlobal.WriteIni("EXTRAIT", "Adresse", GetStringStr(Result.CPTREL.Adresse), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "AdresseBq", GetStringStr(Result.CPTREL.AdresseBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CBQ", GetStringStr(Result.CPTREL.CBQ), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CGU", GetStringStr(Result.CPTREL.CGU), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CLERIB", GetStringStr(Result.CPTREL.CLERIB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodeBic", GetStringStr(Result.CPTREL.CodeBic), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePays", GetStringStr(Result.CPTREL.CodePays), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePaysBq", GetStringStr(Result.CPTREL.CodePaysBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPT", GetStringStr(Result.CPTREL.CPT), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPY", GetStringStr(Result.CPTREL.CPY), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CTR", GetStringStr(Result.CPTREL.CTR), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Nom", GetStringStr(Result.CPTREL.Nom), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "NomBq", GetStringStr(Result.CPTREL.NomBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Titulaire", GetStringStr(Result.CPTREL.Titulaire), fNameTxt);

                int i;
                int j;
                string sNomSection="";

                // Writes one LIGNEn section per operation, numbered from 1 up to NBOPE. A line is
                // written only if LIGNES exists, has at least i entries and entry i-1 is not null.
                // With NBOPE 3 and two entries in LIGNES, LIGNE1 and LIGNE2 are written and the
                // third is skipped.
                for (i = 1; i <= Convert.ToUInt32(Result.NBOPE); i++)
                {
                    if (Result.LIGNES != null)
                    {
                        if (Result.LIGNES.GetLength(0) >= i)
                        {
                            if (Result.LIGNES[i - 1] != null)
                            {
                                sNomSection = "LIGNE" + i.ToString();
                                CGlobal.WriteIni(sNomSection, "COMREJ", GetStringStr(Result.LIGNES[i - 1].COMREJ), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "COPI", GetStringStr(Result.LIGNES[i - 1].COPI), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "COPIBQ", GetStringStr(Result.LIGNES[i - 1].COPIBQ), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "DEVISE", GetStringStr(Result.LIGNES[i - 1].DEVISE), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "DTECR", GetDateTimeStr(Result.LIGNES[i - 1].DTECR), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "DTVAL", GetDateTimeStr(Result.LIGNES[i - 1].DTVAL), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "IEXOCPT", GetStringStr(Result.LIGNES[i - 1].IEXOCPT), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "IINDISP", GetStringStr(Result.LIGNES[i - 1].IINDISP), fNameTxt);
                                // Label pairs are numbered from 1 within the line's section,
                                // giving IDLIB1/TXTLIB1, IDLIB2/TXTLIB2 and so on. A line without
                                // LIBS gets no label keys.
                                if (Result.LIGNES[i - 1].LIBS!=null)
                                {
                                    for (j = 1; j <= Result.LIGNES[i - 1].LIBS.Length; j++)
                                    {
                                        CGlobal.WriteIni(sNomSection, "IDLIB" + j.ToString(), GetStringStr(Result.LIGNES[i - 1].LIBS[j - 1].IDLIB), fNameTxt);
                                        CGlobal.WriteIni(sNomSection, "TXTLIB" + j.ToString(), GetStringStr(Result.LIGNES[i - 1].LIBS[j - 1].TXTLIB), fNameTxt);
                                    }
                                }
                                CGlobal.WriteIni(sNomSection, "MNT", GetDecimalStr(Result.LIGNES[i - 1].MNT), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "NUMECR", GetStringStr(Result.LIGNES[i - 1].NUMECR), fNameTxt);
                                CGlobal.WriteIni(sNomSection, "SENS", GetStringStr(Result.LIGNES[i - 1].SENS.ToString()), fNameTxt);
                            }
                        }
                    }
                }

                // The same response is serialized again, this time to the name with a lowercase
                // .xml suffix, so req.txt gives req.xml. Any existing file with that name is
                // replaced.
                sName = fNameTxt;
                if (sName.ToUpper().EndsWith(".TXT")) sName = sName.Substring(0, sName.Length - 4);
                sName = sName + ".xml";
                Stream = new System.IO.FileStream(sName, System.IO.FileMode.Create);
                Writer = new System.Xml.XmlTextWriter(Stream, new System.Text.UTF8Encoding());
                System.Xml.Serialization.XmlSerializer serializerEXTRAIT2 = new System.Xml.Serialization.XmlSerializer(typeof(WebReference85.tEXTRAIT));
                serializerEXTRAIT2.Serialize(Writer, Result);
                Writer.Close();

                //initialisation du r閟ultat
                CGlobal.WriteIni("EXE", "EXERESULT", sRes, fNameTxt);
            }

            // sRes is "OK" after success or a SOAP fault and "ERR" after any other exception from
            // the call.
            return sRes;
        }
    }
}
