/*
 * Runs one EDI exchange against the version-115 web references. VRT and VRTMULTI send the transfer
 * that TxtToXml converts from the operation file to the single or multiple validation service. Any
 * other code builds an avis-opéré request, saves it as -AODEM.xml and sends it to the AO service.
 * Replies and SOAP fault details land in the MSG section of fNameTxt via CGlobal.WriteIni, and
 * failures in its EXE section. A reply not of type ERR triggers an ARV acknowledgement, saved as
 * -ARV.xml and sent to the reception service, before execAOSave115 stores the reply; each major
 * step is traced into sOperationLog, and the "OK"/"ERR" result is both returned and stored as
 * EXE/EXERESULT.
 */
using System;
using System.Text;
using System.Windows.Forms;

namespace PmsEdiCdc
{
	public partial class CMain
	{

        #region CODE GENERE MAIS INACCESSIBLE...
        /// <summary>
        /// "OK" means a service answered, even with a SOAP fault or an ERR-typed message, so the
        /// business outcome is in MSG/TYPEMSG. "ERR" means the call threw anything else or the
        /// reply held no message. Exceptions from TxtToXml, deserialization or writing -AODEM.xml
        /// propagate to the caller without EXERESULT being written.
        /// </summary>
        private static string execValidation115(string sCodeOp, string fNameTxt)
        {
            // These are default instances: the VRT paths replace ediVirement with the deserialized
            // transfer, and only the AO path fills edidDem.
            WebReference115.tVIREMENT ediVirement = new WebReference115.tVIREMENT();
            WebReference115.tDEM edidDem = new WebReference115.tDEM();
            WebReference115.bValidationVirementBind wsValidation = new WebReference115.bValidationVirementBind();
            WebReference115.bValidationVirementMultiBind wsValidationMulti = new WebReference115.bValidationVirementMultiBind();

            // Only the binding chosen by sCodeOp gets its header, and every code other than
            // VRTMULTI, AO requests included, goes through the else branch.
            if (sCodeOp == "VRTMULTI")
            {
                wsValidationMulti.ENTETE = new WebReference115.tENTETE();
                InitEntete115(wsValidationMulti.ENTETE);
            }
            else
            {
                wsValidation.ENTETE = new WebReference115.tENTETE();
                InitEntete115(wsValidation.ENTETE);
            }

            // The AO and reception headers are built whatever sCodeOp is, since an acknowledgement
            // may follow any successful call.
            WebReference115.bAvisOpereBind wsAO = new WebReference115.bAvisOpereBind();
            wsAO.ENTETE = new WebReference115.tENTETE();
            InitEntete115(wsAO.ENTETE);

            WebReference115.bAvisReceptionBind wsAVR = new WebReference115.bAvisReceptionBind();
            wsAVR.ENTETE = new WebReference115.tENTETE();
            InitEntete115(wsAVR.ENTETE);

            // Variables
            WebReference115.tAVOPERE ediAVO = new WebReference115.tAVOPERE();
            WebReference115.tMSG msgARV = new WebReference115.tMSG();
            // bErr stays true unless a service call returns, and the reply handling below depends
            // on it.
            bool bErr = true;
            string sRetVal = "";
            string fNameXml;
            fNameXml = fNameTxt.Substring(0, fNameTxt.Length - 4) + "-AO.xml";    // -4 --> .txt

            // Donnees d'envoi
            if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
            {
                //	Variables
                string sXmlFileName = TxtToXml(sCodeOp, fNameTxt);
                // The XML written by TxtToXml must deserialize as tVIREMENT, and the finally block
                // closes the reader even when deserialization throws.
                System.IO.StreamReader fsXml = new System.IO.StreamReader(sXmlFileName);
                System.Xml.Serialization.XmlSerializer srlVIREMENT;

                //'execution de vir
                srlVIREMENT = new System.Xml.Serialization.XmlSerializer(typeof(WebReference115.tVIREMENT));
                try
                {
                    ediVirement = (WebReference115.tVIREMENT)srlVIREMENT.Deserialize(fsXml);
                }
                finally
                {
                    fsXml.Close();
                }
            }
            else
            {
                //	Init de l'EDI AO
                edidDem.INFODEM = new WebReference115.tDEMINFODEM();
                // The request holds one key, typed RefVirement and named REFVIRT, and
                // SetTxtToRefVirt115 copies the transfer reference fields from the text file into
                // it.
                edidDem.INFODEM.IDDEM = WebReference115.tIDDEM.Item30;
                edidDem.INFODEM.TYPEDEM = WebReference115.tTYPEDEM.AO;
                edidDem.REFDEM = new WebReference115.tDEMCLEDEM[1];
                edidDem.REFDEM[0] = new WebReference115.tDEMCLEDEM();
                edidDem.REFDEM[0].TYPECLEDEM = WebReference115.tTYPECLEDEM.RefVirement;
                edidDem.REFDEM[0].NOMCLEDEM = "REFVIRT";
                edidDem.REFDEM[0].VCLEDEM = new WebReference115.tDEMCLEDEMVCLEDEM();
                edidDem.REFDEM[0].VCLEDEM.REFVIRT = new WebReference115.tREFVIRT();
                SetTxtToRefVirt115(fNameTxt, edidDem.REFDEM[0].VCLEDEM.REFVIRT);

                // Creation du XML
                System.Xml.Serialization.XmlSerializer srlDem = new System.Xml.Serialization.XmlSerializer(typeof(WebReference115.tDEM));
                string fileAODEM = fNameTxt;
                // The extension check ignores case: "op.txt" gives "op-AODEM.xml" and "op.dat"
                // gives "op.dat-AODEM.xml". An existing file of that name is overwritten.
                if (fileAODEM.ToUpper().EndsWith(".TXT")) fileAODEM = fileAODEM.Substring(0, fileAODEM.Length - 4);
                fileAODEM += "-AODEM.xml";
                System.IO.Stream stAODEM = new System.IO.FileStream(fileAODEM, System.IO.FileMode.Create);
                System.Xml.XmlWriter xwAODEM = new System.Xml.XmlTextWriter(stAODEM, new System.Text.UTF8Encoding());
                srlDem.Serialize(xwAODEM, edidDem);
                // Closing the writer flushes the XML and closes the FileStream under it.
                xwAODEM.Close();
            }

            //	Test de la DLL appelante	(ignore Err)
            CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);	// effacement itmes d'erreurs
            // Together with EXEERR just above, this blanks the error entries before the call so
            // that only this run's failure details remain in the file.
            CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

