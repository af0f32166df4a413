/*
 * Runs the statement request against the service bound through WebReference, the same exchange as
 * execExtrait120 but with this proxy's own types. The DEM section of the request file becomes a
 * four-key request, the request is saved as XML beside the file, and the service is called. The
 * reply or error is then written back with CGlobal.WriteIni. A reply fills the EXTRAIT section and
 * one LIGNEn section per operation, with fewer fields per line than execExtrait120 writes, and is
 * saved twice as XML. A SOAP fault fills the MSG section and still counts as OK.
 */
using System;
using System.Web.Services.Protocols;
using System.Xml.Serialization;
using PmsEdiCdc.WebReference;

namespace PmsEdiCdc
{
	public partial class CMain
	{
		/// <summary>
		/// Returns OK for a reply or a SOAP fault, and ERR for any other exception thrown by the
		/// call. Errors while building or saving the request, such as an unparseable DTDEB, come
		/// before the try block and reach the caller.
		/// </summary>
		private static string execExtrait84(string fNameTxt)
		{
			tDEM DEMANDE = new tDEM();
			tEXTRAIT RETOUR = new tEXTRAIT();
			bExtraitCompteBind EXR = new bExtraitCompteBind();
			EXR.ENTETE = new tENTETE();
			// InitEntete84 fills the header on the proxy that sends the request.
			InitEntete84(EXR.ENTETE);
			string result = "";
			string sTmp = "";
			DEMANDE.INFODEM = new tDEMINFODEM();
			DEMANDE.INFODEM.IDDEM = tDEMINFODEMIDDEM.Item50;
			DEMANDE.INFODEM.TYPEDEM = tDEMINFODEMTYPEDEM.ECP;
			// The four keys come in the same order as in the other statement request: DTDEB,
			// DTFIN, CPTE, DEVISE.
			DEMANDE.REFDEM = new tDEMCLEDEM[4];
			DEMANDE.REFDEM[0] = new tDEMCLEDEM();
			DEMANDE.REFDEM[0].NOMCLEDEM = "DTDEB";
			DEMANDE.REFDEM[0].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date;
			DEMANDE.REFDEM[0].VCLEDEM = new tDEMCLEDEMVCLEDEM();
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "DTDEB", "", fNameTxt));
			DEMANDE.REFDEM[0].VCLEDEM.DTDEB = Convert.ToDateTime(sTmp);
			// XmlSerializer emits the date only when its Specified flag is true, for DTFIN as
			// well.
			DEMANDE.REFDEM[0].VCLEDEM.DTDEBSpecified = true;
			DEMANDE.REFDEM[1] = new tDEMCLEDEM();
			DEMANDE.REFDEM[1].NOMCLEDEM = "DTFIN";
			DEMANDE.REFDEM[1].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date;
			DEMANDE.REFDEM[1].VCLEDEM = new tDEMCLEDEMVCLEDEM();
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "DTFIN", "", fNameTxt));
			DEMANDE.REFDEM[1].VCLEDEM.DTFIN = Convert.ToDateTime(sTmp);
			DEMANDE.REFDEM[1].VCLEDEM.DTFINSpecified = true;
			DEMANDE.REFDEM[2] = new tDEMCLEDEM();
			DEMANDE.REFDEM[2].NOMCLEDEM = "CPTE";
			DEMANDE.REFDEM[2].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Compte;
			DEMANDE.REFDEM[2].VCLEDEM = new tDEMCLEDEMVCLEDEM();
			DEMANDE.REFDEM[2].VCLEDEM.CPTE = new tCPT();
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "CBQ", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.CBQ = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "CGU", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.CGU = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "CPT", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.CPT = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "CLERIB", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.CLERIB = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "Nom", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.Nom = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "Adresse", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.Adresse = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "CodePays", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.CodePays = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "AdresseBq", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.AdresseBq = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "CodePaysBq", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.CodePaysBq = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "NomBq", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.NomBq = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "CPY", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.CPY = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "CTR", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.CTR = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "CodeBic", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.CodeBic = sTmp;
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "Titulaire", "", fNameTxt));
			DEMANDE.REFDEM[2].VCLEDEM.CPTE.Titulaire = sTmp;
			DEMANDE.REFDEM[3] = new tDEMCLEDEM();
			DEMANDE.REFDEM[3].NOMCLEDEM = "DEVISE";
			DEMANDE.REFDEM[3].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Devise;
			DEMANDE.REFDEM[3].VCLEDEM = new tDEMCLEDEMVCLEDEM();
			// DEVISE is the only key with a default, EUR; the other keys default to empty strings.
			SetXmlValue(ref sTmp, CGlobal.ReadIni("DEM", "DEVISE", "EUR", fNameTxt));
			DEMANDE.REFDEM[3].VCLEDEM.DEVISE = sTmp;
			bool isErrExe;
			System.IO.Stream xmlStream;
			System.Xml.XmlWriter xmlw;
			System.Xml.Serialization.XmlSerializer xmlSeria;
			// For req.txt, in any letter case, the request copy is named req-DEM.xml; other names
			// just get -DEM.xml appended.
			string xmlFName = fNameTxt;
			if (xmlFName.ToUpper().EndsWith(".TXT"))
				xmlFName = xmlFName.Substring(0, xmlFName.Length - 4);
			xmlFName += "-DEM.xml";
			xmlStream = new System.IO.FileStream(xmlFName, System.IO.FileMode.Create);
			xmlw = new System.Xml.XmlTextWriter(xmlStream, new System.Text.UTF8Encoding());
			xmlSeria = new System.Xml.Serialization.XmlSerializer(typeof(tDEM));
			xmlSeria.Serialize(xmlw, DEMANDE);
			xmlw.Close();
			try
			{
				EXR.Url = sUrlEXTRAIT;
				RETOUR = EXR.oExtraitCompte(DEMANDE);
				// Both catch blocks set isErrExe to true, so only a normal reply reaches the
				// result block.
				isErrExe = false;
			}
			catch (SoapException exse)
			{
				result = "OK";
				// Takes the text between :LIBMSG> and the next <. The +8 is the tag length, and
				// :IDMSG> below uses +7. If a tag is absent, the whole detail XML is passed on.
				string sRet = exse.Detail != null ? exse.Detail.InnerXml : "";
				if (sRet.IndexOf(":LIBMSG>") > 0)
				{
					sRet = sRet.Substring(sRet.IndexOf(":LIBMSG>") + 8);
					if (sRet.IndexOf("<") > 0)
					{
						sRet = sRet.Substring(0, sRet.IndexOf("<"));
					}
				}
				string sRet2 = exse.Detail != null ? exse.Detail.InnerXml : "";
				if (sRet2.IndexOf(":CPLMSG>") > 0)
				{
					sRet2 = sRet2.Substring(sRet2.IndexOf(":CPLMSG>") + 8);
					if (sRet2.IndexOf("<") > 0)
					{
						sRet2 = sRet2.Substring(0, sRet2.IndexOf("<"));
					}
				}
				string sRet3 = exse.Detail != null ? exse.Detail.InnerXml : "";
				if (sRet3.IndexOf(":IDMSG>") > 0)
				{
					sRet3 = sRet3.Substring(sRet3.IndexOf(":IDMSG>") + 7);
					if (sRet3.IndexOf("<") > 0)
					{
						sRet3 = sRet3.Substring(0, sRet3.IndexOf("<"));
					}
				}
				CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
				CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sRet3),								fNameTxt);
				CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sRet),								fNameTxt);
				CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sRet2),								fNameTxt);
				// A SOAP fault still ends with EXERESULT OK; the fault itself is reported through
				// MSG with TYPEMSG ERR.
				CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
				CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
				CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

				isErrExe = true;
			}
			catch (System.Exception ex)
			{
				result = "ERR";
				CGlobal.WriteIni("EXE", "EXEERR","EXTRAIT : "+ex.Message,fNameTxt);
				// Keeps only the exception type name: first the first line, then a cut one
				// character before the first space. This removes the colon of Type: message, so
				// System.TimeoutException: ... becomes System.TimeoutException.
				string eClass = ex.ToString();
				if (eClass.IndexOf("\r") > 0)
					eClass =
						eClass.Substring(0, eClass.IndexOf("\r") - 1);
				if (eClass.IndexOf(" ") > 0)
					eClass =
						eClass.Substring(0, eClass.IndexOf(" ") - 1);
				// This branch writes EXEERR and ERRCLASS but not EXERESULT; ERR reaches the caller
				// only as the return value.
				CGlobal.WriteIni("EXE", "ERRCLASS", eClass, fNameTxt);
				isErrExe = true;
			}
			if (!isErrExe)
			{
				CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
				CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
				CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
				// For req.txt the response copy is named req.XML.
				string xmlFNAmeRes = fNameTxt;
				if (xmlFNAmeRes.ToUpper().EndsWith(".TXT"))
					xmlFNAmeRes = xmlFNAmeRes.Substring(0, xmlFNAmeRes.Length - 4) + ".XML";
				xmlStream = new System.IO.FileStream(xmlFNAmeRes, System.IO.FileMode.Create);
				xmlw = new System.Xml.XmlTextWriter(xmlStream, new System.Text.UTF8Encoding());
				xmlSeria = new System.Xml.Serialization.XmlSerializer(typeof(tEXTRAIT));
				xmlSeria.Serialize(xmlw, RETOUR);
				xmlw.Close();
				result = "OK";
				CGlobal.WriteIni("EXTRAIT", "TIMESTAMP", GetDateTimeStr(RETOUR.TIMESTAMP), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "DTDEB", GetDateTimeStr(RETOUR.DTDEB), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "DTFIN", GetDateTimeStr(RETOUR.DTFIN), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "DEVISE", GetStringStr(RETOUR.DEVISE), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "SOLDEDEB", GetDecimalStr(RETOUR.SOLDEDEB), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "SOLDEFIN", GetDecimalStr(RETOUR.SOLDEFIN), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "NBOPE", RETOUR.NBOPE.ToString(), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "Adresse", GetStringStr(RETOUR.CPTREL.Adresse), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "AdresseBq", GetStringStr(RETOUR.CPTREL.AdresseBq), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CBQ", GetStringStr(RETOUR.CPTREL.CBQ), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CGU", GetStringStr(RETOUR.CPTREL.CGU), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CLERIB", GetStringStr(RETOUR.CPTREL.CLERIB), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CodeBic", GetStringStr(RETOUR.CPTREL.CodeBic), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CodePays", GetStringStr(RETOUR.CPTREL.CodePays), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CodePaysBq", GetStringStr(RETOUR.CPTREL.CodePaysBq), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CPT", GetStringStr(RETOUR.CPTREL.CPT), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CPY", GetStringStr(RETOUR.CPTREL.CPY), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CTR", GetStringStr(RETOUR.CPTREL.CTR), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "Nom", GetStringStr(RETOUR.CPTREL.Nom), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "NomBq", GetStringStr(RETOUR.CPTREL.NomBq), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "Titulaire", GetStringStr(RETOUR.CPTREL.Titulaire), fNameTxt);
				
				int i, k;
				string sLig = "";
				i = 1;
				// Indexes 1 to NBOPE become LIGNE1 and onward. An index beyond LIGNES or a null
				// entry is skipped, so the file can hold fewer sections than NBOPE states.
				while (i <= Convert.ToUInt32(RETOUR.NBOPE))
				{
					if (RETOUR.LIGNES != null &&
						RETOUR.LIGNES.GetLength(0) >= i &&
						RETOUR.LIGNES[i - 1] != null)
					{
						sLig = "LIGNE" + i.ToString();
						CGlobal.WriteIni(sLig, "COMREJ", GetStringStr(RETOUR.LIGNES[i-1].COMREJ), fNameTxt);
						CGlobal.WriteIni(sLig, "COPI", GetStringStr(RETOUR.LIGNES[i-1].COPI), fNameTxt);
						CGlobal.WriteIni(sLig, "COPIBQ", GetStringStr(RETOUR.LIGNES[i-1].COPIBQ), fNameTxt);
						CGlobal.WriteIni(sLig, "DEVISE", GetStringStr(RETOUR.LIGNES[i-1].DEVISE), fNameTxt);
						CGlobal.WriteIni(sLig, "DTECR", GetDateTimeStr(RETOUR.LIGNES[i-1].DTECR), fNameTxt);
						CGlobal.WriteIni(sLig, "DTVAL", GetDateTimeStr(RETOUR.LIGNES[i-1].DTVAL), fNameTxt);
						CGlobal.WriteIni(sLig, "IEXOCPT", GetStringStr(RETOUR.LIGNES[i-1].IEXOCPT), fNameTxt);
						CGlobal.WriteIni(sLig, "IINDISP", GetStringStr(RETOUR.LIGNES[i-1].IINDISP), fNameTxt);
						if (RETOUR.LIGNES[i-1].LIBS != null)
						{
							k = 1;
							// Labels become IDLIBk and TXTLIBk inside the line's section, with k
							// counting from 1.
							while (k <= RETOUR.LIGNES[i-1].LIBS.Length)
							{
								CGlobal.WriteIni(sLig, "IDLIB" + k.ToString(), GetStringStr(RETOUR.LIGNES[i-1].LIBS[k-1].IDLIB), fNameTxt);
								CGlobal.WriteIni(sLig, "TXTLIB" + k.ToString(), GetStringStr(RETOUR.LIGNES[i-1].LIBS[k-1].TXTLIB), fNameTxt);
								k = k + 1;
							}
						}
						CGlobal.WriteIni(sLig, "MNT", GetDecimalStr(RETOUR.LIGNES[i-1].MNT), fNameTxt);
						CGlobal.WriteIni(sLig, "NUMECR", GetStringStr(RETOUR.LIGNES[i-1].NUMECR), fNameTxt);
						CGlobal.WriteIni(sLig, "SENS", GetStringStr(RETOUR.LIGNES[i - 1].SENS.ToString()), fNameTxt);
					}
					i = i + 1;
				}
				// Rewrites the response as req.xml after the keys are written. On a
				// case-insensitive file system this is the same name as req.XML above.
				xmlFNAmeRes = fNameTxt;
				if (xmlFNAmeRes.ToUpper().EndsWith(".TXT"))
					xmlFNAmeRes = xmlFNAmeRes.Substring(0, xmlFNAmeRes.Length - 4);
				xmlFNAmeRes += ".xml";
				xmlStream = new System.IO.FileStream(xmlFNAmeRes, System.IO.FileMode.Create);
				xmlw = new System.Xml.XmlTextWriter(xmlStream, new System.Text.UTF8Encoding());
				xmlSeria = new System.Xml.Serialization.XmlSerializer(typeof(tEXTRAIT));
				xmlSeria.Serialize(xmlw, RETOUR);
				xmlw.Close();
			}
			return result;
		}
	}
}
