/*
 * Sends either a transfer order or a request for an operation notice to a SOAP service, and
 * records what comes back. The same logic appears twice, once for each set of generated proxy
 * types. Codes VRT and VRTMULTI turn the text file into XML with TxtToXml and validate the
 * resulting tVIREMENT; any other code builds a tDEM request, saves it as -AODEM.xml and calls the
 * AvisOpere service. Outcomes go through CGlobal.WriteIni for the input file: EXE entries hold run
 * errors and the final result, and MSG entries hold the service's message. When the returned
 * notice is not typed ERR, a reception acknowledgment is built, saved as -ARV.xml, posted, and the
 * notice is passed to execAOSave90 or execAOSave100.
 */
using Microsoft.Win32;
using System;
using System.Data.SqlClient;
using System.IO;
using System.Net.Sockets;
using System.Text;
using System.Xml;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Windows.Forms;
using System.Web.Services;
using Mangusta.Tokens; // SecurePGP
using System.Web.Services.Protocols;
using Encoding = System.Text.Encoding;

namespace PmsEdiCdc
{
    public partial class CMain
    {
        /// <summary>
        /// Returns "OK" or "ERR" and also stores it as EXE/EXERESULT. A SOAP fault counts as "OK",
        /// with the fault recorded under MSG. Any exception thrown before the try block leaves the
        /// method without writing EXERESULT: this covers TxtToXml, reading or deserializing the
        /// XML, and writing the -AODEM.xml file.
        /// </summary>
        private static string execValidation90(string sCodeOp, string fNameTxt)
        {
            // Celle-ci porte le nom du web service
            WebReference90.tVIREMENT virt = new PmsEdiCdc.WebReference90.tVIREMENT();
            // Only one of virt and demopere is filled below, chosen by sCodeOp; the other stays an
            // empty instance that is never sent.
            WebReference90.tDEM demopere = new PmsEdiCdc.WebReference90.tDEM();
            // Gestion du client du service web
            WebReference90.bValidationVirementBind bValidationVir = new PmsEdiCdc.WebReference90.bValidationVirementBind();
            // Both validation proxies are created, but only the one that matches sCodeOp gets an
            // ENTETE header. That header is needed later when IdOpReal is set on it.
            WebReference90.bValidationVirementMultiBind bValidationVirMulti = new PmsEdiCdc.WebReference90.bValidationVirementMultiBind();
            if (sCodeOp == "VRTMULTI")
            {
                bValidationVirMulti.ENTETE = new PmsEdiCdc.WebReference90.tENTETE();
                InitEntete90(bValidationVirMulti.ENTETE);
            }
            else
            {
                bValidationVir.ENTETE = new PmsEdiCdc.WebReference90.tENTETE();
                InitEntete90(bValidationVir.ENTETE);
            }
            // The notice and acknowledgment proxies always get a header, because either can be
            // used whatever the operation code is.
            WebReference90.bAvisOpereBind bAvisOpere = new PmsEdiCdc.WebReference90.bAvisOpereBind();
            bAvisOpere.ENTETE = new PmsEdiCdc.WebReference90.tENTETE();
            InitEntete90(bAvisOpere.ENTETE);
            WebReference90.bAvisReceptionBind bAvisRecept = new PmsEdiCdc.WebReference90.bAvisReceptionBind();
            bAvisRecept.ENTETE = new PmsEdiCdc.WebReference90.tENTETE();
            InitEntete90(bAvisRecept.ENTETE);
            // This placeholder is replaced by whatever the service call returns. If no call
            // succeeds, it is never read, because blExec stays true.
            WebReference90.tAVOPERE avisopere = new PmsEdiCdc.WebReference90.tAVOPERE();
            WebReference90.tMSG ToutPourLArch = new PmsEdiCdc.WebReference90.tMSG();
            // blExec is true while no usable notice is held. Only a service call that returns sets
            // it to false, and every error path sets it back to true.
            bool blExec = true;
            string sRetour = "";
            string NomFichierAO = fNameTxt.Substring(0, fNameTxt.Length - 4) + "-AO.xml";
            
            // The single | evaluates both comparisons; for bool operands the result is the same as
            // ||.
            if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
            {
                // Transformation en fichier xml du fichier des ordres de type "virement"  
                // fichier legacy puis lecture fichier xml 
                string fNameXML = TxtToXml(sCodeOp, fNameTxt);
                // The XML produced by TxtToXml must deserialize as a tVIREMENT, otherwise the
                // exception leaves this method.
                using (StreamReader sr = new StreamReader(fNameXML))
                {
                    XmlSerializer xs = new XmlSerializer(typeof(WebReference90.tVIREMENT));
                    virt = (WebReference90.tVIREMENT)xs.Deserialize(sr);
                    sr.Close();
                }
            }
            else
            {
                // Structure de la demande de l'avis d'opéré 
                demopere.INFODEM = new PmsEdiCdc.WebReference90.tDEMINFODEM();
                // Request identifier Item30 with type AO asks for an operation notice. The single
                // key is filled from the text file.
                demopere.INFODEM.IDDEM = WebReference90.tDEMINFODEMIDDEM.Item30;
                demopere.INFODEM.TYPEDEM = WebReference90.tDEMINFODEMTYPEDEM.AO;
                demopere.REFDEM = new PmsEdiCdc.WebReference90.tDEMCLEDEM[1];
                demopere.REFDEM[0] = new PmsEdiCdc.WebReference90.tDEMCLEDEM();
                demopere.REFDEM[0].TYPECLEDEM = WebReference90.tDEMCLEDEMTYPECLEDEM.RefVirement;
                // The request holds exactly one key, named REFVIRT and of type RefVirement, so the
                // notice is looked up by transfer reference.
                demopere.REFDEM[0].NOMCLEDEM = "REFVIRT";
                demopere.REFDEM[0].VCLEDEM = new PmsEdiCdc.WebReference90.tDEMCLEDEMVCLEDEM();
                demopere.REFDEM[0].VCLEDEM.REFVIRT = new WebReference90.tREFVIRT();
                // SetTxtToRefVirt90 fills the empty tREFVIRT from the contents of fNameTxt; only
                // the filled object is used afterwards.
                SetTxtToRefVirt90(fNameTxt, demopere.REFDEM[0].VCLEDEM.REFVIRT);
                XmlSerializer xs = new XmlSerializer(typeof(WebReference90.tDEM));
                string xmlfilename = fNameTxt;
                // The .TXT test ignores case, so the extension is removed only when it is present.
                // Example: "ord01.txt" becomes "ord01-AODEM.xml", while "ord01.dat" becomes
                // "ord01.dat-AODEM.xml".
                if (xmlfilename.ToUpper().EndsWith(".TXT"))
                    xmlfilename = xmlfilename.Substring(0, xmlfilename.Length - 4);
                xmlfilename = xmlfilename + "-AODEM.xml";
                // FileMode.Create overwrites any earlier request file of the same name. Closing
                // the writer flushes the UTF-8 XML before the service call.
                FileStream fs = new FileStream(xmlfilename, FileMode.Create);
                XmlTextWriter xw = new XmlTextWriter(fs, new UTF8Encoding());
                xs.Serialize(xw, demopere);
                xw.Close();
            }
            // The two error entries are blanked before the call, so they stay empty unless a catch
            // block or the empty-message check below fills them.
            CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
            CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
            // Only the service calls are inside this try block, so the catch blocks below handle
            // network and SOAP errors but not file preparation errors.
            try
            {
                if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
                {
                    if (sCodeOp == "VRT")
                    {
                        // The header's IdOpReal is copied from REFVIRT.CODE.REFCLT, so the
                        // deserialized order must contain that path or a NullReferenceException
                        // lands in the general catch.
                        bValidationVir.ENTETE.IdOpReal = virt.REFVIRT.CODE.REFCLT;
                        // Each proxy's Url is set from a member of CMain just before its call, so
                        // the endpoint is read at call time.
                        bValidationVir.Url = sUrlVRT;
                        avisopere = bValidationVir.oValidationVirement(virt);
                        // blExec is cleared only after the call returns, so a throwing call leaves
                        // it true.
                        blExec = false;
                    }
                    else
                    {
                        bValidationVirMulti.ENTETE.IdOpReal = virt.REFVIRT.CODE.REFCLT;
                        bValidationVirMulti.Url = sUrlVRTMULTI;
                        avisopere = bValidationVirMulti.oValidationVirementMulti(virt);
                        blExec = false;
                    }
                }
                else
                {
                    // Any code other than VRT and VRTMULTI goes to the AvisOpere service with the
                    // request built above.
                    bAvisOpere.Url = sUrlAO;
                    avisopere = bAvisOpere.oAvisOpere(demopere);
                    blExec = false;
                }
            }
            catch (System.Web.Services.Protocols.SoapException ex)
            {
                // A SOAP fault means the service answered with a business error. The run is marked
                // "OK" and the fault is stored as an ERR message instead of an execution error.
                sRetour = "OK";
                // Récupération du message d'erreur renvoyé par le WEBSERVICE
                string Msg = ex.Detail != null ? ex.Detail.InnerXml : "";
                // The tag is matched by its ":LIBMSG>" suffix, so any namespace prefix works.
                // Example: "<ns:LIBMSG>abc</ns:LIBMSG>" has the suffix at index 3; 3 + 8 skips the
                // 8-character suffix, which leaves "abc</ns:LIBMSG>", and cutting at "<" gives
                // "abc".
                if (Msg.IndexOf(":LIBMSG>") > 0)
                {
                    Msg = Msg.Substring(Msg.IndexOf(":LIBMSG>") + 8);
                    if (Msg.IndexOf("<") > 0)
                    {
                        Msg = Msg.Substring(0, Msg.IndexOf("<"));
                    }
                }

                // Each field is extracted from a fresh copy of the full Detail XML, because the
                // previous extraction overwrote its own variable. When a tag is not found, the
                // whole InnerXml is passed on to extraitMes.
                string Cplmsg = ex.Detail != null ? ex.Detail.InnerXml : "";
                if (Cplmsg.IndexOf(":CPLMSG>") > 0)
                {
                    Cplmsg = Cplmsg.Substring(Cplmsg.IndexOf(":CPLMSG>") + 8);
                    if (Cplmsg.IndexOf("<") > 0)
                    {
                        Cplmsg = Cplmsg.Substring(0, Cplmsg.IndexOf("<"));
                    }
                }

                string IDMsg = ex.Detail != null ? ex.Detail.InnerXml : "";
                if (IDMsg.IndexOf(":IDMSG>") > 0)
                {
                    // ":IDMSG>" is 7 characters long, one shorter than the other two tags, hence
                    // +7 instead of +8.
                    IDMsg = IDMsg.Substring(IDMsg.IndexOf(":IDMSG>") + 7);
                    if (IDMsg.IndexOf("<") > 0)
                    {
                        IDMsg = IDMsg.Substring(0, IDMsg.IndexOf("<"));
                    }
                }

                // TYPEMSG is forced to ERR; the other three values go through extraitMes, which
                // receives the field name and the extracted text.
                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", IDMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", Msg), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", Cplmsg), fNameTxt);
                // Setting blExec here skips all notice handling and the acknowledgment below.
                blExec = true;
            }
            catch (System.Exception ex)
            {
                // Any other failure, such as network errors, a bad URL, or a missing REFVIRT path,
                // is an execution error. Its message goes to EXEERR, prefixed with the operation
                // code.
                sRetour = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + ex.Message, fNameTxt);
                string erreur = ex.ToString();
                // ERRCLASS gets only a short leading part of ex.ToString(): the text is cut near
                // its first carriage return and then near its first space.
                if (erreur.IndexOf("\r") > 0)
                    erreur = erreur.Substring(0, erreur.IndexOf("\r") - 1);
                if (erreur.IndexOf(" ") > 0)
                    erreur = erreur.Substring(0, erreur.IndexOf(" ") - 1);