            //'execution du validation
            try
            {
                if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
                {
                    if (sCodeOp == "VRT")
                    {   // execution de vrt simple
                        // The header's operation id is the client reference read from the
                        // deserialized transfer, so REFVIRT.CODE must be present.
                        wsValidation.ENTETE.IdOpReal = ediVirement.REFVIRT.CODE.REFCLT;
                        wsValidation.Url = sUrlVRT;
                        // A trace line precedes each service call, so a run that hangs in a call
                        // leaves that line last in sOperationLog.
                        CGlobal.logAppend(sOperationLog, "wsValidation.oValidationVirement(ediVirement)");
                        ediAVO = wsValidation.oValidationVirement(ediVirement);
                        bErr = false;
                    }	// fin VRT simple
                    else
                    {       //	sCodeOp=VRTMULTI
                        // execution de vrt multi
                        wsValidationMulti.ENTETE.IdOpReal = ediVirement.REFVIRT.CODE.REFCLT;
                        wsValidationMulti.Url = sUrlVRTMULTI;
                        CGlobal.logAppend(sOperationLog, "wsValidation.oValidationVirementMulti(ediVirement)");
                        ediAVO = wsValidationMulti.oValidationVirementMulti(ediVirement);
                        bErr = false;
                    }   // fin VRT multi
                }
                else
                {           //	demande d'AO
                    wsAO.Url = sUrlAO;
                    CGlobal.logAppend(sOperationLog, "wsValidation.oAvisOpere(aoDem)");
                    ediAVO = wsAO.oAvisOpere(edidDem);
                    bErr = false;
                } // fin demande AO
            }
            catch (System.Web.Services.Protocols.SoapException soapEx)
            {
                // A SOAP fault is a service-side answer, so the result stays "OK" and the fault is
                // recorded as a message of type ERR.
                sRetVal = "OK";
                string strMsg, strCplmsg, strIdmsg;
                // Unlike CPLMSG and IDMSG, the label falls back to the fault's Message text when
                // there is no Detail. Each value is the text between its ":TAG>" and the next "<",
                // so "<x:LIBMSG>Montant</x:LIBMSG>" gives "Montant"; without the tag, the whole
                // string is kept.
                strMsg = soapEx.Detail != null ? soapEx.Detail.InnerXml : soapEx.Message;
                if (strMsg.IndexOf(":LIBMSG>") > 0)
                {
                    strMsg = strMsg.Substring(strMsg.IndexOf(":LIBMSG>") + 8);
                    if (strMsg.IndexOf("<") > 0)
                    {
                        strMsg = strMsg.Substring(0, strMsg.IndexOf("<"));
                    }
                }
                strCplmsg = soapEx.Detail != null ? soapEx.Detail.InnerXml : "";
                if (strCplmsg.IndexOf(":CPLMSG>") > 0)
                {
                    strCplmsg = strCplmsg.Substring(strCplmsg.IndexOf(":CPLMSG>") + 8);
                    if (strCplmsg.IndexOf("<") > 0)
                    {
                        strCplmsg = strCplmsg.Substring(0, strCplmsg.IndexOf("<"));
                    }
                }
                strIdmsg = soapEx.Detail != null ? soapEx.Detail.InnerXml : "";
                if (strIdmsg.IndexOf(":IDMSG>") > 0)
                {
                    // This skips the 7 characters of ":IDMSG>", whereas the LIBMSG and CPLMSG tags
                    // are 8.
                    strIdmsg = strIdmsg.Substring(strIdmsg.IndexOf(":IDMSG>") + 7);
                    if (strIdmsg.IndexOf("<") > 0)
                    {
                        strIdmsg = strIdmsg.Substring(0, strIdmsg.IndexOf("<"));
                    }
                }

                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                // The values written are what extraitMes returns for each tag name and extracted
                // text.
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", strIdmsg), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", strMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", strCplmsg), fNameTxt);
                bErr = true;

            }
            catch (System.Exception Ex)
            {
                // Any other exception is a failure: EXEERR gets the operation code and the
                // message, and ERRCLASS gets the exception type name cut from Ex.ToString().
                sRetVal = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + Ex.Message, fNameTxt);
                string strErrClass = Ex.ToString();
                // For "System.Net.WebException: Délai\r\n...", the first cut stops before the line
                // break. The second ends one character before the first space, dropping the colon
                // and leaving "System.Net.WebException".
                if (strErrClass.IndexOf("\r") > 0) strErrClass = strErrClass.Substring(0, strErrClass.IndexOf("\r") - 1);
                if (strErrClass.IndexOf(" ") > 0) strErrClass = strErrClass.Substring(0, strErrClass.IndexOf(" ") - 1);
                CGlobal.WriteIni("EXE", "ERRCLASS", strErrClass, fNameTxt);
                bErr = true;
            }

