/*
 * Runs one EDI exchange for a text file against the WebReference120 services and records the
 * outcome through CGlobal.WriteIni, keyed on that file's path. It then archives a WebReference90
 * operation notice. execValidation120 either deserializes a transfer (VRT, VRTMULTI) from the XML
 * that TxtToXml produces, or builds a notice request from the text file. It calls the matching
 * service and turns a SOAP fault or any other exception into MSG or EXE keys. On a reply that
 * carries messages, it sends an acknowledgement and passes the reply to execAOSave120.
 * execAOSave90 copies a received notice into AO, DEST, ORIGINE and CLOTURE keys and serializes it
 * to an -AO.xml file beside the text file.
 */
using System;
using System.IO;
using System.Xml;
using System.Xml.Schema ;
using System.Windows.Forms ;
using System.Xml.Serialization;
using System.Web.Services ;
using System.Web.Services.Protocols ;

namespace PmsEdiCdc
{
		public partial class CMain
	{
		/// <summary>
		/// Returns "OK" or "ERR", and the same value is written to EXE/EXERESULT. A SOAP fault
		/// still returns "OK", with MSG/TYPEMSG set to ERR. Any other exception, or a reply with no
		/// message, returns "ERR" and fills EXEERR and ERRCLASS. Any code other than VRT or
		/// VRTMULTI is sent as a notice request through oAvisOpere.
		/// </summary>
		static string execValidation120( string sCodeOp, string fNameTxt)
		{
			PmsEdiCdc.WebReference120.tVIREMENT ediVirement = new WebReference120.tVIREMENT();
			PmsEdiCdc.WebReference120.tDEM aoDem = new WebReference120.tDEM();
			PmsEdiCdc.WebReference120.bValidationVirementBind wsValidation = new WebReference120.bValidationVirementBind();
			PmsEdiCdc.WebReference120.bValidationVirementMultiBind wsVRTMULTIValidation = new WebReference120.bValidationVirementMultiBind();
			// Only the validation binding that will be called gets a header here; the notice and
			// receipt bindings below always get their own.
			if (sCodeOp == "VRTMULTI")
			{
				wsVRTMULTIValidation.ENTETE = new WebReference120.tENTETE();
				InitEntete120(wsVRTMULTIValidation.ENTETE);
			}
			else
			{
				wsValidation.ENTETE = new WebReference120.tENTETE();
				InitEntete120(wsValidation.ENTETE);
			}
			PmsEdiCdc.WebReference120.bAvisOpereBind wsAvisOpere = new WebReference120.bAvisOpereBind();
			wsAvisOpere.ENTETE = new WebReference120.tENTETE();
			InitEntete120(wsAvisOpere.ENTETE);
			PmsEdiCdc.WebReference120.bAvisReceptionBind wsAvisReception = new WebReference120.bAvisReceptionBind();
			wsAvisReception.ENTETE = new WebReference120.tENTETE();
			InitEntete120(wsAvisReception.ENTETE);
			PmsEdiCdc.WebReference120.tAVOPERE ediAVO = new WebReference120.tAVOPERE();

			PmsEdiCdc.WebReference120.tMSG msgARV = new WebReference120.tMSG();

			// bErr stays true until a service call returns without throwing, and everything after
			// the call runs only once it is false.
			bool bErr = true ; 
			string sRetVal = "" ; 

			string sUrlAVOArchive = fNameTxt.Substring(0, fNameTxt.Length - 4) + "-AO.xml";

			// For a transfer, the text file is converted to XML by TxtToXml and read back into
			// ediVirement. The finally block closes the reader even if deserialization throws.
			if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
			{
				string xmlvrt = TxtToXml(sCodeOp, fNameTxt);
				StreamReader strmrd120 = new StreamReader(xmlvrt);
				XmlSerializer sr120 = new XmlSerializer(typeof(PmsEdiCdc.WebReference120.tVIREMENT));
				try
				{
					ediVirement = (PmsEdiCdc.WebReference120.tVIREMENT)(sr120.Deserialize(strmrd120));
				}
				finally
				{
					strmrd120.Close() ; 
				}
			}
			else
			{
				// Any other code builds a notice request with a single key, the transfer reference
				// that SetTxtToRefVirt120 reads from the text file.
				aoDem.INFODEM = new WebReference120.tDEMINFODEM();
				aoDem.INFODEM.IDDEM = WebReference120.tIDDEM.Item30;
				aoDem.INFODEM.TYPEDEM = WebReference120.tTYPEDEM.AO;
				aoDem.REFDEM = new WebReference120.tDEMCLEDEM[1];
				aoDem.REFDEM[0] = new WebReference120.tDEMCLEDEM();
				aoDem.REFDEM[0].TYPECLEDEM = WebReference120.tTYPECLEDEM.RefVirement;
				aoDem.REFDEM[0].NOMCLEDEM = "REFVIRT";
				aoDem.REFDEM[0].VCLEDEM = new WebReference120.tDEMCLEDEMVCLEDEM();
				aoDem.REFDEM[0].VCLEDEM.REFVIRT = new WebReference120.tREFVIRT();
				SetTxtToRefVirt120(fNameTxt, aoDem.REFDEM[0].VCLEDEM.REFVIRT);
				XmlSerializer srDem120 = new XmlSerializer(typeof(PmsEdiCdc.WebReference120.tDEM));
				// The request is also saved beside the text file. A trailing .txt in any case is
				// dropped, so "C:\in\op.TXT" gives "C:\in\op-AODEM.xml"; a name without that
				// extension just gets the suffix appended.
				string sDEMPath = fNameTxt ; 
				if (sDEMPath.ToUpper().EndsWith(".TXT"))
					sDEMPath = sDEMPath.Substring(0, sDEMPath.Length - 4);
				sDEMPath += "-AODEM.xml";
				Stream sDEM = new FileStream(sDEMPath, FileMode.Create);
				XmlTextWriter w = new XmlTextWriter(sDEM, new System.Text.UTF8Encoding());
				try
				{
					srDem120.Serialize(w, aoDem);
					w.Close();
				}
				finally
				{
					sDEM.Close();
				}
			}
			// The error keys are cleared before the call, so a successful run leaves them empty.
			CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
			CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

			try // pour toutes les erreurs timeout et autres
			{
				if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
				{
					if (sCodeOp == "VRT")
					{
						// The header's operation id is the client reference of the transfer. A
						// null REFVIRT or CODE throws here and is handled by the generic catch.
						wsValidation.ENTETE.IdOpReal = ediVirement.REFVIRT.CODE.REFCLT;
						wsValidation.Url = sUrlVRT;
						CGlobal.logAppend( sOperationLog, "wsValidation.oValidationVirement(ediVirement)");
						ediAVO = wsValidation.oValidationVirement(ediVirement);
						bErr = false;
					}
					else
					{
						wsVRTMULTIValidation.ENTETE.IdOpReal = ediVirement.REFVIRT.CODE.REFCLT;
						wsVRTMULTIValidation.Url = sUrlVRTMULTI;
						CGlobal.logAppend( sOperationLog, "wsValidation.oValidationVirementMulti(ediVirement)");
						ediAVO = wsVRTMULTIValidation.oValidationVirementMulti(ediVirement);
						bErr = false;
					}
				}
				else
				{
					wsAvisOpere.Url = sUrlAO;
					CGlobal.logAppend( sOperationLog, "wsValidation.oAvisOpere(aoDem)");
					ediAVO = wsAvisOpere.oAvisOpere(aoDem);
					bErr = false;
				}
			}
			catch (SoapException e)
			{
				// A SOAP fault counts as a processed reply, so the result stays "OK" and the
				// LIBMSG, CPLMSG and IDMSG texts are cut out of the fault detail. For the detail
				// "<n:LIBMSG>Refus</n:LIBMSG>", skipping the 8 characters of ":LIBMSG>" leaves
				// "Refus</n:LIBMSG>", and cutting at the first "<" leaves "Refus". If the marker
				// is absent or at index 0, the whole inner XML is kept.
				sRetVal = "OK";
				string sTxtStart = e.Detail != null ? e.Detail.InnerXml : "";
				if (sTxtStart.IndexOf(":LIBMSG>") > 0)
				{
					sTxtStart = sTxtStart.Substring(sTxtStart.IndexOf(":LIBMSG>") + 8);
					if (sTxtStart.IndexOf("<") > 0)
					{
						sTxtStart = sTxtStart.Substring(0, sTxtStart.IndexOf("<"));
					}
				}
				string sTxtEnd = e.Detail != null ? e.Detail.InnerXml : "";
				if (sTxtEnd.IndexOf(":CPLMSG>") > 0)
				{
					sTxtEnd = sTxtEnd.Substring(sTxtEnd.IndexOf(":CPLMSG>") + 8);
					if (sTxtEnd.IndexOf("<") > 0)
					{
						sTxtEnd = sTxtEnd.Substring(0, sTxtEnd.IndexOf("<"));
					}
				}
				string sTxtCode = e.Detail != null ? e.Detail.InnerXml : "";
				// ":IDMSG>" is 7 characters long, hence the +7 rather than +8.
				if (sTxtCode.IndexOf(":IDMSG>") > 0)
				{
					sTxtCode = sTxtCode.Substring(sTxtCode.IndexOf(":IDMSG>") + 7);
					if (sTxtCode.IndexOf("<") > 0)
					{
						sTxtCode = sTxtCode.Substring(0, sTxtCode.IndexOf("<"));
					}
				}
				// TYPEMSG is forced to ERR, and each extracted text goes through extraitMes with
				// its tag name before it is written.
				CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
				CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sTxtCode), fNameTxt);
				CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sTxtStart), fNameTxt);
				CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sTxtEnd), fNameTxt);
				bErr = true;
			}
			catch (Exception e)
			{
				// Failures other than SOAP faults (transport errors, timeouts, null fields) return
				// "ERR". EXEERR gets the operation code and message, and ERRCLASS gets a prefix of
				// e.ToString() trimmed at the first carriage return and then at the first space.
				sRetVal = "ERR";
				CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + e.Message, fNameTxt);
				string sToClass = e.ToString();
				if (sToClass.IndexOf("\r") > 0)
					sToClass = sToClass.Substring(0, sToClass.IndexOf("\r") - 1);
				if (sToClass.IndexOf(" ") > 0)
					sToClass = sToClass.Substring(0, sToClass.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sToClass, fNameTxt);
				bErr = true;
			}
			
			if (!bErr)
			{
				CGlobal.logAppend( sOperationLog, "bErr != false");
				// A reply whose message list is null or empty is treated as an error, with
				// ERRCLASS set to PmsEdiCdc.
				if (ediAVO.MSG == null)
				{
					CGlobal.logAppend( sOperationLog, "ediAVO.MSG == null");
					sRetVal = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
					bErr = true;
				}
				else
				{
					CGlobal.logAppend( sOperationLog, "ediAVO.MSG.Length == " + ediAVO.MSG.Length.ToString());
					if (ediAVO.MSG.Length == 0)
					{
						sRetVal = "ERR";
						CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
						CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
						bErr = true;
					}
				}
				if (!bErr)
				{
					string sTypeMsg = "";
					sRetVal = "OK";
					if (ediAVO.MSG != null)
					{
						// Only the first info of the first message is recorded, which assumes
						// MSG[0] holds at least one INFOMSG.
						sTypeMsg = ediAVO.MSG[0].INFOMSG[0].TYPEMSG.ToString();
						CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg, fNameTxt);
						CGlobal.WriteIni("MSG", "IDMSG", ediAVO.MSG[0].INFOMSG[0].IDMSG, fNameTxt);
						CGlobal.WriteIni("MSG", "LIBMSG", ediAVO.MSG[0].INFOMSG[0].LIBMSG, fNameTxt);
						CGlobal.WriteIni("MSG", "CPLMSG", ediAVO.MSG[0].INFOMSG[0].CPLMSG, fNameTxt);
					}
					// Unless the service's own message is of type ERR, the reply is acknowledged
					// with an ARV message: IDMSG 800, plus two keys, reponse = "OK" and RefVirt =
					// the transfer reference from the reply.
					if (sTypeMsg != "ERR")
					{
						WebReference120.tMSGINFOMSG INFOMSG = new WebReference120.tMSGINFOMSG() ;
						INFOMSG.TYPEMSG = WebReference120.tTYPEMSG.ARV;
						INFOMSG.IDMSG = "800";
						INFOMSG.LIBMSG = "";
						INFOMSG.CPLMSG = "";
						msgARV.INFOMSG = new WebReference120.tMSGINFOMSG[1];
						msgARV.INFOMSG.SetValue(INFOMSG, 0);

						WebReference120.tMSGCLEMSG clemsg = new WebReference120.tMSGCLEMSG() ;
						msgARV.REFMSG = new WebReference120.tMSGCLEMSG[2];
						msgARV.REFMSG[0] = new WebReference120.tMSGCLEMSG();
						msgARV.REFMSG[0].NOMCLEMSG = "reponse";
						msgARV.REFMSG[0].TYPECLEMSG = WebReference120.tTYPECLEMSG.Alphanumerique;
						msgARV.REFMSG[0].VCLEMSG = new WebReference120.tMSGCLEMSGVCLEMSG();

						msgARV.REFMSG[0].VCLEMSG.Chaine = "OK";
						msgARV.REFMSG[1] = new WebReference120.tMSGCLEMSG();
						msgARV.REFMSG[1].NOMCLEMSG = "RefVirt";
						msgARV.REFMSG[1].TYPECLEMSG = WebReference120.tTYPECLEMSG.Complexe;
						msgARV.REFMSG[1].VCLEMSG = new WebReference120.tMSGCLEMSGVCLEMSG();
						// This requires the reply to carry VIREMENT, on the notice path as well.
						msgARV.REFMSG[1].VCLEMSG.REFVIRT = ediAVO.VIREMENT.REFVIRT;

						// The acknowledgement is saved as <name>-ARV.xml before it is sent, so the
						// file exists even when the send fails.
						string sArvPath = fNameTxt ; 
						if (sArvPath.ToUpper().EndsWith(".TXT"))
							sArvPath = sArvPath.Substring(0, sArvPath.Length - 4);
						sArvPath += "-ARV.xml";
						Stream sArv = new FileStream(sArvPath, FileMode.Create);
						XmlTextWriter w = new XmlTextWriter(sArv, new System.Text.UTF8Encoding());
						XmlSerializer srArv = new XmlSerializer(typeof(PmsEdiCdc.WebReference120.tMSG));
						srArv.Serialize(w, msgARV);
						w.Close();

						wsAvisReception.Url = sUrlAVR;
						// A failed acknowledgement only shows a message box. The result stays "OK"
						// and the save below still runs.
						try
						{
							CGlobal.logAppend( sOperationLog, "wsAVR.oAvisReception(msgARV)");
							wsAvisReception.oAvisReception(msgARV);
						}
						catch (Exception e)
						{
							MessageBox.Show(e.Message, "PmsEdiCdc - Service web : AVISRECEPTION");
						}

						CGlobal.logAppend( sOperationLog, "execAOSave120(ediAVO, fNameTxt)");
						// The save is reached only on the acknowledged path, so a reply of type
						// ERR is recorded in MSG keys but not saved.
						execAOSave120(ediAVO, fNameTxt);
						CGlobal.logAppend( sOperationLog, "execAOSave120(ediAVO, fNameTxt) : done");
					}
				}
			}
			// Every path that does not throw ends here, so EXERESULT always matches the returned
			// value.
			CGlobal.WriteIni("EXE", "EXERESULT", sRetVal, fNameTxt);
			CGlobal.logAppend( sOperationLog, "CGlobal.WriteIni('EXE, EXERESULT, sRetVal, fNameTxt') : done");
			return sRetVal;
		}

		/// <summary>
		/// Keys for VIREMENT are written first, and CLOTURE writes the same ETAT, REFCLT, REFEDI,
		/// DTEDI, REFTC, DTTC, IDAFF and NOMAFF keys afterwards, so when both are present the
		/// closing's calls come last. The archive path replaces the last four characters of
		/// fNameTxt, so "op.txt" becomes "op-AO.xml".
		/// </summary>
		static void execAOSave90(PmsEdiCdc.WebReference90.tAVOPERE ediAVO, string fNameTxt)
		{
			string sUrlAVOArchive = fNameTxt.Substring(0, fNameTxt.Length - 4) + "-AO.xml";

			if (ediAVO.VIREMENT != null)
			{
				CGlobal.WriteIni("AO", "ETAT", GetStringStr(ediAVO.VIREMENT.REFVIRT.ETAT.ToString()), fNameTxt);
				CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFCLT), fNameTxt);
				CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEDI), fNameTxt);
				CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStr(ediAVO.VIREMENT.REFVIRT.CODE.DTEDI), fNameTxt);
				CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFTC), fNameTxt);
				CGlobal.WriteIni("AO", "DTTC", GetDateTimeStr(ediAVO.VIREMENT.REFVIRT.CODE.DTTC), fNameTxt);
				if (ediAVO.VIREMENT.REFVIRT.AFF != null)
				{
					CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.IDAFF), fNameTxt);
					CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.NOMAFF), fNameTxt);
				}
				Int32 i;
				// Only the first destination is used: its CODEBIC is written when it is not empty,
				// and an empty list writes nothing.
				for (i = 0 ; i < ediAVO.VIREMENT.LIDEST.GetLength(0) ; i++)
				{
					if (i == 0)
					{
						if (ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic != "")
						{
							CGlobal.WriteIni("AO", "CODEBIC", GetStringStr(ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic), fNameTxt);
						}
					}
				}
				if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT != null)
				{
					if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
					{
						// Keys are numbered from 1, so two references give REFEXT1_NOMCLEEXT,
						// REFEXT1_VCLEEXT, REFEXT2_NOMCLEEXT and REFEXT2_VCLEEXT.
						for (i=0 ; i < ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length ; i++)
						{
							CGlobal.WriteIni("AO", "REFEXT" + (i + 1).ToString() + "_NOMCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT), fNameTxt);
							CGlobal.WriteIni("AO", "REFEXT" + (i + 1).ToString() + "_VCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT), fNameTxt);
						}
					}
				}
				if (ediAVO.VIREMENT.REFVIRT.CATVIR != null)
				{
					CGlobal.WriteIni("AO", "IDCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.IDCATVIR), fNameTxt);
					CGlobal.WriteIni("AO", "LIBCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.LIBCATVIR), fNameTxt);
				}
				if (ediAVO.VIREMENT.REFVIRT.NATVIR != null)
				{
					CGlobal.WriteIni("AO", "IDNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.IDNATVIR), fNameTxt);
					CGlobal.WriteIni("AO", "LIBNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.LIBNATVIR), fNameTxt);
				}
				if (ediAVO.VIREMENT.REFVIRT != null && ediAVO.VIREMENT.REFVIRT.CRE != null)
				{
					// NOMCRE falls back to an empty string when it is null, so the key is always
					// present whenever CRE is.
					CGlobal.WriteIni("AO", "IDCRE", ediAVO.VIREMENT.REFVIRT.CRE.IDCRE.ToString(), fNameTxt);
					if (ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE != null)
						CGlobal.WriteIni("AO", "NOMCRE", ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE, fNameTxt);
					else
						CGlobal.WriteIni("AO", "NOMCRE", "", fNameTxt);
				}
			}
			if (ediAVO.CLOTURE != null)
			{
				CGlobal.WriteIni("AO", "ETAT", GetStringStr(ediAVO.CLOTURE.REFCLOT.ETAT.ToString()), fNameTxt);
				CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFCLT), fNameTxt);
				CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFEDI), fNameTxt);
				CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStr(ediAVO.CLOTURE.REFCLOT.CODE.DTEDI), fNameTxt);
				CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFTC), fNameTxt);
				CGlobal.WriteIni("AO", "DTTC", GetDateTimeStr(ediAVO.CLOTURE.REFCLOT.CODE.DTTC), fNameTxt);
				if (ediAVO.CLOTURE.REFCLOT.AFF!=null)
				{
					CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.IDAFF), fNameTxt);
					CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.NOMAFF), fNameTxt);
				}
			}
			if (ediAVO.MSG!=null)
			{
				if (ediAVO.MSG.Length > 0)
				{
					if (ediAVO.MSG.Length >= 1 && ediAVO.MSG[0].INFOMSG.Length >= 1)
					{
						PmsEdiCdc.WebReference90.tMSGINFOMSG INFOMSG = ediAVO.MSG[0].INFOMSG[0];
						CGlobal.WriteIni("AO", "IDMSG", GetStringStr(INFOMSG.IDMSG), fNameTxt);
						CGlobal.WriteIni("AO", "LIBMSG", GetStringStr(INFOMSG.LIBMSG), fNameTxt);
						CGlobal.WriteIni("AO", "CPLMSG", GetStringStr(INFOMSG.CPLMSG), fNameTxt);
					}
				}
			}
			if (ediAVO.CLOTURE!=null)
			{
				if (ediAVO.CLOTURE.DEST_CLOT!=null)
				{
					if (ediAVO.CLOTURE.DEST_CLOT.CPTDEST!=null)
					{
					}
					// MNTDESTSpecified tells whether the optional amount was present in the reply.
					// When it was not, an empty value is written rather than the default 0.
					if (ediAVO.CLOTURE.DEST_CLOT.MNTDESTSpecified)
						CGlobal.WriteIni("DEST", "MNTDEST", ediAVO.CLOTURE.DEST_CLOT.MNTDEST.ToString(), fNameTxt);
					else
						CGlobal.WriteIni("DEST", "MNTDEST", "", fNameTxt);
				}
				if (ediAVO.CLOTURE.LIBS!=null)
				{
					// NLIB holds the count, and each entry follows under 1-based keys: three
					// entries give IDLIB_1..IDLIB_3 and TXTLIB_1..TXTLIB_3.
					CGlobal.WriteIni("CLOTURE", "NLIB", ediAVO.CLOTURE.LIBS.GetLength(0).ToString(), fNameTxt);
					Int32 i = 1;
					while (i <= ediAVO.CLOTURE.LIBS.Length)
					{
						CGlobal.WriteIni("CLOTURE", "IDLIB_" + i.ToString(), GetStringStr(ediAVO.CLOTURE.LIBS[i-1].IDLIB), fNameTxt);
						CGlobal.WriteIni("CLOTURE", "TXTLIB_" + i.ToString(), GetStringStr(ediAVO.CLOTURE.LIBS[i-1].TXTLIB), fNameTxt);
						++i;
					}
				}
				if (ediAVO.CLOTURE.ORIGINE_CLOT!=null)
				{
					if (ediAVO.CLOTURE.ORIGINE_CLOT.CPTO!=null)
					{
					}
					// As with MNTDEST, an absent origin amount is written as an empty value
					// instead of 0.
					if (ediAVO.CLOTURE.ORIGINE_CLOT.MNTOSpecified)
						CGlobal.WriteIni("ORIGINE", "MNTO", ediAVO.CLOTURE.ORIGINE_CLOT.MNTO.ToString(), fNameTxt);
					else
						CGlobal.WriteIni("ORIGINE", "MNTO", "", fNameTxt);
					if (ediAVO.CLOTURE.REFCLOT!=null)
					{
						if (ediAVO.CLOTURE.REFCLOT.AFF!=null)
						{
						}
					}
				}
			}
			// The writer is closed inside try so its output is flushed, and the stream is closed
			// in finally, before the file is rewritten below.
			Stream strmWrt = new FileStream(sUrlAVOArchive, FileMode.Create);
			XmlTextWriter w = new XmlTextWriter(strmWrt, new System.Text.UTF8Encoding());
			XmlSerializer srAVO = new XmlSerializer(typeof(PmsEdiCdc.WebReference90.tAVOPERE));
			try
			{
				srAVO.Serialize(w,ediAVO);
				w.Close();
			}
			finally
			{
				strmWrt.Close();
			}
			// The text patches run in order: the type name tAVOPERE becomes AVOPERE first, because
			// the second replacement adds the namespace by matching "<AVOPERE".
			ReplaceTextFile(sUrlAVOArchive, "tAVOPERE", "AVOPERE");
			ReplaceTextFile(sUrlAVOArchive, "<AVOPERE", "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
			makeBis(sUrlAVOArchive);
		}
	}
 }
