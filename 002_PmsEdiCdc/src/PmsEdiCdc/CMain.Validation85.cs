/*
 * Two variants of the same validation step, each bound through a using alias to its own generated
 * web reference (WebReference for execValidation84, WebReference85 for execValidation85), so
 * identical type names resolve to different service types. Each one reads a text file and sends
 * either a transfer (VRT, VRTMULTI) parsed from TxtToXml output or a notice request built from the
 * file. Each maps a SOAP fault or other exception to MSG or EXE keys through CGlobal.WriteIni. On
 * a reply with messages, each acknowledges it, stores its fields under AO keys and archives it as
 * -AO.xml. execValidation85 also records the first destination's BIC code and the CRE fields.
 */
using System;
using System.Text;
using System.Xml;
using System.Xml.Serialization;
using System.IO;
using System.Windows.Forms;
using MangustaLib;
using System.Web.Services.Protocols;
using PlaneteParametrageV4;
using Mangusta.Tokens;

namespace PmsEdiCdc
{
    using PmsEdiCdc.WebReference;

    public partial class CMain
	{
        /// <summary>
        /// Returns "OK" or "ERR" and writes the same value to EXE/EXERESULT. bOk has an inverted
        /// sense: it stays true while no usable reply exists and becomes false only after a service
        /// call has returned.
        /// </summary>
        private static String execValidation84(String sCodeOp, String fNameTxt)
		{
			tVIREMENT oVIREMENT = new tVIREMENT();
			tDEM oDEM = new tDEM();

			bValidationVirementBind oValidationVirement = new bValidationVirementBind();
            bValidationVirementMultiBind oValidationVirementMulti = new bValidationVirementMultiBind();
			// Only the validation binding that will be called gets a header; the notice and
			// receipt bindings always get one.
			if (sCodeOp == "VRTMULTI")
            {
                oValidationVirementMulti.ENTETE = new tENTETE();
                InitEntete84(oValidationVirementMulti.ENTETE);
            }
            else
            {
                oValidationVirement.ENTETE = new tENTETE();
                InitEntete84(oValidationVirement.ENTETE);
            }

			bAvisOpereBind oAvisOpere = new bAvisOpereBind();
			oAvisOpere.ENTETE = new tENTETE();
            InitEntete84(oAvisOpere.ENTETE);

			bAvisReceptionBind oAvisReception = new bAvisReceptionBind();
			oAvisReception.ENTETE = new tENTETE();
            InitEntete84(oAvisReception.ENTETE);

			tAVOPERE oAVOPERE = new tAVOPERE();

			tMSG oMsgAR = new tMSG();

			bool bOk = true;
			String res = "";
			// fAO drops the last four characters whatever they are, so "D:\op.txt" gives
			// "D:\op-AO.xml".
			String fAO = fNameTxt.Substring(0, fNameTxt.Length - 4) + "-AO.xml";

            if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
            {
                String fNameXML = TxtToXml(sCodeOp, fNameTxt);
                // The using block closes the reader even if deserialization throws.
                using (StreamReader reader = new StreamReader(fNameXML))
                {
                XmlSerializer Serializer = new XmlSerializer(typeof(tVIREMENT));
                oVIREMENT = (tVIREMENT)Serializer.Deserialize(reader);
                reader.Close();
                }
            }
            else
            {
                // Codes other than VRT and VRTMULTI build a notice request with one REFDEM key of
                // type RefVirement named REFVIRT, which SetTxtToRefVirt84 fills from the text
                // file.
                oDEM.INFODEM = new tDEMINFODEM();
                oDEM.INFODEM.IDDEM = tDEMINFODEMIDDEM.Item30;
                oDEM.INFODEM.TYPEDEM = tDEMINFODEMTYPEDEM.AO;

                oDEM.REFDEM = new tDEMCLEDEM[1];
                oDEM.REFDEM[0] = new tDEMCLEDEM();
                oDEM.REFDEM[0].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.RefVirement;
                oDEM.REFDEM[0].NOMCLEDEM = "REFVIRT";
                oDEM.REFDEM[0].VCLEDEM = new tDEMCLEDEMVCLEDEM();
                oDEM.REFDEM[0].VCLEDEM.REFVIRT = new tREFVIRT();

                SetTxtToRefVirt84(fNameTxt, oDEM.REFDEM[0].VCLEDEM.REFVIRT);
                XmlSerializer Serializer01 = new XmlSerializer(typeof(tDEM));

                // Only a trailing .txt in any case is stripped before "-AODEM.xml" is appended, so
                // "op.TXT" gives "op-AODEM.xml".
                String fName = fNameTxt;
                if (fName.ToUpper().EndsWith(".TXT")) fName = fName.Substring(0, fName.Length - 4);
                fName = fName + "-AODEM.xml";
                Stream fileStream = new FileStream(fName, FileMode.Create);
                XmlWriter writer2 = new XmlTextWriter(fileStream, new UTF8Encoding());
                Serializer01.Serialize(writer2, oDEM);
                writer2.Close();
            }

            // Clearing the error keys before the call means a successful run leaves them empty.
            CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
            CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

			try
			{
                if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
                {
                    if (sCodeOp == "VRT")
                    {
                        // The header carries the transfer's client reference. A null REFVIRT or
                        // CODE throws and ends in the generic catch with "ERR".
                        oValidationVirement.ENTETE.IdOpReal = oVIREMENT.REFVIRT.CODE.REFCLT;
                        oValidationVirement.Url = sUrlVRT;
                        oAVOPERE = oValidationVirement.oValidationVirement(oVIREMENT);
                        bOk = false;
                    }
                    else
                    {
                        oValidationVirementMulti.ENTETE.IdOpReal = oVIREMENT.REFVIRT.CODE.REFCLT;
                        oValidationVirementMulti.Url = sUrlVRTMULTI;
                        oAVOPERE = oValidationVirementMulti.oValidationVirementMulti(oVIREMENT);
                        bOk = false;
                    }
				}
				else
				{
                    oAvisOpere.Url = sUrlAO;
                    oAVOPERE = oAvisOpere.oAvisOpere(oDEM);
                    bOk = false;
				}
			}
			catch (System.Web.Services.Protocols.SoapException oExc)
			{
				// A SOAP fault is treated as an answer, not a failure: the result is "OK",
				// MSG/TYPEMSG is ERR, and each text is cut between its tag marker and the next
				// "<". For "<x:IDMSG>42</x:IDMSG>", skipping the 7 characters of ":IDMSG>" leaves
				// "42</x:IDMSG>", and the cut leaves "42".
				res = "OK";
				string sn = oExc.Detail != null ? oExc.Detail.InnerXml : "";

				if (sn.IndexOf(":LIBMSG>") > 0)
				{
					sn = sn.Substring(sn.IndexOf(":LIBMSG>") + 8);
					if (sn.IndexOf("<") > 0)
					{
						sn = sn.Substring(0, sn.IndexOf("<"));
					}
				}
				string sm = oExc.Detail != null ? oExc.Detail.InnerXml : "";
				if (sm.IndexOf(":CPLMSG>") > 0)
				{
					sm = sm.Substring(sm.IndexOf(":CPLMSG>") + 8);
					if (sm.IndexOf("<") > 0)
					{
						sm = sm.Substring(0, sm.IndexOf("<"));
					}
				}
				string so = oExc.Detail != null ? oExc.Detail.InnerXml : "";
				if (so.IndexOf(":IDMSG>") > 0)
				{
					so = so.Substring(so.IndexOf(":IDMSG>") + 7);
					if (so.IndexOf("<") > 0)
					{
						so = so.Substring(0, so.IndexOf("<"));
					}
				}
                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", so), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sn), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sm), fNameTxt);
                bOk = true;
			}
			catch (Exception oExc)
			{
				// Any other exception returns "ERR", with the message in EXEERR and a prefix of
				// the exception text, trimmed at the first carriage return and then at the first
				// space, in ERRCLASS.
				res = "ERR";
				CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + oExc.Message, fNameTxt);
				string erc = oExc.ToString();
				if (erc.IndexOf("\r") > 0) erc = erc.Substring(0, erc.IndexOf("\r") - 1);
				if (erc.IndexOf(" ") > 0) erc = erc.Substring(0, erc.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", erc, fNameTxt);
				bOk = true;
			}

			if (!bOk)
			{
				// A reply whose message list is null or empty becomes an error with ERRCLASS
				// PmsEdiCdc, and bOk goes back to true so nothing further runs.
				if (oAVOPERE.MSG == null)
				{
					res = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
					bOk = true;
				}
				else
				{
					if (oAVOPERE.MSG.Length == 0)
					{
						res = "ERR";
						CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
						CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
						bOk = true;
					}
				}

				if (!bOk)
				{
					String sTypeMsg = "";
					res = "OK";
					if (oAVOPERE.MSG != null)
					{
						// Only MSG[0].INFOMSG[0] is recorded, which assumes the first message has
						// at least one info.
						sTypeMsg = oAVOPERE.MSG[0].INFOMSG[0].TYPEMSG.ToString();
						CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg, fNameTxt);
						CGlobal.WriteIni("MSG", "IDMSG", oAVOPERE.MSG[0].INFOMSG[0].IDMSG, fNameTxt);
						CGlobal.WriteIni("MSG", "LIBMSG", oAVOPERE.MSG[0].INFOMSG[0].LIBMSG, fNameTxt);
						CGlobal.WriteIni("MSG", "CPLMSG", oAVOPERE.MSG[0].INFOMSG[0].CPLMSG, fNameTxt);
					}

					// Unless the reply's own message type is ERR, an ARV acknowledgement with
					// IDMSG 800 is built. It holds a reponse key with "OK" and a RefVirt key that
					// carries the reply's transfer reference.
					if (sTypeMsg != "ERR")
					{
						tMSGINFOMSG oMSGINFOMSG = new tMSGINFOMSG();
						oMSGINFOMSG.TYPEMSG = tMSGINFOMSGTYPEMSG.ARV;
						oMSGINFOMSG.IDMSG = "800";
						oMSGINFOMSG.LIBMSG = "";
						oMSGINFOMSG.CPLMSG = "";

						oMsgAR.INFOMSG = new tMSGINFOMSG[1];
						oMsgAR.INFOMSG.SetValue(oMSGINFOMSG, 0);

						tMSGCLEMSG MSGCLEMSG = new tMSGCLEMSG();
						oMsgAR.REFMSG = new tMSGCLEMSG[2];
						oMsgAR.REFMSG[0] = new tMSGCLEMSG();
						oMsgAR.REFMSG[0].NOMCLEMSG = "reponse";
						oMsgAR.REFMSG[0].TYPECLEMSG = tMSGCLEMSGTYPECLEMSG.Alphanumerique;
						oMsgAR.REFMSG[0].VCLEMSG = new tMSGCLEMSGVCLEMSG();
						oMsgAR.REFMSG[0].VCLEMSG.Chaine = "OK";
						oMsgAR.REFMSG[1] = new tMSGCLEMSG();
						oMsgAR.REFMSG[1].NOMCLEMSG = "RefVirt";
						oMsgAR.REFMSG[1].TYPECLEMSG = tMSGCLEMSGTYPECLEMSG.Complexe;
						oMsgAR.REFMSG[1].VCLEMSG = new tMSGCLEMSGVCLEMSG();
						// This needs VIREMENT in the reply, including on the notice path.
						oMsgAR.REFMSG[1].VCLEMSG.REFVIRT = oAVOPERE.VIREMENT.REFVIRT;

						// The acknowledgement is written to <name>-ARV.xml before it is sent.
						String fName = fNameTxt;
						if (fName.ToUpper().EndsWith(".TXT")) fName = fName.Substring(0, fName.Length - 4);
						fName = fName + "-ARV.xml";
						Stream fileStream = new FileStream(fName, FileMode.Create);
						XmlWriter writer = new XmlTextWriter(fileStream, new UTF8Encoding());
						XmlSerializer Serializer = new XmlSerializer(typeof(tMSG));
						Serializer.Serialize(writer, oMsgAR);
						writer.Close();

                        oAvisReception.Url = sUrlAVR;
						// A send failure only shows a message box, and the AO keys and archive
						// below are still produced.
						try
						{
							oAvisReception.oAvisReception(oMsgAR);
						}
						catch (Exception exAVR)
						{
							MessageBox.Show(exAVR.Message, "PmsEdiCdc - Service web : AVISRECEPTION");
						}

						// The AO keys come straight from the reply's transfer reference; dates go
						// through GetDateTimeStr and other values through GetStringStr.
						CGlobal.WriteIni("AO", "ETAT", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.ETAT.ToString()), fNameTxt);
						CGlobal.WriteIni("AO", "REFCLT", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFCLT), fNameTxt);
						CGlobal.WriteIni("AO", "REFEDI", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFEDI), fNameTxt);
						CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStr(oAVOPERE.VIREMENT.REFVIRT.CODE.DTEDI), fNameTxt);
						CGlobal.WriteIni("AO", "REFTC", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFTC), fNameTxt);
						CGlobal.WriteIni("AO", "DTTC", GetDateTimeStr(oAVOPERE.VIREMENT.REFVIRT.CODE.DTTC), fNameTxt);

						if (oAVOPERE.VIREMENT.REFVIRT.AFF != null)
						{
							CGlobal.WriteIni("AO", "IDAFF", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.AFF.IDAFF), fNameTxt);
							CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.AFF.NOMAFF), fNameTxt);
						}

						if (oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT != null)
						{
							if (oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
							{
								for (int i = 0; i < oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++)
								{
									CGlobal.WriteIni("AO", "REFEXT" + i + "" + 1 + "_NOMCLEEXT", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT), fNameTxt);
									CGlobal.WriteIni("AO", "REFEXT" + i + "" + 1 + "_VCLEEXT", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT), fNameTxt);
								}
							}
						}

						if (oAVOPERE.MSG != null)
						{
							if (oAVOPERE.MSG.Length > 0)
							{
								// The first info is written again under the AO section, this time
								// passed through GetStringStr.
								if (oAVOPERE.MSG.Length >= 1 && oAVOPERE.MSG[0].INFOMSG.Length >= 1)
								{
									tMSGINFOMSG infoMsg = (tMSGINFOMSG)oAVOPERE.MSG[0].INFOMSG[0];
									CGlobal.WriteIni("AO", "IDMSG", GetStringStr(infoMsg.IDMSG), fNameTxt);
									CGlobal.WriteIni("AO", "LIBMSG", GetStringStr(infoMsg.LIBMSG), fNameTxt);
									CGlobal.WriteIni("AO", "CPLMSG", GetStringStr(infoMsg.CPLMSG), fNameTxt);
								}
							}
						}

						// The whole reply is archived to fAO and then patched as text.
						Stream fileStream2 = new FileStream(fAO, FileMode.Create);
						XmlWriter writer2 = new XmlTextWriter(fileStream2, new UTF8Encoding());
						XmlSerializer Serializer2 = new XmlSerializer(typeof(tAVOPERE));
						Serializer2.Serialize(writer2, oAVOPERE);
						writer2.Close();

                        // The replacements must run in this order: renaming tAVOPERE to AVOPERE
                        // comes first so that "<AVOPERE" matches when the namespace is added.
                        ReplaceTextFile(fAO, "tAVOPERE", "AVOPERE");
                        ReplaceTextFile(fAO, "<AVOPERE", "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
					}
				}
			}

			// Every path that does not throw writes EXERESULT with the value returned.
			CGlobal.WriteIni("EXE", "EXERESULT", res, fNameTxt);
			return res;
		}
    }
}