            if (bErr == false)
            {
                // This is a trace marker for entering reply handling.
                CGlobal.logAppend(sOperationLog, "bErr != false");
                string sInfoType;
                // A null or empty MSG array is a failure, with ERRCLASS set to the application
                // name instead of an exception type. In that case bErr is set to true, so the
                // second bErr test skips reply processing.
                if (ediAVO.MSG == null)
                {
                    CGlobal.logAppend(sOperationLog, "ediAVO.MSG == null");
                    sRetVal = "ERR";
                    CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                    CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
                    bErr = true;
                }
                else
                {
                    // Logs the message count before the empty check, so a trace of
                    // "ediAVO.MSG.Length == 0" precedes an ERR result.
                    CGlobal.logAppend(sOperationLog, "ediAVO.MSG.Length == " + ediAVO.MSG.Length);
                    if (ediAVO.MSG.Length == 0)
                    {
                        sRetVal = "ERR";
                        CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
                        CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
                        bErr = true;
                    }
                }
                // bErr is tested again because the checks above may have set it to true.
                if (bErr == false)
                {
                    //'recuperer le résultat - chercher OK ou ERR
                    sInfoType = "";
                    sRetVal = "OK";
                    if (ediAVO.MSG != null)
                    {
                        // The reply's first message must carry at least one INFOMSG entry, and
                        // only that first entry is written to the MSG section.
                        sInfoType = ediAVO.MSG[0].INFOMSG[0].TYPEMSG.ToString();
                        CGlobal.WriteIni("MSG", "TYPEMSG", sInfoType, fNameTxt);
                        CGlobal.WriteIni("MSG", "IDMSG", ediAVO.MSG[0].INFOMSG[0].IDMSG, fNameTxt);
                        CGlobal.WriteIni("MSG", "LIBMSG", ediAVO.MSG[0].INFOMSG[0].LIBMSG, fNameTxt);
                        CGlobal.WriteIni("MSG", "CPLMSG", ediAVO.MSG[0].INFOMSG[0].CPLMSG, fNameTxt);
                    }
                    // Any type other than ERR, not only OK, leads to the acknowledgement and the
                    // save.
                    if (sInfoType != "ERR")
                    {
                        //	Construire l'EDI ARV
                        WebReference115.tMSGINFOMSG infoARV = new WebReference115.tMSGINFOMSG();
                        infoARV.TYPEMSG = WebReference115.tTYPEMSG.ARV;
                        // This is the fixed identifier of the acknowledgement, and its label and
                        // complement are left empty.
                        infoARV.IDMSG = "800";
                        infoARV.LIBMSG = "";
                        infoARV.CPLMSG = "";
                        msgARV.INFOMSG = new WebReference115.tMSGINFOMSG[1];
                        msgARV.INFOMSG[0] = infoARV;
                        // Two keys follow: "reponse" with the string "OK", and "RefVirt" echoing
                        // the reply's transfer reference, so ediAVO.VIREMENT must be set.
                        msgARV.REFMSG = new WebReference115.tMSGCLEMSG[2];

                        //		Detail OK
                        msgARV.REFMSG[0] = new WebReference115.tMSGCLEMSG();
                        msgARV.REFMSG[0].NOMCLEMSG = "reponse";
                        msgARV.REFMSG[0].TYPECLEMSG = WebReference115.tTYPECLEMSG.Alphanumerique;
                        msgARV.REFMSG[0].VCLEMSG = new WebReference115.tMSGCLEMSGVCLEMSG();
                        msgARV.REFMSG[0].VCLEMSG.Chaine = "OK";

                        //		RefVirt
                        msgARV.REFMSG[1] = new WebReference115.tMSGCLEMSG();
                        msgARV.REFMSG[1].NOMCLEMSG = "RefVirt";
                        msgARV.REFMSG[1].TYPECLEMSG = WebReference115.tTYPECLEMSG.Complexe;
                        msgARV.REFMSG[1].VCLEMSG = new WebReference115.tMSGCLEMSGVCLEMSG();
                        msgARV.REFMSG[1].VCLEMSG.REFVIRT = ediAVO.VIREMENT.REFVIRT;

                        //	sauvegarde ARV dans un fichier XML
                        string fileARV = fNameTxt;
                        // The acknowledgement is saved before sending, as "op-ARV.xml" for
                        // "op.txt", so it is on disk even if the call fails.
                        if (fileARV.ToUpper().EndsWith(".TXT")) fileARV = fileARV.Substring(0, fileARV.Length - 4);
                        fileARV += "-ARV.xml";
                        System.IO.Stream stARV = new System.IO.FileStream(fileARV, System.IO.FileMode.Create);
                        System.Xml.XmlWriter xwARV = new System.Xml.XmlTextWriter(stARV, new System.Text.UTF8Encoding());
                        System.Xml.Serialization.XmlSerializer srlMsg = new System.Xml.Serialization.XmlSerializer(typeof(WebReference115.tMSG));
                        srlMsg.Serialize(xwARV, msgARV);
                        xwARV.Close();

                        // Sending failures are only shown in a dialog box; sRetVal and the ini
                        // values are unchanged, and the save below still runs.
                        wsAVR.Url = sUrlAVR;
                        try
                        {
                            CGlobal.logAppend(sOperationLog, "wsAVR.oAvisReception(msgARV)");
                            wsAVR.oAvisReception(msgARV);
						}
						catch (System.Exception Ex)
						{
                            MessageBox.Show(Ex.Message, "PmsEdiCdc - Service web : AVISRECEPTION");
                        }

                        //	Il faut sauvegarder l'AVO et le résultat (dans case AO du .txt)
                        CGlobal.logAppend(sOperationLog, "execAOSave115(ediAVO, fNameTxt)");
                        // The "done" trace after the save separates a failure inside execAOSave115
                        // from one in the reception call above.
                        execAOSave115(ediAVO, fNameTxt);
                        CGlobal.logAppend(sOperationLog, "execAOSave115(ediAVO, fNameTxt) : done");

                    }

                }
            }

            // Every path that passed request preparation writes this, and by here sRetVal is
            // always "OK" or "ERR".
            CGlobal.WriteIni("EXE", "EXERESULT", sRetVal, fNameTxt);
            CGlobal.logAppend(sOperationLog, "CGlobal.WriteIni('EXE, EXERESULT, sRetVal, fNameTxt') : done");
            return sRetVal;

        }
        #endregion

    }
}