                CGlobal.WriteIni("EXE", "ERRCLASS", erreur, fNameTxt);
                blExec = true;
            }
            // Avis opéré a été reçu
            if (blExec == false)
            {
                // l'avis d'opéré ne doit pas être vide ?! 
                if (avisopere.MSG == null)
                {
                    // A returned notice with no MSG array is treated as an execution error, with
                    // ERRCLASS set to "PmsEdiCdc" so it can be told apart from exception classes.
                    sRetour = "ERR";
                    CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                    CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
                    blExec = true;
                }
                else
                {
                    // An empty MSG array is handled the same way, so the code after this point can
                    // read MSG[0].
                    if (avisopere.MSG.Length == 0)
                    {
                        sRetour = "ERR";
                        CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                        CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
                        blExec = true;
                    }
                }
                // This is reached only when a notice came back with at least one message.
                if (blExec == false)
                {
                    // Only MSG[0].INFOMSG[0] is read; that element must exist, and any further
                    // messages are ignored.
                    string TypeOp = "";
                    sRetour = "OK";
                    if (avisopere.MSG != null)
                    {
                        // On lit le message renvoyé par le WEBSERVICE
                        TypeOp = avisopere.MSG[0].INFOMSG[0].TYPEMSG.ToString();
                        // The service's own message type, id, label and complement are copied to
                        // the MSG section. This overwrites nothing from a SOAP fault, because both
                        // cannot happen in the same run.
                        CGlobal.WriteIni("MSG", "TYPEMSG", TypeOp, fNameTxt);
                        CGlobal.WriteIni("MSG", "IDMSG", avisopere.MSG[0].INFOMSG[0].IDMSG, fNameTxt);
                        CGlobal.WriteIni("MSG", "LIBMSG", avisopere.MSG[0].INFOMSG[0].LIBMSG, fNameTxt);
                        CGlobal.WriteIni("MSG", "CPLMSG", avisopere.MSG[0].INFOMSG[0].CPLMSG, fNameTxt);
                    }
                    // Avis d'opéré successfull
                    if (TypeOp != "ERR")
                    {
                        // Création de l'avis de reception	
                        WebReference90.tMSGINFOMSG INFOMSG = new PmsEdiCdc.WebReference90.tMSGINFOMSG();
                        // The acknowledgment is typed ARV with id "800" and an empty label and
                        // complement.
                        INFOMSG.TYPEMSG = WebReference90.tMSGINFOMSGTYPEMSG.ARV;
                        INFOMSG.IDMSG = "800";
                        INFOMSG.LIBMSG = "";
                        INFOMSG.CPLMSG = "";
                        ToutPourLArch.INFOMSG = new PmsEdiCdc.WebReference90.tMSGINFOMSG[1];
                        ToutPourLArch.INFOMSG.SetValue(INFOMSG, 0);
                        WebReference90.tMSGCLEMSG RefMsg = new PmsEdiCdc.WebReference90.tMSGCLEMSG();
                        // REFMSG holds two keys: "reponse" with the text "OK", and "RefVirt"
                        // carrying the transfer reference from the received notice.
                        ToutPourLArch.REFMSG = new PmsEdiCdc.WebReference90.tMSGCLEMSG[2];
                        ToutPourLArch.REFMSG[0] = new PmsEdiCdc.WebReference90.tMSGCLEMSG();
                        ToutPourLArch.REFMSG[0].NOMCLEMSG = "reponse";
                        ToutPourLArch.REFMSG[0].TYPECLEMSG = WebReference90.tMSGCLEMSGTYPECLEMSG.Alphanumerique;
                        ToutPourLArch.REFMSG[0].VCLEMSG = new PmsEdiCdc.WebReference90.tMSGCLEMSGVCLEMSG();
                        ToutPourLArch.REFMSG[0].VCLEMSG.Chaine = "OK";
                        ToutPourLArch.REFMSG[1] = new PmsEdiCdc.WebReference90.tMSGCLEMSG();
                        ToutPourLArch.REFMSG[1].NOMCLEMSG = "RefVirt";
                        ToutPourLArch.REFMSG[1].TYPECLEMSG = WebReference90.tMSGCLEMSGTYPECLEMSG.Complexe;
                        ToutPourLArch.REFMSG[1].VCLEMSG = new PmsEdiCdc.WebReference90.tMSGCLEMSGVCLEMSG();
                        // The transfer reference comes from the notice's VIREMENT, so a notice
                        // without VIREMENT throws here, outside any try block, and leaves the
                        // method.
                        ToutPourLArch.REFMSG[1].VCLEMSG.REFVIRT = avisopere.VIREMENT.REFVIRT;
                        // The file name is derived the same way as for the request. Example:
                        // "ord01.txt" gives "ord01-ARV.xml". The file is written before sending,
                        // so it exists even if the send fails.
                        string xmlfilename = fNameTxt;
                        if (xmlfilename.ToUpper().EndsWith(".TXT"))
                            xmlfilename = xmlfilename.Substring(0, xmlfilename.Length - 4);
                        xmlfilename = xmlfilename + "-ARV.xml";
                        FileStream fs = new FileStream(xmlfilename, FileMode.Create);
                        XmlTextWriter xw = new XmlTextWriter(fs, new UTF8Encoding());
                        XmlSerializer xs = new XmlSerializer(typeof(WebReference90.tMSG));
                        xs.Serialize(xw, ToutPourLArch);
                        xw.Close();
                        // The acknowledgment is sent only after the notice has been accepted and
                        // its message recorded.
                        bAvisRecept.Url = sUrlAVR;
                        try
                        {
                            // The return value of oAvisReception is not used.
                            bAvisRecept.oAvisReception(ToutPourLArch);
                        }
                        catch (System.Exception ex)
                        {
                            // A failed acknowledgment only shows a message box, which blocks until
                            // dismissed; sRetour stays "OK" and the notice is still saved below.
                            MessageBox.Show(ex.Message, "PmsEdiCdc - Service web : AVISRECEPTION");
                        }
                        // execAOSave90 receives the notice whether or not the acknowledgment was
                        // delivered.
                        execAOSave90(avisopere, fNameTxt);
                    }
                }
            }
            // sRetour stays "OK" even when the returned message type is ERR, because only the
            // acknowledgment step is skipped in that case.
            CGlobal.WriteIni("EXE", "EXERESULT", sRetour, fNameTxt);
            return sRetour;
        }
        /// <summary>
        /// Follows the same steps and results as execValidation90, but with the WebReference100
        /// proxy types and the helpers InitEntete100, SetTxtToRefVirt100 and execAOSave100. The
        /// URLs are shared with execValidation90.
        /// </summary>
        private static string execValidation100(string sCodeOp, string fNameTxt)
        {
            // Celle-ci porte le nom du web service
            WebReference100.tVIREMENT virt = new PmsEdiCdc.WebReference100.tVIREMENT();
            WebReference100.tDEM demopere = new PmsEdiCdc.WebReference100.tDEM();
            // Gestion du client du service web
            WebReference100.bValidationVirementBind bValidationVir = new PmsEdiCdc.WebReference100.bValidationVirementBind();
            WebReference100.bValidationVirementMultiBind bValidationVirMulti = new PmsEdiCdc.WebReference100.bValidationVirementMultiBind();
            // Only the validation proxy that matches sCodeOp gets a header. VRT and any code other
            // than VRTMULTI use the single-transfer proxy.
            if (sCodeOp == "VRTMULTI")
            {
                bValidationVirMulti.ENTETE = new PmsEdiCdc.WebReference100.tENTETE();
                InitEntete100(bValidationVirMulti.ENTETE);
            }
            else
            {
                bValidationVir.ENTETE = new PmsEdiCdc.WebReference100.tENTETE();
                InitEntete100(bValidationVir.ENTETE);
            }
            WebReference100.bAvisOpereBind bAvisOpere = new PmsEdiCdc.WebReference100.bAvisOpereBind();
            bAvisOpere.ENTETE = new PmsEdiCdc.WebReference100.tENTETE();
            InitEntete100(bAvisOpere.ENTETE);
            WebReference100.bAvisReceptionBind bAvisRecept = new PmsEdiCdc.WebReference100.bAvisReceptionBind();
            bAvisRecept.ENTETE = new PmsEdiCdc.WebReference100.tENTETE();
            InitEntete100(bAvisRecept.ENTETE);
            WebReference100.tAVOPERE avisopere = new PmsEdiCdc.WebReference100.tAVOPERE();
            WebReference100.tMSG ToutPourLArch = new PmsEdiCdc.WebReference100.tMSG();
            bool blExec = true;
            string sRetour = "";
            string NomFichierAO = fNameTxt.Substring(0, fNameTxt.Length - 4) + "-AO.xml";

            // VRT and VRTMULTI share the text-to-XML conversion; the resulting XML must
            // deserialize as a WebReference100 tVIREMENT.
            if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
            {
                // Transformation en fichier xml du fichier des ordres de type "virement"  
                // fichier legacy puis lecture fichier xml 
                string fNameXML = TxtToXml(sCodeOp, fNameTxt);
                using (StreamReader sr = new StreamReader(fNameXML))
                {
                    XmlSerializer xs = new XmlSerializer(typeof(WebReference100.tVIREMENT));
                    virt = (WebReference100.tVIREMENT)xs.Deserialize(sr);
                    sr.Close();
                }
            }
            else
            {
                // Structure de la demande de l'avis d'opéré 
                demopere.INFODEM = new PmsEdiCdc.WebReference100.tDEMINFODEM();
                // The notice request has identifier Item30, type AO and a single REFVIRT key of
                // type RefVirement.
                demopere.INFODEM.IDDEM = WebReference100.tDEMINFODEMIDDEM.Item30;
                demopere.INFODEM.TYPEDEM = WebReference100.tDEMINFODEMTYPEDEM.AO;
                demopere.REFDEM = new PmsEdiCdc.WebReference100.tDEMCLEDEM[1];
                demopere.REFDEM[0] = new PmsEdiCdc.WebReference100.tDEMCLEDEM();
                demopere.REFDEM[0].TYPECLEDEM = WebReference100.tDEMCLEDEMTYPECLEDEM.RefVirement;
                demopere.REFDEM[0].NOMCLEDEM = "REFVIRT";
                demopere.REFDEM[0].VCLEDEM = new PmsEdiCdc.WebReference100.tDEMCLEDEMVCLEDEM();
                demopere.REFDEM[0].VCLEDEM.REFVIRT = new WebReference100.tREFVIRT();
                // The reference key is filled from fNameTxt by SetTxtToRefVirt100 before the
                // request is serialized.
                SetTxtToRefVirt100(fNameTxt, demopere.REFDEM[0].VCLEDEM.REFVIRT);
                XmlSerializer xs = new XmlSerializer(typeof(WebReference100.tDEM));
                string xmlfilename = fNameTxt;
                if (xmlfilename.ToUpper().EndsWith(".TXT"))
                    xmlfilename = xmlfilename.Substring(0, xmlfilename.Length - 4);
                xmlfilename = xmlfilename + "-AODEM.xml";
                // The -AODEM.xml request file is overwritten on each run and closed before the
                // service call.
                FileStream fs = new FileStream(xmlfilename, FileMode.Create);
                XmlTextWriter xw = new XmlTextWriter(fs, new UTF8Encoding());
                xs.Serialize(xw, demopere);
                xw.Close();
            }
            // The error entries are blanked first, so a run that succeeds leaves them empty.
            CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
            CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
            try
            {
                if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
                {
                    if (sCodeOp == "VRT")
                    {
                        // IdOpReal is taken from the order's REFVIRT.CODE.REFCLT; if that path is
                        // missing, the general catch handles it.
                        bValidationVir.ENTETE.IdOpReal = virt.REFVIRT.CODE.REFCLT;
                        bValidationVir.Url = sUrlVRT;
                        avisopere = bValidationVir.oValidationVirement(virt);
                        blExec = false;
                    }
                    else
                    {
                        bValidationVirMulti.ENTETE.IdOpReal = virt.REFVIRT.CODE.REFCLT;
                        bValidationVirMulti.Url = sUrlVRTMULTI;
                        avisopere = bValidationVirMulti.oValidationVirementMulti(virt);
                        blExec = false;
                    }
                }
                else
                {
                    // Codes other than VRT and VRTMULTI query the notice service at sUrlAO.
                    bAvisOpere.Url = sUrlAO;
                    avisopere = bAvisOpere.oAvisOpere(demopere);
                    blExec = false;
                }
            }
            catch (System.Web.Services.Protocols.SoapException ex)
            {
                // A SOAP fault is recorded as an ERR message, and the run result is still "OK".
                sRetour = "OK";
                // Récupération du message d'erreur renvoyé par le WEBSERVICE
                string Msg = ex.Detail != null ? ex.Detail.InnerXml : "";
                if (Msg.IndexOf(":LIBMSG>") > 0)
                {
                    Msg = Msg.Substring(Msg.IndexOf(":LIBMSG>") + 8);
                    if (Msg.IndexOf("<") > 0)
                    {
                        Msg = Msg.Substring(0, Msg.IndexOf("<"));
                    }
                }

                string Cplmsg = ex.Detail != null ? ex.Detail.InnerXml : "";
                if (Cplmsg.IndexOf(":CPLMSG>") > 0)
                {
                    Cplmsg = Cplmsg.Substring(Cplmsg.IndexOf(":CPLMSG>") + 8);
                    if (Cplmsg.IndexOf("<") > 0)
                    {
                        Cplmsg = Cplmsg.Substring(0, Cplmsg.IndexOf("<"));
                    }
                }

                string IDMsg = ex.Detail != null ? ex.Detail.InnerXml : "";
                if (IDMsg.IndexOf(":IDMSG>") > 0)
                {
                    // The IDMSG tag suffix is 7 characters, while LIBMSG and CPLMSG use 8. Without
                    // a matching tag, the full Detail XML is passed to extraitMes.
                    IDMsg = IDMsg.Substring(IDMsg.IndexOf(":IDMSG>") + 7);
                    if (IDMsg.IndexOf("<") > 0)
                    {
                        IDMsg = IDMsg.Substring(0, IDMsg.IndexOf("<"));
                    }
                }

                // The MSG section takes type ERR plus the three values cleaned by extraitMes.
                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", IDMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", Msg), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", Cplmsg), fNameTxt);
                blExec = true;
            }
            catch (System.Exception ex)
            {
                // Non-SOAP failures give "ERR", with EXEERR set to "code : message" and ERRCLASS
                // set to a short leading part of the exception text.
                sRetour = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + ex.Message, fNameTxt);
                string erreur = ex.ToString();
                if (erreur.IndexOf("\r") > 0)
                    erreur = erreur.Substring(0, erreur.IndexOf("\r") - 1);
                if (erreur.IndexOf(" ") > 0)
                    erreur = erreur.Substring(0, erreur.IndexOf(" ") - 1);

                CGlobal.WriteIni("EXE", "ERRCLASS", erreur, fNameTxt);
                blExec = true;
            }
            // Avis opéré a été reçu
            if (blExec == false)
            {
                // l'avis d'opéré ne doit pas être vide ?! 
                if (avisopere.MSG == null)
                {
                    // A notice whose MSG is null or empty is an execution error with ERRCLASS
                    // "PmsEdiCdc".
                    sRetour = "ERR";
                    CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                    CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
                    blExec = true;
                }
                else
                {
                    if (avisopere.MSG.Length == 0)
                    {
                        sRetour = "ERR";
                        CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                        CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
                        blExec = true;
                    }
                }
                if (blExec == false)
                {
                    string TypeOp = "";
                    // From here on, MSG holds at least one element; only the first INFOMSG of the
                    // first MSG is recorded.
                    sRetour = "OK";
                    if (avisopere.MSG != null)
                    {
                        // On lit le message renvoyé par le WEBSERVICE
                        TypeOp = avisopere.MSG[0].INFOMSG[0].TYPEMSG.ToString();
                        // The message type, id, label and complement returned by the service are
                        // written to the MSG section.
                        CGlobal.WriteIni("MSG", "TYPEMSG", TypeOp, fNameTxt);
                        CGlobal.WriteIni("MSG", "IDMSG", avisopere.MSG[0].INFOMSG[0].IDMSG, fNameTxt);
                        CGlobal.WriteIni("MSG", "LIBMSG", avisopere.MSG[0].INFOMSG[0].LIBMSG, fNameTxt);
                        CGlobal.WriteIni("MSG", "CPLMSG", avisopere.MSG[0].INFOMSG[0].CPLMSG, fNameTxt);
                    }
                    // Avis d'opéré successfull
                    if (TypeOp != "ERR")
                    {
                        // Création de l'avis de reception	
                        WebReference100.tMSGINFOMSG INFOMSG = new PmsEdiCdc.WebReference100.tMSGINFOMSG();
                        // When the returned type is not ERR, an ARV acknowledgment with id "800"
                        // is built. It has two keys: "reponse"="OK" and "RefVirt".
                        INFOMSG.TYPEMSG = WebReference100.tMSGINFOMSGTYPEMSG.ARV;
                        INFOMSG.IDMSG = "800";
                        INFOMSG.LIBMSG = "";
                        INFOMSG.CPLMSG = "";
                        ToutPourLArch.INFOMSG = new PmsEdiCdc.WebReference100.tMSGINFOMSG[1];
                        ToutPourLArch.INFOMSG.SetValue(INFOMSG, 0);
                        WebReference100.tMSGCLEMSG RefMsg = new PmsEdiCdc.WebReference100.tMSGCLEMSG();
                        ToutPourLArch.REFMSG = new PmsEdiCdc.WebReference100.tMSGCLEMSG[2];
                        ToutPourLArch.REFMSG[0] = new PmsEdiCdc.WebReference100.tMSGCLEMSG();
                        ToutPourLArch.REFMSG[0].NOMCLEMSG = "reponse";
                        ToutPourLArch.REFMSG[0].TYPECLEMSG = WebReference100.tMSGCLEMSGTYPECLEMSG.Alphanumerique;
                        ToutPourLArch.REFMSG[0].VCLEMSG = new PmsEdiCdc.WebReference100.tMSGCLEMSGVCLEMSG();
                        ToutPourLArch.REFMSG[0].VCLEMSG.Chaine = "OK";
                        ToutPourLArch.REFMSG[1] = new PmsEdiCdc.WebReference100.tMSGCLEMSG();
                        ToutPourLArch.REFMSG[1].NOMCLEMSG = "RefVirt";
                        ToutPourLArch.REFMSG[1].TYPECLEMSG = WebReference100.tMSGCLEMSGTYPECLEMSG.Complexe;
                        ToutPourLArch.REFMSG[1].VCLEMSG = new PmsEdiCdc.WebReference100.tMSGCLEMSGVCLEMSG();
                        // The notice must carry VIREMENT, otherwise this line throws outside any
                        // try block.
                        ToutPourLArch.REFMSG[1].VCLEMSG.REFVIRT = avisopere.VIREMENT.REFVIRT;
                        string xmlfilename = fNameTxt;
                        if (xmlfilename.ToUpper().EndsWith(".TXT"))
                            xmlfilename = xmlfilename.Substring(0, xmlfilename.Length - 4);
                        xmlfilename = xmlfilename + "-ARV.xml";
                        // The acknowledgment is saved as -ARV.xml, with .TXT removed in any case,
                        // before it is sent.
                        FileStream fs = new FileStream(xmlfilename, FileMode.Create);
                        XmlTextWriter xw = new XmlTextWriter(fs, new UTF8Encoding());
                        XmlSerializer xs = new XmlSerializer(typeof(WebReference100.tMSG));
                        xs.Serialize(xw, ToutPourLArch);
                        xw.Close();
                        bAvisRecept.Url = sUrlAVR;
                        try
                        {
                            // The acknowledgment goes to sUrlAVR; its result is not used.
                            bAvisRecept.oAvisReception(ToutPourLArch);
                        }
                        catch (System.Exception ex)
                        {
                            // A send failure only shows a message box and does not change the run
                            // result.
                            MessageBox.Show(ex.Message, "PmsEdiCdc - Service web : AVISRECEPTION");
                        }
                        // The notice is saved through execAOSave100 even when the acknowledgment
                        // could not be delivered.
                        execAOSave100(avisopere, fNameTxt);
                    }
                }
            }
            // EXERESULT is written on every path that reaches the end: "OK" after a notice or a
            // SOAP fault, "ERR" after an exception or an empty notice.
            CGlobal.WriteIni("EXE", "EXERESULT", sRetour, fNameTxt);
            return sRetour;
        }
    }
}