namespace PmsEdiCdc
{
    using PmsEdiCdc.WebReference85;

	public partial class CMain
	{
        /// <summary>
        /// Follows the same flow as execValidation84 against the WebReference85 types, and adds
        /// CODEBIC and IDCRE/NOMCRE to the AO keys it writes.
        /// </summary>
        private static string execValidation85(String sCodeOp, String fNameTxt)
		{
			tVIREMENT oVIREMENT = new tVIREMENT();
			tDEM oDEM = new tDEM();

			bValidationVirementBind oValidationVirement = new bValidationVirementBind();
            bValidationVirementMultiBind oValidationVirementMulti = new bValidationVirementMultiBind();
			if (sCodeOp == "VRTMULTI")
            {
                oValidationVirementMulti.ENTETE = new tENTETE();
                InitEntete85(oValidationVirementMulti.ENTETE);
            }
            else
            {
                oValidationVirement.ENTETE = new tENTETE();
                InitEntete85(oValidationVirement.ENTETE);
            }

			bAvisOpereBind oAvisOpere = new bAvisOpereBind();
			oAvisOpere.ENTETE = new tENTETE();
            InitEntete85(oAvisOpere.ENTETE);

			bAvisReceptionBind oAvisReception = new bAvisReceptionBind();
			oAvisReception.ENTETE = new tENTETE();
            InitEntete85(oAvisReception.ENTETE);

			tAVOPERE oAVOPERE = new tAVOPERE();

			tMSG oMsgAR = new tMSG();

			bool bOk = true;
			String res = "";
			// The last four characters are replaced, so "op.txt" yields "op-AO.xml".
			String fAO = fNameTxt.Substring(0, fNameTxt.Length - 4) + "-AO.xml";

            if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
            {
                String fNameXML = TxtToXml(sCodeOp, fNameTxt);
                // Transfer codes parse the TxtToXml output, and the using block disposes the
                // reader on any exit.
                using (StreamReader reader = new StreamReader(fNameXML))
                {
                XmlSerializer Serializer = new XmlSerializer(typeof(tVIREMENT));
                oVIREMENT = (tVIREMENT)Serializer.Deserialize(reader);
                reader.Close();
                }
            }
            else
            {
                // Notice requests carry the transfer reference that SetTxtToRefVirt85 reads from
                // the text file, and the request is saved as <name>-AODEM.xml.
                oDEM.INFODEM = new tDEMINFODEM();
                oDEM.INFODEM.IDDEM = tDEMINFODEMIDDEM.Item30;
                oDEM.INFODEM.TYPEDEM = tDEMINFODEMTYPEDEM.AO;

                oDEM.REFDEM = new tDEMCLEDEM[1];
                oDEM.REFDEM[0] = new tDEMCLEDEM();
                oDEM.REFDEM[0].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.RefVirement;
                oDEM.REFDEM[0].NOMCLEDEM = "REFVIRT";
                oDEM.REFDEM[0].VCLEDEM = new tDEMCLEDEMVCLEDEM();
                oDEM.REFDEM[0].VCLEDEM.REFVIRT = new tREFVIRT();

                SetTxtToRefVirt85(fNameTxt, oDEM.REFDEM[0].VCLEDEM.REFVIRT);
                XmlSerializer Serializer01 = new XmlSerializer(typeof(tDEM));

                String fName = fNameTxt;
                if (fName.ToUpper().EndsWith(".TXT")) fName = fName.Substring(0, fName.Length - 4);
                fName = fName + "-AODEM.xml";
                Stream fileStream = new FileStream(fName, FileMode.Create);
                XmlWriter writer2 = new XmlTextWriter(fileStream, new UTF8Encoding());
                Serializer01.Serialize(writer2, oDEM);
                writer2.Close();
            }

            // EXEERR and ERRCLASS are reset so that only this run's failure, if any, appears in
            // them.
            CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
            CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

			try
			{
                if (sCodeOp == "VRT" | sCodeOp == "VRTMULTI")
                {
                    if (sCodeOp == "VRT")
                    {
                        // IdOpReal is taken from REFCLT before the call; a missing reference
                        // throws into the generic catch.
                        oValidationVirement.ENTETE.IdOpReal = oVIREMENT.REFVIRT.CODE.REFCLT;
                        oValidationVirement.Url = sUrlVRT;
                        oAVOPERE = oValidationVirement.oValidationVirement(oVIREMENT);
                        bOk = false;
                    }
                    else
                    {
                        oValidationVirementMulti.ENTETE.IdOpReal = oVIREMENT.REFVIRT.CODE.REFCLT;
                        oValidationVirementMulti.Url = sUrlVRTMULTI;
                        oAVOPERE = oValidationVirementMulti.oValidationVirementMulti(oVIREMENT);
                        bOk = false;
                    }
				}
				else
				{
                    oAvisOpere.Url = sUrlAO;
                    oAVOPERE = oAvisOpere.oAvisOpere(oDEM);
                    bOk = false;
				}
			}
			catch (System.Web.Services.Protocols.SoapException oExc)
			{
				// A SOAP fault keeps the result "OK" but records MSG/TYPEMSG ERR. The LIBMSG and
				// CPLMSG markers are 8 characters long and IDMSG is 7, which sets the offsets used
				// to find where each text starts.
				res = "OK";
				string sn = oExc.Detail != null ? oExc.Detail.InnerXml : "";

				if (sn.IndexOf(":LIBMSG>") > 0)
				{
					sn = sn.Substring(sn.IndexOf(":LIBMSG>") + 8);
					if (sn.IndexOf("<") > 0)
					{
						sn = sn.Substring(0, sn.IndexOf("<"));
					}
				}
				string sm = oExc.Detail != null ? oExc.Detail.InnerXml : "";
				if (sm.IndexOf(":CPLMSG>") > 0)
				{
					sm = sm.Substring(sm.IndexOf(":CPLMSG>") + 8);
					if (sm.IndexOf("<") > 0)
					{
						sm = sm.Substring(0, sm.IndexOf("<"));
					}
				}
				string so = oExc.Detail != null ? oExc.Detail.InnerXml : "";
				if (so.IndexOf(":IDMSG>") > 0)
				{
					so = so.Substring(so.IndexOf(":IDMSG>") + 7);
					if (so.IndexOf("<") > 0)
					{
						so = so.Substring(0, so.IndexOf("<"));
					}
				}
                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", so), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sn), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sm), fNameTxt);

				bOk = true;
			}
			catch (Exception oExc)
			{
				// Non-SOAP failures return "ERR" and fill EXEERR and ERRCLASS.
				res = "ERR";
				CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : " + oExc.Message, fNameTxt);
				string erc = oExc.ToString();
				if (erc.IndexOf("\r") > 0) erc = erc.Substring(0, erc.IndexOf("\r") - 1);
				if (erc.IndexOf(" ") > 0) erc = erc.Substring(0, erc.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", erc, fNameTxt);
				bOk = true;
			}

			if (!bOk)
			{
				// A reply that is null or has an empty MSG array is reported as an error rather
				// than processed.
				if (oAVOPERE.MSG == null)
				{
					res = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
					bOk = true;
				}
				else
				{
					if (oAVOPERE.MSG.Length == 0)
					{
						res = "ERR";
						CGlobal.WriteIni("EXE", "EXEERR", sCodeOp + " : L'avis d'opéré reçu ne contient pas de message", fNameTxt);
						CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameTxt);
						bOk = true;
					}
				}

				if (!bOk)
				{
					String sTypeMsg = "";
					res = "OK";
					if (oAVOPERE.MSG != null)
					{
						// The service's own first message is copied to the MSG keys, and its type
						// decides whether an acknowledgement follows.
						sTypeMsg = oAVOPERE.MSG[0].INFOMSG[0].TYPEMSG.ToString();
						CGlobal.WriteIni("MSG", "TYPEMSG", sTypeMsg, fNameTxt);
						CGlobal.WriteIni("MSG", "IDMSG", oAVOPERE.MSG[0].INFOMSG[0].IDMSG, fNameTxt);
						CGlobal.WriteIni("MSG", "LIBMSG", oAVOPERE.MSG[0].INFOMSG[0].LIBMSG, fNameTxt);
						CGlobal.WriteIni("MSG", "CPLMSG", oAVOPERE.MSG[0].INFOMSG[0].CPLMSG, fNameTxt);
					}

					// An ERR reply stops here, leaving the MSG keys written but sending no ARV and
					// writing no AO keys or archive.
					if (sTypeMsg != "ERR")
					{
						tMSGINFOMSG oMSGINFOMSG = new tMSGINFOMSG();
						oMSGINFOMSG.TYPEMSG = tMSGINFOMSGTYPEMSG.ARV;
						oMSGINFOMSG.IDMSG = "800";
						oMSGINFOMSG.LIBMSG = "";
						oMSGINFOMSG.CPLMSG = "";

						oMsgAR.INFOMSG = new tMSGINFOMSG[1];
						oMsgAR.INFOMSG.SetValue(oMSGINFOMSG, 0);

						tMSGCLEMSG MSGCLEMSG = new tMSGCLEMSG();
						oMsgAR.REFMSG = new tMSGCLEMSG[2];
						oMsgAR.REFMSG[0] = new tMSGCLEMSG();
						oMsgAR.REFMSG[0].NOMCLEMSG = "reponse";
						oMsgAR.REFMSG[0].TYPECLEMSG = tMSGCLEMSGTYPECLEMSG.Alphanumerique;
						oMsgAR.REFMSG[0].VCLEMSG = new tMSGCLEMSGVCLEMSG();
						oMsgAR.REFMSG[0].VCLEMSG.Chaine = "OK";
						oMsgAR.REFMSG[1] = new tMSGCLEMSG();
						oMsgAR.REFMSG[1].NOMCLEMSG = "RefVirt";
						oMsgAR.REFMSG[1].TYPECLEMSG = tMSGCLEMSGTYPECLEMSG.Complexe;
						oMsgAR.REFMSG[1].VCLEMSG = new tMSGCLEMSGVCLEMSG();
						// The reply's transfer reference is echoed back, so VIREMENT must be
						// present in the reply.
						oMsgAR.REFMSG[1].VCLEMSG.REFVIRT = oAVOPERE.VIREMENT.REFVIRT;

						String fName = fNameTxt;
						if (fName.ToUpper().EndsWith(".TXT")) fName = fName.Substring(0, fName.Length - 4);
						fName = fName + "-ARV.xml";
						Stream fileStream = new FileStream(fName, FileMode.Create);
						XmlWriter writer = new XmlTextWriter(fileStream, new UTF8Encoding());
						XmlSerializer Serializer = new XmlSerializer(typeof(tMSG));
						Serializer.Serialize(writer, oMsgAR);
						writer.Close();

                        oAvisReception.Url = sUrlAVR;
						// Failure to send the acknowledgement is shown to the user but does not
						// change the result.
						try
						{
							oAvisReception.oAvisReception(oMsgAR);
						}
						catch (Exception exAVR)
						{
							MessageBox.Show(exAVR.Message, "PmsEdiCdc - Service web : AVISRECEPTION");
						}

						CGlobal.WriteIni("AO", "ETAT", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.ETAT.ToString()), fNameTxt);
						CGlobal.WriteIni("AO", "REFCLT", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFCLT), fNameTxt);
						CGlobal.WriteIni("AO", "REFEDI", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFEDI), fNameTxt);
						CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStr(oAVOPERE.VIREMENT.REFVIRT.CODE.DTEDI), fNameTxt);
						CGlobal.WriteIni("AO", "REFTC", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFTC), fNameTxt);
						CGlobal.WriteIni("AO", "DTTC", GetDateTimeStr(oAVOPERE.VIREMENT.REFVIRT.CODE.DTTC), fNameTxt);

