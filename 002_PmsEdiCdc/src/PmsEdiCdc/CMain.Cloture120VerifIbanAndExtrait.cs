/*
 * Runs the version 12.0 closing request and the IBAN-check and statement dispatchers, all of which
 * exchange data through an INI-style result file named by the caller. execCloture120 converts the
 * input text into a closing document and calls either the closing-state operation or the closing
 * operation. It records the answer or fault under the MSG and EXE sections. For a non-error answer
 * it also sends a receipt acknowledgement and then saves the answer through execAOSave120.
 * execVerifIban and execExtrait pick an implementation from the shared sVersionCDC value, and
 * every exec method ends by writing EXE:EXERESULT and returning that same code.
 */
using System;
using System.Windows.Forms;
using System.IO;
using System.Xml.Serialization;

namespace PmsEdiCdc
{
	public partial class CMain
	{
		/// <summary>
		/// Returns "OK" when the service answered, including when it answered with a SOAP fault,
		/// and "ERR" when the call threw any other exception or the answer carried no message.
		/// sCodeOp "ETATCLOTURE" selects the closing-state query; any other value submits the
		/// closing itself.
		/// </summary>
		private static string execCloture120(string sCodeOp, string fNameTxt)
		{

			// TxtToClotXml11 returns the path of an XML file that is deserialized below as a
			// tCLOTURE. This conversion, the file read and the deserialization all run outside the
			// try block, so any failure in them propagates to the caller before any EXE key is
			// written.
			string sPathXmlFile = TxtToClotXml11(fNameTxt);
			// bError starts true and is cleared only after a web call returns normally; the blocks
			// after the try test it to decide whether there is an answer to read.
			bool bError =true;
			string sCodeErr ="";
			string sLibErr ="";
			WebReference120.tDEM partic;
			partic= new WebReference120.tDEM();

			// instantiating the XmlSerializer type for clot
			StreamReader srXmlFile = new StreamReader(sPathXmlFile);
			XmlSerializer serializerCLOT = new XmlSerializer(typeof(WebReference120.tCLOTURE));
			// The deserialized closing is needed on both paths: its REFCLOT.CODE.REFCLT becomes
			// IdOpReal in both headers, and the closing path sends the whole object.
			WebReference120.tCLOTURE clot = (PmsEdiCdc.WebReference120.tCLOTURE)serializerCLOT.Deserialize(srXmlFile);
			srXmlFile.Close();

			// Both service bindings are prepared whatever sCodeOp is. Each gets a header from
			// InitEntete120, the closing reference as IdOpReal, and its own URL.
			WebReference120.bEtatClotAffaireBind etatclotaff;
			etatclotaff = new WebReference120.bEtatClotAffaireBind();
			etatclotaff.ENTETE = new WebReference120.tENTETE();
			InitEntete120(etatclotaff.ENTETE);
			etatclotaff.ENTETE.IdOpReal = clot.REFCLOT.CODE.REFCLT;
			etatclotaff.Url = sUrlETATCLOTURE;
			WebReference120.bClotureAffaireBind clotaff;
			clotaff = new WebReference120.bClotureAffaireBind();
			clotaff.ENTETE = new WebReference120.tENTETE();
			InitEntete120(clotaff.ENTETE);
			clotaff.ENTETE.IdOpReal = clot.REFCLOT.CODE.REFCLT;
			clotaff.Url = sUrlCLOTURE;
			WebReference120.tAVOPERE aopere = new WebReference120.tAVOPERE();

			// ao_msg and avisreception are only used when an acknowledgement is sent for a
			// non-error answer.
			WebReference120.tMSG ao_msg = new WebReference120.tMSG();
			WebReference120.bAvisReceptionBind avisreception = new WebReference120.bAvisReceptionBind();
			avisreception.ENTETE = new WebReference120.tENTETE();
			InitEntete120(avisreception.ENTETE);
			sLibErr = "";

			try
			{

				// The comparison is exact and case-sensitive, so "EtatCloture" would fall through
				// to the closing submission.
				if (sCodeOp =="ETATCLOTURE")
				{
					// The query carries a single RefCloture key named "REFCLOT".
					// SetTxtToRefClot120 fills that key from the text file, not from the
					// deserialized closing.
					partic.INFODEM = new WebReference120.tDEMINFODEM();
					partic.INFODEM.IDDEM = PmsEdiCdc.WebReference120.tIDDEM.Item60;
					partic.INFODEM.TYPEDEM = PmsEdiCdc.WebReference120.tTYPEDEM.EC;
					partic.REFDEM = new WebReference120.tDEMCLEDEM[1];
					partic.REFDEM[0] = new WebReference120.tDEMCLEDEM();
					partic.REFDEM[0].TYPECLEDEM = PmsEdiCdc.WebReference120.tTYPECLEDEM.RefCloture;
					partic.REFDEM[0].NOMCLEDEM = "REFCLOT";
					partic.REFDEM[0].VCLEDEM = new WebReference120.tDEMCLEDEMVCLEDEM();
					partic.REFDEM[0].VCLEDEM.REFCLOT = new WebReference120.tREFCLOT();
					SetTxtToRefClot120(fNameTxt, partic.REFDEM[0].VCLEDEM.REFCLOT);

					// XML-serializes the request to file
					XmlSerializer serializerDEM = new XmlSerializer(typeof(WebReference120.tDEM));
					// The request copy is written beside the input. A ".txt" suffix in any letter
					// case is dropped and "-AODEM.xml" is appended, so "job.TXT" becomes
					// "job-AODEM.xml" while "job.dat" becomes "job.dat-AODEM.xml".
					string sNameDem = fNameTxt;
					if (sNameDem.ToUpper().EndsWith(".TXT")) sNameDem = sNameDem.Substring(0, sNameDem.Length - 4);
					sNameDem += "-AODEM.xml";
					Stream streamDem = new FileStream(sNameDem, FileMode.Create);
					System.Xml.XmlWriter xmlWriterDem = new System.Xml.XmlTextWriter(streamDem, new System.Text.UTF8Encoding());
					serializerDEM.Serialize(xmlWriterDem, partic);
					xmlWriterDem.Close();

					aopere = etatclotaff.oEtatClotAffaire(partic);
				}
				else
					aopere = clotaff.oClotureAffaire(clot);
				bError=false;
			}
			catch (System.Web.Services.Protocols.SoapException es)
			{
				// Si erreur TYPEMSG = ERR alors les autres infos sont vide/null, mais dans le Detail du SoapException : LIBMSG, CPLMSG et IDMSG
				sCodeErr="OK";
				// A SOAP fault means the service replied, so the code is "OK" while TYPEMSG is
				// forced to ERR. The detail XML is scanned separately for LIBMSG, CPLMSG and
				// IDMSG. Each value is the text after ":TAG>" up to the next "<", so
				// "<ns:LIBMSG>Refus</ns:LIBMSG>" yields "Refus". When a tag is absent, the whole
				// detail XML is handed to extraitMes; when Detail is null, each value is empty.
				string sLibMsg = es.Detail != null ? es.Detail.InnerXml : "";
				if (sLibMsg.IndexOf(":LIBMSG>") > 0)
				{
					sLibMsg = sLibMsg.Substring(sLibMsg.IndexOf(":LIBMSG>") + 8); // 8 = Len(":LIBMSG>")
					if (sLibMsg.IndexOf("<") > 0) {
						sLibMsg = sLibMsg.Substring(0, sLibMsg.IndexOf("<"));
					}
				}
				string sCplMsg = es.Detail != null ? es.Detail.InnerXml : "";
				if (sCplMsg.IndexOf(":CPLMSG>") > 0)
				{
					sCplMsg = sCplMsg.Substring(sCplMsg.IndexOf(":CPLMSG>") + 8); // 8 = Len(":CPLMSG>")
					if (sCplMsg.IndexOf("<") > 0) {
						sCplMsg = sCplMsg.Substring(0, sCplMsg.IndexOf("<"));
					}
				}
				string sIdMsg = es.Detail != null ? es.Detail.InnerXml : "";
				if (sIdMsg.IndexOf(":IDMSG>") > 0)
				{
					sIdMsg = sIdMsg.Substring(sIdMsg.IndexOf(":IDMSG>") + 7); // 7 = Len(":IDMSG>")
					if (sIdMsg.IndexOf("<") > 0) {
						sIdMsg = sIdMsg.Substring(0, sIdMsg.IndexOf("<"));
					}
				}

				// These four keys form the MSG section of the result file. bError is set true
				// afterwards, so a fault is never acknowledged or saved.
				CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
				CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sIdMsg), fNameTxt);
				CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sLibMsg), fNameTxt);
				CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sCplMsg), fNameTxt);

				// C'est un avis d'opéré, mais c'est une erreur
				bError = true;

			} catch (Exception e) {
				// Any other exception gives "ERR", and EXEERR is prefixed with the operation code,
				// for example "ETATCLOTURE : ...".
				sCodeErr = "ERR";
				CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + e.Message, fNameTxt);
				// on construit également EXE:ERRCLASS
				sLibErr = e.ToString();
				// ERRCLASS keeps the exception type name, which is the first token of
				// e.ToString(). For "System.Net.WebException: Unable to connect", the first space
				// follows the colon, and cutting one character before it yields
				// "System.Net.WebException" without the colon.
				if (sLibErr.IndexOf("\r") > 0)
					sLibErr = sLibErr.Substring(0, sLibErr.IndexOf("\r") - 1);
				if (sLibErr.IndexOf(" ") > 0)
					sLibErr = sLibErr.Substring(0, sLibErr.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sLibErr ,fNameTxt);

				bError = true;

			}

			// This block only runs once an answer object exists. A null or empty MSG array is
			// turned into an EXE error, so the caller gets "ERR" rather than an empty MSG section.
			if (bError == false)
			{

				// Force à renvoyer quelque chose pour poursuivre le traitement si rien n'est reçu
				if (aopere.MSG == null)
				{
					sCodeErr = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc" ,fNameTxt);

					bError = true;
				} else if (aopere.MSG.Length ==0)
				{
					sCodeErr = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc" ,fNameTxt);

					bError = true;
				}
				if (bError == false)
				{

					string sType ="";

					sCodeErr = "OK";
					sType = "";
					if (aopere.MSG != null)
					{
						// Only the first INFOMSG of the first MSG is recorded. A null CPLMSG is
						// written as an empty value, so the key always exists.
						sType =  aopere.MSG[0].INFOMSG[0].TYPEMSG.ToString();
						CGlobal.WriteIni("MSG", "TYPEMSG", sType, fNameTxt);
						CGlobal.WriteIni("MSG", "IDMSG", aopere.MSG[0].INFOMSG[0].IDMSG, fNameTxt);
						CGlobal.WriteIni("MSG", "LIBMSG", aopere.MSG[0].INFOMSG[0].LIBMSG, fNameTxt);
						if (aopere.MSG[0].INFOMSG[0].CPLMSG != null)
							CGlobal.WriteIni("MSG", "CPLMSG", aopere.MSG[0].INFOMSG[0].CPLMSG, fNameTxt);
						else
							CGlobal.WriteIni("MSG", "CPLMSG", "", fNameTxt);
					}

					// TYPEMSG is compared through its enum name. Answers of any type other than
					// ERR are acknowledged and saved; an ERR answer is only recorded.
					if (sType !="ERR")
					{
						//***************************************************
						//*** envoi de l'avis de reception de l'avis d'opéré
						//***************************************************
						WebReference120.tMSGINFOMSG infomsg;
						// The acknowledgement is an ARV message with IDMSG "800" and two keys. The
						// first is an alphanumeric "reponse" set to "OK"; the second is a complex
						// "RefClot" holding the closing reference echoed from the answer's
						// CLOTURE.
						infomsg = new WebReference120.tMSGINFOMSG();
						infomsg.TYPEMSG = PmsEdiCdc.WebReference120.tTYPEMSG.ARV;
						infomsg.IDMSG = "800";  //=> OK
						infomsg.LIBMSG = "";
						infomsg.CPLMSG = "";
						ao_msg.INFOMSG = new PmsEdiCdc.WebReference120.tMSGINFOMSG[1];
						ao_msg.INFOMSG.SetValue(infomsg, 0);
						ao_msg.REFMSG = new PmsEdiCdc.WebReference120.tMSGCLEMSG[2];

						// Reponse OK
						ao_msg.REFMSG[0] = new PmsEdiCdc.WebReference120.tMSGCLEMSG();
						ao_msg.REFMSG[0].NOMCLEMSG = "reponse";
						ao_msg.REFMSG[0].TYPECLEMSG = PmsEdiCdc.WebReference120.tTYPECLEMSG.Alphanumerique;
						ao_msg.REFMSG[0].VCLEMSG = new WebReference120.tMSGCLEMSGVCLEMSG();
						ao_msg.REFMSG[0].VCLEMSG.Chaine = "OK";

						// Reference de l'affaire

						ao_msg.REFMSG[1] = new PmsEdiCdc.WebReference120.tMSGCLEMSG();
						ao_msg.REFMSG[1].NOMCLEMSG = "RefClot";
						ao_msg.REFMSG[1].TYPECLEMSG = PmsEdiCdc.WebReference120.tTYPECLEMSG.Complexe;
						ao_msg.REFMSG[1].VCLEMSG = new WebReference120.tMSGCLEMSGVCLEMSG();
						ao_msg.REFMSG[1].VCLEMSG.REFCLOT = aopere.CLOTURE.REFCLOT;

						// lancement du web service
						//-------------------------
						// XML-serializes an object to file
						string sName;
						// The copy of the acknowledgement uses the same naming rule as the request
						// copy, with "-ARV.xml" appended.
						sName = fNameTxt;
						if (sName.ToUpper().EndsWith(".TXT")) sName = sName.Substring(0, sName.Length - 4);
						sName += @"-ARV.xml";
						Stream stream = new FileStream(sName, FileMode.Create); // Create XML file

						System.Xml.XmlWriter xmlWriter;
						xmlWriter = new System.Xml.XmlTextWriter(stream, new System.Text.UTF8Encoding());

						XmlSerializer serializer = new XmlSerializer(typeof(WebReference120.tMSG));
						serializer.Serialize(xmlWriter, ao_msg);
						xmlWriter.Close();

						avisreception.Url = sUrlAVR;
						// A failed acknowledgement only shows a message box. The answer is still
						// saved and the result stays "OK".
						try {

							avisreception.oAvisReception(ao_msg);
						} catch (Exception e) {
							MessageBox.Show(e.Message, "PmsEdiCdc - Service web : AVISRECEPTION");
						}
						execAOSave120(aopere, fNameTxt);
					}
				}
			} // End  if (bError == false)
			// This is written on every path that reaches it, including after a SOAP fault, so
			// EXERESULT always matches the returned code.
			CGlobal.WriteIni("EXE", "EXERESULT", sCodeErr, fNameTxt);
			return sCodeErr;
		}

		/// <summary>
		/// Dispatches on the shared sVersionCDC. Only "11.5" and "12.0" are handled; any other
		/// version returns an empty string and writes nothing.
		/// </summary>
		private static string execVerifIban(string fNameResult) {

			string functionReturnValue = "";
			string pVersionCDC = sVersionCDC;
			switch (pVersionCDC)
			{
				case "11.5" :
					functionReturnValue = execVerifIban115(fNameResult);
					break;
				case "12.0" :
					functionReturnValue = execVerifIban120(fNameResult);
					break;
			}
			return functionReturnValue;
		}

		/// <summary>
		/// Reads IBAN, BIC and TITULAIRE from the DEM section and sends them as the single "CPTE"
		/// account key of a VERIFIBAN request. Returns "OK" when the reply holds at least one
		/// INFOMSG and "ERR" otherwise; the code is also written to EXE:EXERESULT.
		/// </summary>
		private static string execVerifIban115(string fNameResult) {

			// Return
			// "OK" or "ERR"
			string sCodeErr;
			sCodeErr = "";

			WebReference115.tDEM verifIban;
			verifIban = new WebReference115.tDEM();

			WebReference115.tMSG tmsg_Result;
			tmsg_Result = new WebReference115.tMSG();

			// bVerifIban
			WebReference115.bVerifIbanBind op_VerifIban;
			op_VerifIban = new WebReference115.bVerifIbanBind();
			op_VerifIban.ENTETE = new WebReference115.tENTETE();
			InitEntete115(op_VerifIban.ENTETE);
			op_VerifIban.Url = sUrlVERIFIBAN;

			verifIban.INFODEM = new WebReference115.tDEMINFODEM();
			verifIban.INFODEM.TYPEDEM = WebReference115.tTYPEDEM.VERIFIBAN;
			verifIban.INFODEM.IDDEM = WebReference115.tIDDEM.Item80;

			verifIban.REFDEM = new WebReference115.tDEMCLEDEM[1];
			verifIban.REFDEM[0] = new WebReference115.tDEMCLEDEM();
			verifIban.REFDEM[0].TYPECLEDEM = WebReference115.tTYPECLEDEM.Date;

			// Domiciliation des fonds bancaires pour un Swifft
			verifIban.REFDEM[0].TYPECLEDEM = WebReference115.tTYPECLEDEM.Compte;
			verifIban.REFDEM[0].NOMCLEDEM = "CPTE";

			verifIban.REFDEM[0].VCLEDEM = new WebReference115.tDEMCLEDEMVCLEDEM();
			verifIban.REFDEM[0].VCLEDEM.CPTE = new WebReference115.tCPT();

			string sValue;
			sValue = "";

			// SetXmlValue writes through its ref argument into sValue, which is copied into the
			// account right after each call. The IBAN is sent in the BBAN field.
			SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "IBAN", "", fNameResult));
			verifIban.REFDEM[0].VCLEDEM.CPTE.BBAN = sValue;

			SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "BIC", "", fNameResult));
			verifIban.REFDEM[0].VCLEDEM.CPTE.CodeBic = sValue;

			SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "TITULAIRE", "", fNameResult));
			verifIban.REFDEM[0].VCLEDEM.CPTE.Titulaire = sValue;

			// XML-serializes an object to file
			XmlSerializer serializer = new XmlSerializer(typeof(WebReference115.tDEM));
			// The request is saved as "<base>.xml", with any ".txt" suffix dropped, before the
			// call is made, so the file exists even when the call fails.
			string sPath = fNameResult;
			if (sPath.ToUpper().EndsWith(".TXT"))
				sPath = sPath.Substring(0, sPath.Length - 4);
			sPath += ".xml";

			// Create XML file
			Stream stream = new FileStream(sPath, FileMode.Create);
			// String the string on disk
			System.Xml.XmlWriter xmlWriter;
			xmlWriter = new System.Xml.XmlTextWriter(stream, new System.Text.UTF8Encoding());
			serializer.Serialize(xmlWriter, verifIban);
			xmlWriter.Close();

			try {
				//--------
				// Online
				//--------
				tmsg_Result = op_VerifIban.oVerifIban(verifIban);

				// A null INFOMSG throws here and is handled by the catch below as "ERR". LIBMSG
				// and CPLMSG are joined with " - " into the single LIBMSG key.
				if (tmsg_Result.INFOMSG.Length > 0) {
					// si réponse, alors Online OK
					sCodeErr = "OK";

					string sTypMessage;
					sTypMessage = tmsg_Result.INFOMSG[0].TYPEMSG.ToString();

					CGlobal.WriteIni("MSG", "TYPEMSG", sTypMessage, fNameResult);
					CGlobal.WriteIni("MSG", "IDMSG", tmsg_Result.INFOMSG[0].IDMSG, fNameResult);
					CGlobal.WriteIni("MSG", "LIBMSG", tmsg_Result.INFOMSG[0].LIBMSG + " - " + tmsg_Result.INFOMSG[0].CPLMSG, fNameResult);
				} else {
					sCodeErr = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", "VERIFIBAN : Le message retourné par VERIFIBAN est vide", fNameResult);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameResult);
				}
			} catch (Exception execEdi) {
				// ERRCLASS gets the type name, trimmed as in execCloture120. When the message
				// equals the fault-info type name, the SOAP detail text becomes EXEERR. Otherwise
				// the detail text is tried as well; if that cast or the Detail access throws, the
				// exception message plus any inner exception message is kept, and the service URL
				// is appended.
				sCodeErr = "ERR";

				// on construit également EXE:ERRCLASS
				string sError = execEdi.ToString();
				if (sError.IndexOf("\r") > 0)
					sError = sError.Substring(0, sError.IndexOf("\r") - 1);
				if (sError.IndexOf(" ") > 0)
					sError = sError.Substring(0, sError.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sError, fNameResult);

				// Si erreur TYPEMSG = ERR alors les autres infos sont vide/null, mais dans le Detail du SoapException : LIBMSG, CPLMSG et IDMSG
				if (execEdi.Message == "fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo") {
					string sLibMsg = ((System.Web.Services.Protocols.SoapException)execEdi).Detail.InnerText;

					CGlobal.WriteIni("EXE", "EXEERR", "VERIFIBAN : " + sLibMsg, fNameResult);
				} else {
					string sLibMsg = execEdi.Message;
					try {
						sLibMsg = ((System.Web.Services.Protocols.SoapException)execEdi).Detail.InnerText;
					} catch {
						if (execEdi.InnerException != null) sLibMsg += " " + execEdi.InnerException.Message;
					}

					CGlobal.WriteIni("EXE", "EXEERR", "VERIFIBAN : " + sLibMsg + " (" + op_VerifIban.Url + ")", fNameResult);
				}
			}

			CGlobal.WriteIni("EXE", "EXERESULT", sCodeErr, fNameResult);
			return sCodeErr;

		}

		/// <summary>
		/// Same steps as execVerifIban115, built with the version 12.0 service reference types.
		/// </summary>
		private static string execVerifIban120(string fNameResult) {

			// Return
			// "OK" or "ERR"
			string sCodeErr;
			sCodeErr = "";

			WebReference120.tDEM verifIban;
			verifIban = new WebReference120.tDEM();

			WebReference120.tMSG tmsg_Result;
			tmsg_Result = new WebReference120.tMSG();

			// bVerifIban
			WebReference120.bVerifIbanBind op_VerifIban;
			op_VerifIban = new WebReference120.bVerifIbanBind();
			op_VerifIban.ENTETE = new WebReference120.tENTETE();
			InitEntete120(op_VerifIban.ENTETE);
			op_VerifIban.Url = sUrlVERIFIBAN;

			verifIban.INFODEM = new WebReference120.tDEMINFODEM();
			verifIban.INFODEM.TYPEDEM = WebReference120.tTYPEDEM.VERIFIBAN;
			verifIban.INFODEM.IDDEM = WebReference120.tIDDEM.Item80;

			verifIban.REFDEM = new WebReference120.tDEMCLEDEM[1];
			verifIban.REFDEM[0] = new WebReference120.tDEMCLEDEM();
			verifIban.REFDEM[0].TYPECLEDEM = WebReference120.tTYPECLEDEM.Date;

			// Domiciliation des fonds bancaires pour un Swifft
			verifIban.REFDEM[0].TYPECLEDEM = WebReference120.tTYPECLEDEM.Compte;
			verifIban.REFDEM[0].NOMCLEDEM = "CPTE";

			verifIban.REFDEM[0].VCLEDEM = new WebReference120.tDEMCLEDEMVCLEDEM();
			verifIban.REFDEM[0].VCLEDEM.CPTE = new WebReference120.tCPT();

			string sValue;
			sValue = "";

			SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "IBAN", "", fNameResult));
			verifIban.REFDEM[0].VCLEDEM.CPTE.BBAN = sValue;

			SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "BIC", "", fNameResult));
			verifIban.REFDEM[0].VCLEDEM.CPTE.CodeBic = sValue;

			SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "TITULAIRE", "", fNameResult));
			verifIban.REFDEM[0].VCLEDEM.CPTE.Titulaire = sValue;

			// XML-serializes an object to file
			XmlSerializer serializer = new XmlSerializer(typeof(WebReference120.tDEM));
			string sPath = fNameResult;
			if (sPath.ToUpper().EndsWith(".TXT"))
				sPath = sPath.Substring(0, sPath.Length - 4);
			sPath += ".xml";

			// Create XML file
			Stream stream = new FileStream(sPath, FileMode.Create);
			// String the string on disk
			System.Xml.XmlWriter xmlWriter;
			xmlWriter = new System.Xml.XmlTextWriter(stream, new System.Text.UTF8Encoding());
			serializer.Serialize(xmlWriter, verifIban);
			xmlWriter.Close();

			try {
				//--------
				// Online
				//--------
				tmsg_Result = op_VerifIban.oVerifIban(verifIban);

				// As in version 11.5, a reply with at least one INFOMSG counts as "OK" even when
				// its TYPEMSG reports an error.
				if (tmsg_Result.INFOMSG.Length > 0) {
					// si réponse, alors Online OK
					sCodeErr = "OK";

					string sTypMessage;
					sTypMessage = tmsg_Result.INFOMSG[0].TYPEMSG.ToString();

					CGlobal.WriteIni("MSG", "TYPEMSG", sTypMessage, fNameResult);
					CGlobal.WriteIni("MSG", "IDMSG", tmsg_Result.INFOMSG[0].IDMSG, fNameResult);
					CGlobal.WriteIni("MSG", "LIBMSG", tmsg_Result.INFOMSG[0].LIBMSG + " - " + tmsg_Result.INFOMSG[0].CPLMSG, fNameResult);
				} else {
					sCodeErr = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", "VERIFIBAN : Le message retourné par VERIFIBAN est vide", fNameResult);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameResult);
				}
			} catch (Exception execEdi) {
				sCodeErr = "ERR";

				// on construit également EXE:ERRCLASS
				string sError = execEdi.ToString();
				if (sError.IndexOf("\r") > 0)
					sError = sError.Substring(0, sError.IndexOf("\r") - 1);
				if (sError.IndexOf(" ") > 0)
					sError = sError.Substring(0, sError.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sError, fNameResult);

				// Si erreur TYPEMSG = ERR alors les autres infos sont vide/null, mais dans le Detail du SoapException : LIBMSG, CPLMSG et IDMSG
				if (execEdi.Message == "fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo") {
					string sLibMsg = ((System.Web.Services.Protocols.SoapException)execEdi).Detail.InnerText;

					CGlobal.WriteIni("EXE", "EXEERR", "VERIFIBAN : " + sLibMsg, fNameResult);
				} else {
					string sLibMsg = execEdi.Message;
					try {
						sLibMsg = ((System.Web.Services.Protocols.SoapException)execEdi).Detail.InnerText;
					} catch {
						if (execEdi.InnerException != null) sLibMsg += " " + execEdi.InnerException.Message;
					}

					CGlobal.WriteIni("EXE", "EXEERR", "VERIFIBAN : " + sLibMsg + " (" + op_VerifIban.Url + ")", fNameResult);
				}
			}

			CGlobal.WriteIni("EXE", "EXERESULT", sCodeErr, fNameResult);
			return sCodeErr;

		}

		/// <summary>
		/// Dispatches on sVersionCDC across seven versions. An unlisted version returns an empty
		/// string without touching the result file.
		/// </summary>
		private static string execExtrait(string fNameResult) {
			string functionReturnValue = "";
			string pVersionCDC = sVersionCDC;
			switch (pVersionCDC)
			{
				case "8.4" :
					functionReturnValue = execExtrait84(fNameResult);
					break;
				case "8.5" :
					functionReturnValue = execExtrait85(fNameResult);
					break;
				case "9.0" :
					functionReturnValue = execExtrait90(fNameResult);
					break;
				case "10.0" :
					functionReturnValue = execExtrait100(fNameResult);
					break;
				case "11.0" :
					functionReturnValue = execExtrait11(fNameResult);
					break;
				case "11.5" :
					functionReturnValue = execExtrait115(fNameResult);
					break;
				case "12.0" :
					functionReturnValue = execExtrait120(fNameResult);
					break;
			}
			return functionReturnValue;
		}
	}
}
