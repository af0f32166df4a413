/*
 * Runs one closure ("cloture") exchange with a SOAP service, written twice: once with the
 * WebReference11 proxy types and once with the WebReference115 ones. Each method turns the input
 * text file into XML with TxtToClotXml11 and deserializes it into a tCLOTURE. For the code
 * "ETATCLOTURE" it sends a status request built from the same text file; for any other code it
 * sends the closure itself. The first message of the returned tAVOPERE is written back into the
 * text file through CGlobal.WriteIni. When that message is not an error, an acknowledgement (ARV)
 * is built, saved to disk and posted, and the reply is passed to the matching execAOSave method.
 * Both methods read the class-level URLs sUrlETATCLOTURE, sUrlCLOTURE and sUrlAVR and record their
 * outcome under EXE/EXERESULT.
 */
using System;
using System.Windows.Forms;
using System.Xml;
using System.Xml.Serialization;
using System.IO;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Text;
using System.Security.Cryptography;
using Microsoft.Win32;


namespace PmsEdiCdc
{
	/// <summary>
	/// Description résumée de CMain.
	/// </summary>
	public partial class CMain
	{
		#region CLOTURE

        /// <summary>
        /// Returns "OK" or "ERR" for one closure operation through the 11 proxies; sCodeOp picks
        /// the call, and fNameTxt is both the source data and the file that receives the outcome
        /// keys.
        /// </summary>
        private static string execCloture11(string sCodeOp, string fNameTxt)
        {

            // The XML is converted and read before the try block, so a failure while converting,
            // opening or deserializing leaves this method without writing any EXE keys.
            string fnXml = TxtToClotXml11(fNameTxt);

            // bErr starts true and is cleared only when the web call returns without throwing;
            // every later step depends on it.
            bool bErr = true;
            string sResult = "";
            string sErrClass = "";

            WebReference11.tDEM oDEM = new WebReference11.tDEM();

            //-- Chargement du fichier XMl
            StreamReader r = new StreamReader(fnXml);
            XmlSerializer ser = new XmlSerializer(typeof(WebReference11.tCLOTURE));
            WebReference11.tCLOTURE oCLOTURE = (WebReference11.tCLOTURE)ser.Deserialize(r);
            r.Close();


            WebReference11.bEtatClotAffaireBind WS_ETATCLO = new WebReference11.bEtatClotAffaireBind();
            WS_ETATCLO.ENTETE = new WebReference11.tENTETE();
            InitEntete11(WS_ETATCLO.ENTETE);
            // Both service headers carry the client reference from the loaded closure as IdOpReal,
            // while the ARV header below keeps only what InitEntete11 sets.
            WS_ETATCLO.ENTETE.IdOpReal = oCLOTURE.REFCLOT.CODE.REFCLT;
            WS_ETATCLO.Url = sUrlETATCLOTURE;

            WebReference11.bClotureAffaireBind WS_CLO = new WebReference11.bClotureAffaireBind();
            WS_CLO.ENTETE = new WebReference11.tENTETE();
            InitEntete11(WS_CLO.ENTETE);
            WS_CLO.ENTETE.IdOpReal = oCLOTURE.REFCLOT.CODE.REFCLT;
            WS_CLO.Url = sUrlCLOTURE;

            // If the call throws, oAO keeps this empty instance, but it is never read in that case
            // because bErr stays true.
            WebReference11.tAVOPERE oAO = new WebReference11.tAVOPERE();
            WebReference11.tMSG oMSG = new WebReference11.tMSG();

            WebReference11.bAvisReceptionBind WS_ARV = new WebReference11.bAvisReceptionBind();
            WS_ARV.ENTETE = new WebReference11.tENTETE();
            InitEntete11(WS_ARV.ENTETE);

            sErrClass = "";
            Stream writerAO;
            System.Xml.XmlWriter xmlWriter;
            try
            {
                // Only the exact string "ETATCLOTURE" selects a status request; any other code,
                // including null or a different case, sends the full closure to the closing
                // service.
                if (sCodeOp == "ETATCLOTURE")
                {
                    oDEM.INFODEM = new WebReference11.tDEMINFODEM();
                    oDEM.INFODEM.IDDEM = WebReference11.tIDDEM.Item60;
                    oDEM.INFODEM.TYPEDEM = WebReference11.tTYPEDEM.EC;
                    // The request carries exactly one key, typed RefCloture and named "REFCLOT".
                    // Its closure reference is filled from the text file by SetTxtToRefClot11, not
                    // taken from oCLOTURE.
                    oDEM.REFDEM = new WebReference11.tDEMCLEDEM[1];
                    oDEM.REFDEM[0] = new WebReference11.tDEMCLEDEM();
                    oDEM.REFDEM[0].TYPECLEDEM = WebReference11.tTYPECLEDEM.RefCloture;
                    oDEM.REFDEM[0].NOMCLEDEM = "REFCLOT";
                    oDEM.REFDEM[0].VCLEDEM = new WebReference11.tDEMCLEDEMVCLEDEM();
                    oDEM.REFDEM[0].VCLEDEM.REFCLOT = new WebReference11.tREFCLOT();

                    SetTxtToRefClot11(fNameTxt, oDEM.REFDEM[0].VCLEDEM.REFCLOT);

                    //-- Ecriture d'un fichier XML AODEM
                    System.Xml.Serialization.XmlSerializer xmlSer;
                    string fnAO = fNameTxt;
                    // Builds the copy's name from the input name. "D:\in\clot.txt" or "clot.TXT"
                    // loses its four-character extension, so the first becomes
                    // "D:\in\clot-AODEM.xml"; "clot.dat" keeps its extension and gives
                    // "clot.dat-AODEM.xml". FileMode.Create overwrites an earlier copy.
                    if (fnAO.ToUpper().EndsWith(".TXT")) fnAO = fnAO.Substring(0, fnAO.Length - 4);
                    fnAO += "-AODEM.xml";
                    xmlSer = new System.Xml.Serialization.XmlSerializer(typeof(WebReference11.tDEM));
                    writerAO = new FileStream(fnAO, System.IO.FileMode.Create);
                    xmlWriter = new System.Xml.XmlTextWriter(writerAO, new UTF8Encoding());
                    xmlSer.Serialize(xmlWriter, oDEM);
                    // Closing the XmlTextWriter also closes the FileStream under it, so the
                    // request copy is complete on disk before the service is called.
                    xmlWriter.Close();
                    //-- fin d'ecriture


                    oAO = WS_ETATCLO.oEtatClotAffaire(oDEM);
                }
                else
                    oAO = WS_CLO.oClotureAffaire(oCLOTURE);
                bErr = false;
            }
            catch (SoapException se)
            {
                // A SOAP fault counts as an answer from the service, not a program failure. The
                // result stays "OK" while the MSG section records TYPEMSG "ERR" with the fault's
                // id, label and complement.
                sResult = "OK";


                // Each field is cut out of the fault detail text by hand. With InnerXml
                // "<ns:LIBMSG>Texte</ns:LIBMSG>", ":LIBMSG>" is found at 3, the substring from 11
                // is "Texte</ns:LIBMSG>", and cutting at the first "<" leaves "Texte". If the tag
                // is missing, the whole detail text goes to extraitMes; a null Detail gives "".
                string sLibMsg = se.Detail != null ? se.Detail.InnerXml : "";
                if (sLibMsg.IndexOf(":LIBMSG>") > 0)
                {
                    sLibMsg = sLibMsg.Substring(sLibMsg.IndexOf(":LIBMSG>") + 8);
                    if (sLibMsg.IndexOf("<") > 0)
                    {
                        sLibMsg = sLibMsg.Substring(0, sLibMsg.IndexOf("<"));
                    }
                }
                string sCplMsg = se.Detail != null ? se.Detail.InnerXml : "";
                if (sCplMsg.IndexOf(":CPLMSG>") > 0)
                {
                    sCplMsg = sCplMsg.Substring(sCplMsg.IndexOf(":CPLMSG>") + 8);
                    if (sCplMsg.IndexOf("<") > 0)
                    {
                        sCplMsg = sCplMsg.Substring(0, sCplMsg.IndexOf("<"));
                    }
                }
                string sIdMsg = se.Detail != null ? se.Detail.InnerXml : "";
                if (sIdMsg.IndexOf(":IDMSG>") > 0)
                {
                    // The offset is 7 because ":IDMSG>" is one character shorter than ":LIBMSG>"
                    // and ":CPLMSG>".
                    sIdMsg = sIdMsg.Substring(sIdMsg.IndexOf(":IDMSG>") + 7);
                    if (sIdMsg.IndexOf("<") > 0)
                    {
                        sIdMsg = sIdMsg.Substring(0, sIdMsg.IndexOf("<"));
                    }
                }

                // These fault fields go into the same text file the input came from, under the MSG
                // section.
                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sIdMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sLibMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sCplMsg), fNameTxt);