						if (oAVOPERE.VIREMENT.REFVIRT.AFF != null)
						{
							CGlobal.WriteIni("AO", "IDAFF", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.AFF.IDAFF), fNameTxt);
							CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.AFF.NOMAFF), fNameTxt);
						}

                        // Only the first destination counts: its CODEBIC is written when it is not
                        // empty, and an empty LIDEST writes nothing.
                        for (int i = 0; i < oAVOPERE.VIREMENT.LIDEST.GetLength(0); i++)
                        {
                            if (i == 0)
                            {
                                if (oAVOPERE.VIREMENT.LIDEST[i].CPTDEST.CodeBic != "")
                                {
                                    CGlobal.WriteIni("AO", "CODEBIC", GetStringStr(oAVOPERE.VIREMENT.LIDEST[i].CPTDEST.CodeBic), fNameTxt);
                                }
                            }
                        }

						if (oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT != null)
						{
							if (oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
							{
								for (int i = 0; i < oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++)
								{
									CGlobal.WriteIni("AO", "REFEXT" + i + "" + 1 + "_NOMCLEEXT", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT), fNameTxt);
									CGlobal.WriteIni("AO", "REFEXT" + i + "" + 1 + "_VCLEEXT", GetStringStr(oAVOPERE.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT), fNameTxt);
								}
							}
						}

                        // IDCRE is written with ToString, and NOMCRE falls back to an empty string
                        // when it is null.
                        if (oAVOPERE.VIREMENT.REFVIRT != null && oAVOPERE.VIREMENT.REFVIRT.CRE != null)
                        {
                            CGlobal.WriteIni("AO", "IDCRE", oAVOPERE.VIREMENT.REFVIRT.CRE.IDCRE.ToString(), fNameTxt);
                            if (oAVOPERE.VIREMENT.REFVIRT.CRE.NOMCRE != null)
                                CGlobal.WriteIni("AO", "NOMCRE", oAVOPERE.VIREMENT.REFVIRT.CRE.NOMCRE, fNameTxt);
                            else
                                CGlobal.WriteIni("AO", "NOMCRE", "", fNameTxt);
                        }

						if (oAVOPERE.MSG != null)
						{
							if (oAVOPERE.MSG.Length > 0)
							{
								if (oAVOPERE.MSG.Length >= 1 && oAVOPERE.MSG[0].INFOMSG.Length >= 1)
								{
									tMSGINFOMSG infoMsg = (tMSGINFOMSG)oAVOPERE.MSG[0].INFOMSG[0];
									CGlobal.WriteIni("AO", "IDMSG", GetStringStr(infoMsg.IDMSG), fNameTxt);
									CGlobal.WriteIni("AO", "LIBMSG", GetStringStr(infoMsg.LIBMSG), fNameTxt);
									CGlobal.WriteIni("AO", "CPLMSG", GetStringStr(infoMsg.CPLMSG), fNameTxt);
								}
							}
						}

						// The reply is serialized to fAO, and the text is then patched to rename
						// the root element and add the namespace, in that order.
						Stream fileStream2 = new FileStream(fAO, FileMode.Create);
						XmlWriter writer2 = new XmlTextWriter(fileStream2, new UTF8Encoding());
						XmlSerializer Serializer2 = new XmlSerializer(typeof(tAVOPERE));
						Serializer2.Serialize(writer2, oAVOPERE);
						writer2.Close();

                        ReplaceTextFile(fAO, "tAVOPERE", "AVOPERE");
                        ReplaceTextFile(fAO, "<AVOPERE", "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
					}
				}
			}

			// EXERESULT mirrors the returned value.
			CGlobal.WriteIni("EXE", "EXERESULT", res, fNameTxt);
			return res;
		}
    }
}