                bErr = true;
            }
            catch (Exception e)
            {
                // Any other exception, including a failure while writing the AODEM copy, makes the
                // run "ERR" and records the operation code and message under EXE/EXEERR.
                sResult = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + e.Message, fNameTxt);
                sErrClass = e.ToString();
                // ERRCLASS gets a short head of e.ToString(). The text is cut at the first
                // carriage return and then at the first space, and each cut ends one character
                // before that separator.
                if (sErrClass.IndexOf("\r") > 0) sErrClass = sErrClass.Substring(0, sErrClass.IndexOf("\r") - 1);
                if (sErrClass.IndexOf(" ") > 0) sErrClass = sErrClass.Substring(0, sErrClass.IndexOf(" ") - 1);
                CGlobal.WriteIni("EXE", "ERRCLASS", sErrClass, fNameTxt);

                bErr = true;
            }
            if (!bErr)
            {
                // A reply whose MSG array is null or empty is reported as an error with ERRCLASS
                // "PmsEdiCdc" instead of being read.
                if (oAO.MSG == null)
                {
                    sResult = "ERR";

                    CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + "L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                    CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);

                    bErr = true;
                }
                else
                {
                    if (oAO.MSG.Length == 0)
                    {
                        sResult = "ERR";

                        CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + "L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                        CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);

                        bErr = true;
                    }
                }

                if (!bErr)
                {
                    string sTypeMsg = "";
                    // From here the result is "OK" whatever the message type. Only the first
                    // INFOMSG of the first MSG is copied to the MSG section, and a null CPLMSG is
                    // written as "".
                    sResult = "OK";

                    //Ecrit les AO
                    if (oAO.MSG != null)
                    {
                        sTypeMsg = oAO.MSG[0].INFOMSG[0].TYPEMSG.ToString();

                        CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg, fNameTxt);
                        CGlobal.WriteIni("MSG", "IDMSG", oAO.MSG[0].INFOMSG[0].IDMSG, fNameTxt);
                        CGlobal.WriteIni("MSG", "LIBMSG", oAO.MSG[0].INFOMSG[0].LIBMSG, fNameTxt);
                        if (oAO.MSG[0].INFOMSG[0].CPLMSG != null)
                            CGlobal.WriteIni("MSG", "CPLMSG", oAO.MSG[0].INFOMSG[0].CPLMSG, fNameTxt);
                        else
                            CGlobal.WriteIni("MSG", "CPLMSG", "", fNameTxt);
                    }


                    // The acknowledgement and the save happen only when the returned message type
                    // is not ERR. For an ERR answer the method still returns "OK", with the
                    // message details recorded.
                    if (sTypeMsg != "ERR")
                    {
                        //-- Génère l'ARV
                        WebReference11.tMSGINFOMSG oINFOMSG = new WebReference11.tMSGINFOMSG();
                        // The ARV has one info entry of type ARV with id "800" and empty texts.
                        oINFOMSG.TYPEMSG = WebReference11.tTYPEMSG.ARV;
                        oINFOMSG.IDMSG = "800";
                        oINFOMSG.LIBMSG = "";
                        oINFOMSG.CPLMSG = "";
                        oMSG.INFOMSG = new WebReference11.tMSGINFOMSG[1];
                        oMSG.INFOMSG.SetValue(oINFOMSG, 0);
                        WebReference11.tMSGCLEMSG oCLEMSG = new WebReference11.tMSGCLEMSG();
                        // It has two keys: "reponse" holds the alphanumeric string "OK", and
                        // "RefClot" holds, as a complex value, the closure reference found in the
                        // reply's oAO.CLOTURE.
                        oMSG.REFMSG = new WebReference11.tMSGCLEMSG[2];
                        oMSG.REFMSG[0] = new WebReference11.tMSGCLEMSG();
                        oMSG.REFMSG[0].NOMCLEMSG = "reponse";
                        oMSG.REFMSG[0].TYPECLEMSG = WebReference11.tTYPECLEMSG.Alphanumerique;
                        oMSG.REFMSG[0].VCLEMSG = new WebReference11.tMSGCLEMSGVCLEMSG();
                        oMSG.REFMSG[0].VCLEMSG.Chaine = "OK";
                        oMSG.REFMSG[1] = new WebReference11.tMSGCLEMSG();
                        oMSG.REFMSG[1].NOMCLEMSG = "RefClot";
                        oMSG.REFMSG[1].TYPECLEMSG = WebReference11.tTYPECLEMSG.Complexe;
                        oMSG.REFMSG[1].VCLEMSG = new WebReference11.tMSGCLEMSGVCLEMSG();
                        oMSG.REFMSG[1].VCLEMSG.REFCLOT = oAO.CLOTURE.REFCLOT;

                        //-- Ecriture d'un fichier XML ARV
                        string fnARV = fNameTxt;
                        // The file is named by the same rule as the AODEM copy, with the suffix
                        // "-ARV.xml", and it is written before the acknowledgement is posted.
                        if (fnARV.ToUpper().EndsWith(".TXT")) fnARV = fnARV.Substring(0, fnARV.Length - 4);
                        fnARV += "-ARV.xml";
                        writerAO = new FileStream(fnARV, System.IO.FileMode.Create);
                        xmlWriter = new System.Xml.XmlTextWriter(writerAO, new UTF8Encoding());
                        XmlSerializer srlzArv = new XmlSerializer(typeof(WebReference11.tMSG));
                        srlzArv.Serialize(xmlWriter, oMSG);
                        xmlWriter.Close();
                        //-- fin d'ecriture

                        WS_ARV.Url = sUrlAVR;
                        // A failure while posting the acknowledgement only shows a message box.
                        // The result does not change, and the reply is still saved by
                        // execAOSave11.
                        try {
                            WS_ARV.oAvisReception(oMSG);
                        } catch (System.Exception ex) {
                            MessageBox.Show(ex.Message, "PmsEdiCdc - Service web : AVISRECEPTION");
                        }
                        execAOSave11(oAO, fNameTxt);
                    }

                }
            }



            // Every path that reaches this line has set sResult to "OK" or "ERR"; that value is
            // stored under EXE/EXERESULT and returned.
            CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameTxt);

            return sResult;
        }

        /// <summary>
        /// Follows the same steps as execCloture11 but uses the WebReference115 types with
        /// InitEntete115, SetTxtToRefClot115 and execAOSave115; the input XML still comes from
        /// TxtToClotXml11.
        /// </summary>
        private static string execCloture115(string sCodeOp, string fNameTxt)
        {

            // The conversion and deserialization sit outside the try block, so an error here
            // leaves the method before any EXE keys are written.
            string fnXml = TxtToClotXml11(fNameTxt);

            bool bErr = true;
            string sResult = "";
            string sErrClass = "";

            WebReference115.tDEM oDEM = new WebReference115.tDEM();

            //-- Chargement du fichier XMl
            StreamReader r = new StreamReader(fnXml);
            XmlSerializer ser = new XmlSerializer(typeof(WebReference115.tCLOTURE));
            WebReference115.tCLOTURE oCLOTURE = (WebReference115.tCLOTURE)ser.Deserialize(r);
            r.Close();


            WebReference115.bEtatClotAffaireBind WS_ETATCLO = new WebReference115.bEtatClotAffaireBind();
            WS_ETATCLO.ENTETE = new WebReference115.tENTETE();
            InitEntete115(WS_ETATCLO.ENTETE);
            // IdOpReal is copied into the status and closing headers only; the ARV header keeps
            // the InitEntete115 values.
            WS_ETATCLO.ENTETE.IdOpReal = oCLOTURE.REFCLOT.CODE.REFCLT;
            WS_ETATCLO.Url = sUrlETATCLOTURE;

            WebReference115.bClotureAffaireBind WS_CLO = new WebReference115.bClotureAffaireBind();
            WS_CLO.ENTETE = new WebReference115.tENTETE();
            InitEntete115(WS_CLO.ENTETE);
            WS_CLO.ENTETE.IdOpReal = oCLOTURE.REFCLOT.CODE.REFCLT;
            WS_CLO.Url = sUrlCLOTURE;

            WebReference115.tAVOPERE oAO = new WebReference115.tAVOPERE();
            WebReference115.tMSG oMSG = new WebReference115.tMSG();

            WebReference115.bAvisReceptionBind WS_ARV = new WebReference115.bAvisReceptionBind();
            WS_ARV.ENTETE = new WebReference115.tENTETE();
            InitEntete115(WS_ARV.ENTETE);

            sErrClass = "";
            Stream writerAO;
            System.Xml.XmlWriter xmlWriter;
            try
            {
                // Any sCodeOp other than exactly "ETATCLOTURE" sends the deserialized closure to
                // the closing service.
                if (sCodeOp == "ETATCLOTURE")
                {
                    oDEM.INFODEM = new WebReference115.tDEMINFODEM();
                    oDEM.INFODEM.IDDEM = WebReference115.tIDDEM.Item60;
                    oDEM.INFODEM.TYPEDEM = WebReference115.tTYPEDEM.EC;
                    oDEM.REFDEM = new WebReference115.tDEMCLEDEM[1];
                    oDEM.REFDEM[0] = new WebReference115.tDEMCLEDEM();
                    oDEM.REFDEM[0].TYPECLEDEM = WebReference115.tTYPECLEDEM.RefCloture;
                    oDEM.REFDEM[0].NOMCLEDEM = "REFCLOT";
                    oDEM.REFDEM[0].VCLEDEM = new WebReference115.tDEMCLEDEMVCLEDEM();
                    oDEM.REFDEM[0].VCLEDEM.REFCLOT = new WebReference115.tREFCLOT();

                    // The single "REFCLOT" key of the request is filled from the text file, not
                    // from oCLOTURE.
                    SetTxtToRefClot115(fNameTxt, oDEM.REFDEM[0].VCLEDEM.REFCLOT);

                    //-- Ecriture d'un fichier XML AODEM
                    System.Xml.Serialization.XmlSerializer xmlSer;
                    string fnAO = fNameTxt;
                    // The request copy sits next to the input, for example "clot.txt" becomes
                    // "clot-AODEM.xml", and replaces any earlier copy.
                    if (fnAO.ToUpper().EndsWith(".TXT")) fnAO = fnAO.Substring(0, fnAO.Length - 4);
                    fnAO += "-AODEM.xml";
                    xmlSer = new System.Xml.Serialization.XmlSerializer(typeof(WebReference115.tDEM));
                    writerAO = new FileStream(fnAO, System.IO.FileMode.Create);
                    xmlWriter = new System.Xml.XmlTextWriter(writerAO, new UTF8Encoding());
                    xmlSer.Serialize(xmlWriter, oDEM);
                    xmlWriter.Close();
                    //-- fin d'ecriture


                    oAO = WS_ETATCLO.oEtatClotAffaire(oDEM);
                }
                else
                    oAO = WS_CLO.oClotureAffaire(oCLOTURE);
                // This is reached only when the chosen service call returned a reply.
                bErr = false;
            }
            catch (SoapException se)
            {
                // A SOAP fault gives result "OK", with TYPEMSG "ERR" and the fault details written
                // to the MSG section.
                sResult = "OK";


                // Each field is the text between its ":TAG>" marker and the next "<" in the fault
                // detail; without the marker, the whole detail text is passed on.
                string sLibMsg = se.Detail != null ? se.Detail.InnerXml : "";
                if (sLibMsg.IndexOf(":LIBMSG>") > 0)
                {
                    sLibMsg = sLibMsg.Substring(sLibMsg.IndexOf(":LIBMSG>") + 8);
                    if (sLibMsg.IndexOf("<") > 0)
                    {
                        sLibMsg = sLibMsg.Substring(0, sLibMsg.IndexOf("<"));
                    }
                }
                string sCplMsg = se.Detail != null ? se.Detail.InnerXml : "";
                if (sCplMsg.IndexOf(":CPLMSG>") > 0)
                {
                    sCplMsg = sCplMsg.Substring(sCplMsg.IndexOf(":CPLMSG>") + 8);
                    if (sCplMsg.IndexOf("<") > 0)
                    {
                        sCplMsg = sCplMsg.Substring(0, sCplMsg.IndexOf("<"));
                    }
                }
                string sIdMsg = se.Detail != null ? se.Detail.InnerXml : "";
                if (sIdMsg.IndexOf(":IDMSG>") > 0)
                {
                    // The offset is 7 for ":IDMSG>" and 8 for the two longer markers.
                    sIdMsg = sIdMsg.Substring(sIdMsg.IndexOf(":IDMSG>") + 7);
                    if (sIdMsg.IndexOf("<") > 0)
                    {
                        sIdMsg = sIdMsg.Substring(0, sIdMsg.IndexOf("<"));
                    }
                }

                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sIdMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sLibMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sCplMsg), fNameTxt);

                bErr = true;
            }
            catch (Exception e)
            {
                // Exceptions other than SOAP faults, including file errors while writing the
                // request copy, give "ERR" and fill EXEERR and ERRCLASS.
                sResult = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + e.Message, fNameTxt);
                sErrClass = e.ToString();
                // The exception text is cut at the first carriage return, then at the first space,
                // each time one character before the separator.
                if (sErrClass.IndexOf("\r") > 0) sErrClass = sErrClass.Substring(0, sErrClass.IndexOf("\r") - 1);
                if (sErrClass.IndexOf(" ") > 0) sErrClass = sErrClass.Substring(0, sErrClass.IndexOf(" ") - 1);
                CGlobal.WriteIni("EXE", "ERRCLASS", sErrClass, fNameTxt);

                bErr = true;
            }
            if (!bErr)
            {
                // An answer with no MSG array, or an empty one, is turned into an "ERR" result
                // here.
                if (oAO.MSG == null)
                {
                    sResult = "ERR";

                    CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + "L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                    CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);

                    bErr = true;
                }
                else
                {
                    if (oAO.MSG.Length == 0)
                    {
                        sResult = "ERR";

                        CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + "L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                        CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);

                        bErr = true;
                    }
                }

                if (!bErr)
                {
                    string sTypeMsg = "";
                    // Only the first message's first info entry is recorded; CPLMSG is written as
                    // "" when null.
                    sResult = "OK";

                    //Ecrit les AO
                    if (oAO.MSG != null)
                    {
                        sTypeMsg = oAO.MSG[0].INFOMSG[0].TYPEMSG.ToString();

                        CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg, fNameTxt);
                        CGlobal.WriteIni("MSG", "IDMSG", oAO.MSG[0].INFOMSG[0].IDMSG, fNameTxt);
                        CGlobal.WriteIni("MSG", "LIBMSG", oAO.MSG[0].INFOMSG[0].LIBMSG, fNameTxt);
                        if (oAO.MSG[0].INFOMSG[0].CPLMSG != null)
                            CGlobal.WriteIni("MSG", "CPLMSG", oAO.MSG[0].INFOMSG[0].CPLMSG, fNameTxt);
                        else
                            CGlobal.WriteIni("MSG", "CPLMSG", "", fNameTxt);
                    }


                    // For an ERR message type the run ends "OK" without an acknowledgement or a
                    // save.
                    if (sTypeMsg != "ERR")
                    {
                        //-- Génère l'ARV
                        WebReference115.tMSGINFOMSG oINFOMSG = new WebReference115.tMSGINFOMSG();
                        // The acknowledgement is type ARV with id "800", a "reponse" key set to
                        // "OK", and a "RefClot" key echoing the returned closure reference.
                        oINFOMSG.TYPEMSG = WebReference115.tTYPEMSG.ARV;
                        oINFOMSG.IDMSG = "800";
                        oINFOMSG.LIBMSG = "";
                        oINFOMSG.CPLMSG = "";
                        oMSG.INFOMSG = new WebReference115.tMSGINFOMSG[1];
                        oMSG.INFOMSG.SetValue(oINFOMSG, 0);
                        WebReference115.tMSGCLEMSG oCLEMSG = new WebReference115.tMSGCLEMSG();
                        oMSG.REFMSG = new WebReference115.tMSGCLEMSG[2];
                        oMSG.REFMSG[0] = new WebReference115.tMSGCLEMSG();
                        oMSG.REFMSG[0].NOMCLEMSG = "reponse";
                        oMSG.REFMSG[0].TYPECLEMSG = WebReference115.tTYPECLEMSG.Alphanumerique;
                        oMSG.REFMSG[0].VCLEMSG = new WebReference115.tMSGCLEMSGVCLEMSG();
                        oMSG.REFMSG[0].VCLEMSG.Chaine = "OK";
                        oMSG.REFMSG[1] = new WebReference115.tMSGCLEMSG();
                        oMSG.REFMSG[1].NOMCLEMSG = "RefClot";
                        oMSG.REFMSG[1].TYPECLEMSG = WebReference115.tTYPECLEMSG.Complexe;
                        oMSG.REFMSG[1].VCLEMSG = new WebReference115.tMSGCLEMSGVCLEMSG();
                        oMSG.REFMSG[1].VCLEMSG.REFCLOT = oAO.CLOTURE.REFCLOT;

                        //-- Ecriture d'un fichier XML ARV
                        string fnARV = fNameTxt;
                        // Written as "<input without .txt>-ARV.xml" and replaced on every run.
                        if (fnARV.ToUpper().EndsWith(".TXT")) fnARV = fnARV.Substring(0, fnARV.Length - 4);
                        fnARV += "-ARV.xml";
                        writerAO = new FileStream(fnARV, System.IO.FileMode.Create);
                        xmlWriter = new System.Xml.XmlTextWriter(writerAO, new UTF8Encoding());
                        XmlSerializer srlzArv = new XmlSerializer(typeof(WebReference115.tMSG));
                        srlzArv.Serialize(xmlWriter, oMSG);
                        xmlWriter.Close();
                        //-- fin d'ecriture

                        WS_ARV.Url = sUrlAVR;
                        // A posting failure only shows a message box; the reply is saved either
                        // way.
                        try {
                            WS_ARV.oAvisReception(oMSG);
                        } catch (System.Exception ex) {
                            MessageBox.Show(ex.Message, "PmsEdiCdc - Service web : AVISRECEPTION");
                        }
                        execAOSave115(oAO, fNameTxt);
                    }

                }
            }



            // Every path that reaches this line has set sResult to "OK" or "ERR"; it is recorded
            // and returned.
            CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameTxt);

            return sResult;
        }
        #endregion
	}
}
