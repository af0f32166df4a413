/*
 * Performs the same statement request as execExtrait11, but with the WebReference115 proxy types
 * and InitEntete115. Values come from the DEM section of the given text file, the request is
 * dumped to a -DEM.xml file, and oExtraitCompte is called at sUrlEXTRAIT. A SOAP fault is stored
 * in MSG with the run still marked OK, and any other exception marks the run ERR in EXE. A
 * returned statement is written to EXTRAIT, to one LIGNEn section per operation and to XML files.
 */
using System;
using System.IO;

namespace PmsEdiCdc
{
	public partial class CMain
	{
		/// <summary>
		/// Returns OK after a statement or a SOAP fault and ERR after any other exception inside
		/// the call block. Failures while parsing dates or writing the request dump happen before
		/// that block and propagate to the caller.
		/// </summary>
		private static string execExtrait115(string fNameTxt)
		{
			// WebService
			WebReference115.tDEM loDEM = new WebReference115.tDEM();
			// Replaced by the response on success and read only in that case.
			WebReference115.tEXTRAIT loResult = new WebReference115.tEXTRAIT();
			WebReference115.bExtraitCompteBind loExtraitCompte = new WebReference115.bExtraitCompteBind();

			loExtraitCompte.ENTETE = new WebReference115.tENTETE();
			// The header is set on the proxy, not on the request, and must be filled before
			// oExtraitCompte runs.
			InitEntete115(loExtraitCompte.ENTETE);

			string sResult = "";
			// Single buffer refilled by SetXmlValue for each DEM key and copied out on the next
			// line; each pair of lines must stay together.
			string sVal = "";

			// Contenu
			loDEM.INFODEM = new WebReference115.tDEMINFODEM();
			loDEM.INFODEM.IDDEM = WebReference115.tIDDEM.Item50;
			loDEM.INFODEM.TYPEDEM = WebReference115.tTYPEDEM.ECP;
			// Four keys in the fixed order start date, end date, account, currency; all four slots
			// are filled below.
			loDEM.REFDEM = new WebReference115.tDEMCLEDEM[4];

			loDEM.REFDEM[0] = new WebReference115.tDEMCLEDEM();
			loDEM.REFDEM[0].NOMCLEDEM = "DTDEB";
			loDEM.REFDEM[0].TYPECLEDEM = WebReference115.tTYPECLEDEM.Date;
			loDEM.REFDEM[0].VCLEDEM = new WebReference115.tDEMCLEDEMVCLEDEM();
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "DTDEB", "", fNameTxt));
			// Parsed with the current culture; text that is not a date, including an empty string,
			// throws FormatException here, outside the try block.
			loDEM.REFDEM[0].VCLEDEM.DTDEB = Convert.ToDateTime(sVal);
			// The Specified flag makes XmlSerializer emit the optional date element; left false,
			// the element is dropped from the request.
			loDEM.REFDEM[0].VCLEDEM.DTDEBSpecified = true;

			loDEM.REFDEM[1] = new WebReference115.tDEMCLEDEM();
			loDEM.REFDEM[1].NOMCLEDEM = "DTFIN";
			loDEM.REFDEM[1].TYPECLEDEM = WebReference115.tTYPECLEDEM.Date;
			loDEM.REFDEM[1].VCLEDEM = new WebReference115.tDEMCLEDEMVCLEDEM();
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "DTFIN", "", fNameTxt));
			loDEM.REFDEM[1].VCLEDEM.DTFIN = Convert.ToDateTime(sVal);
			loDEM.REFDEM[1].VCLEDEM.DTFINSpecified = true;

			loDEM.REFDEM[2] = new WebReference115.tDEMCLEDEM();
			loDEM.REFDEM[2].NOMCLEDEM = "CPTE";
			loDEM.REFDEM[2].TYPECLEDEM = WebReference115.tTYPECLEDEM.Compte;
			loDEM.REFDEM[2].VCLEDEM = new WebReference115.tDEMCLEDEMVCLEDEM();
			// Each account field below comes from the DEM key of the same name.
			loDEM.REFDEM[2].VCLEDEM.CPTE = new WebReference115.tCPT();
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "CBQ", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.CBQ = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "CGU", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.CGU = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "CPT", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.CPT = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "CLERIB", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.CLERIB = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "Nom", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.Nom = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "Adresse", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.Adresse = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "CodePays", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.CodePays = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "AdresseBq", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.AdresseBq = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "CodePaysBq", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.CodePaysBq = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "NomBq", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.NomBq = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "CPY", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.CPY = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "CTR", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.CTR = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "CodeBic", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.CodeBic = sVal;
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "Titulaire", "", fNameTxt));
			loDEM.REFDEM[2].VCLEDEM.CPTE.Titulaire = sVal;

			loDEM.REFDEM[3] = new WebReference115.tDEMCLEDEM();
			loDEM.REFDEM[3].NOMCLEDEM = "DEVISE";
			loDEM.REFDEM[3].TYPECLEDEM = WebReference115.tTYPECLEDEM.Devise;
			loDEM.REFDEM[3].VCLEDEM = new WebReference115.tDEMCLEDEMVCLEDEM();
			// The only read whose third ReadIni argument is EUR instead of an empty string.
			SetXmlValue(ref sVal, CGlobal.ReadIni("DEM", "DEVISE", "EUR", fNameTxt));
			loDEM.REFDEM[3].VCLEDEM.DEVISE = sVal;

			bool bError;

			// On ecrit aussi le fichier de debug XML d'entree
			string sDemFile = fNameTxt;
			// Case-insensitive: a.txt gives a-DEM.xml, and a name without that ending gets
			// -DEM.xml appended to the full name.
			if (sDemFile.ToUpper().EndsWith(".TXT"))
				sDemFile = sDemFile.Substring(0, sDemFile.Length - 4);
			sDemFile += "-DEM.xml";
			// Written before the call, replacing any earlier dump, so the request can be inspected
			// even when the call fails.
			Stream fileWriterDEM = new FileStream(sDemFile, FileMode.Create);
			System.Xml.XmlWriter xmlWriterDEM = new System.Xml.XmlTextWriter(fileWriterDEM, new System.Text.UTF8Encoding());
			System.Xml.Serialization.XmlSerializer xmlSerializerDEM = new System.Xml.Serialization.XmlSerializer(typeof(WebReference115.tDEM));
			xmlSerializerDEM.Serialize(xmlWriterDEM, loDEM);
			xmlWriterDEM.Close();

			try 
			{
				loExtraitCompte.Url = sUrlEXTRAIT;
				loResult = loExtraitCompte.oExtraitCompte(loDEM);
				bError = false;
			}
			catch (System.Web.Services.Protocols.SoapException e)
			{
				sResult = "OK";
				// Unlike execExtrait11, a fault without Detail leaves LIBMSG empty rather than
				// using the exception message.
				string sTemp = e.Detail != null ? e.Detail.InnerXml : "";
				// 8 is the length of :LIBMSG>; the value starts after the prefixed tag and ends at
				// the next <. If the tag is absent, the whole inner XML is kept.
				if (sTemp.IndexOf(":LIBMSG>") > 0)
				{
					sTemp = sTemp.Substring(sTemp.IndexOf(":LIBMSG>") + 8);
					if (sTemp.IndexOf("<") > 0)
					{
						sTemp = sTemp.Substring(0, sTemp.IndexOf("<"));
					}
				}

				string sTemp2 = e.Detail != null ? e.Detail.InnerXml : "";
				if (sTemp2.IndexOf(":CPLMSG>") > 0)
				{
					sTemp2 = sTemp2.Substring(sTemp2.IndexOf(":CPLMSG>") + 8);
					if (sTemp2.IndexOf("<") > 0)
					{
						sTemp2 = sTemp2.Substring(0, sTemp2.IndexOf("<"));
					}
				}

				string sTemp3 = e.Detail != null ? e.Detail.InnerXml : "";
				if (sTemp3.IndexOf(":IDMSG>") > 0)
				{
					// 7 is the length of :IDMSG>.
					sTemp3 = sTemp3.Substring(sTemp3.IndexOf(":IDMSG>") + 7);
					if (sTemp3.IndexOf("<") > 0)
					{
						sTemp3 = sTemp3.Substring(0, sTemp3.IndexOf("<"));
					}
				}

				CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
				// Values pass through extraitMes with their key names before being stored;
				// EXERESULT stays OK because the service did answer, and the two error keys are
				// cleared.
				CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sTemp3), fNameTxt);
				CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sTemp), fNameTxt);
				CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sTemp2), fNameTxt);
				CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
				CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
				CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

				// Skips the result block, so no response XML is written for a fault.
				bError = true;
			}
			catch (Exception e)
			{
				sResult = "ERR";
				CGlobal.WriteIni("EXE", "EXEERR", "EXTRAIT : " + e.Message, fNameTxt);
				// Keeps only the exception type name: for System.InvalidOperationException: There
				// is an error, the first space is at index 33, and Substring(0, 32) drops the
				// colon and leaves System.InvalidOperationException.
				string sWork = e.ToString();
				if (sWork.IndexOf("\r") > 0)
					sWork = sWork.Substring(0, sWork.IndexOf("\r") - 1);
				if (sWork.IndexOf(" ") > 0)
					sWork = sWork.Substring(0, sWork.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sWork, fNameTxt);
				bError = true;
				CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameTxt);
			}

			if (!bError)
			{
				// Success path: the error keys are cleared before the statement is written.
				CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
				CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
				CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

				string fNameXml = fNameTxt;
				// Only a .TXT ending is swapped: a.txt gives a.XML.
				if (fNameXml.ToUpper().EndsWith(".TXT"))
					fNameXml = fNameXml.Substring(0, fNameXml.Length - 4) + ".XML";
				Stream fileWriter = new FileStream(fNameXml, FileMode.Create);
				System.Xml.XmlWriter xmlWriter = new System.Xml.XmlTextWriter(fileWriter, new System.Text.UTF8Encoding());
				System.Xml.Serialization.XmlSerializer xmlSerializer = new System.Xml.Serialization.XmlSerializer(typeof(WebReference115.tEXTRAIT));
				xmlSerializer.Serialize(xmlWriter, loResult);
				xmlWriter.Close();

				sResult = "OK";

				// Header values of the statement; NBOPE is written with its own ToString rather
				// than a formatting helper.
				CGlobal.WriteIni("EXTRAIT", "TIMESTAMP", GetDateTimeStr(loResult.TIMESTAMP), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "DTDEB", GetDateTimeStr(loResult.DTDEB), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "DTFIN", GetDateTimeStr(loResult.DTFIN), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "DEVISE", GetStringStr(loResult.DEVISE), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "SOLDEDEB", GetDecimalStr(loResult.SOLDEDEB), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "SOLDEFIN", GetDecimalStr(loResult.SOLDEFIN), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "NBOPE", loResult.NBOPE.ToString(), fNameTxt);

				// Account details of the reply, under the same key names the request read from
				// DEM.
				CGlobal.WriteIni("EXTRAIT", "Adresse", GetStringStr(loResult.CPTREL.Adresse), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "AdresseBq", GetStringStr(loResult.CPTREL.AdresseBq), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CBQ", GetStringStr(loResult.CPTREL.CBQ), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CGU", GetStringStr(loResult.CPTREL.CGU), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CLERIB", GetStringStr(loResult.CPTREL.CLERIB), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CodeBic", GetStringStr(loResult.CPTREL.CodeBic), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CodePays", GetStringStr(loResult.CPTREL.CodePays), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CodePaysBq", GetStringStr(loResult.CPTREL.CodePaysBq), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CPT", GetStringStr(loResult.CPTREL.CPT), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CPY", GetStringStr(loResult.CPTREL.CPY), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "CTR", GetStringStr(loResult.CPTREL.CTR), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "Nom", GetStringStr(loResult.CPTREL.Nom), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "NomBq", GetStringStr(loResult.CPTREL.NomBq), fNameTxt);
				CGlobal.WriteIni("EXTRAIT", "Titulaire", GetStringStr(loResult.CPTREL.Titulaire), fNameTxt);

				// Nombre de transactions, de lignes
				int iLin, iLib;
				string sLin = "";
				// NBOPE sets the count: with NBOPE 2 and a three-entry LIGNES array, only LIGNE1
				// and LIGNE2 are written.
				for (iLin = 1; iLin <= Convert.ToUInt32(loResult.NBOPE); iLin++)
				{
					// A null or too-short array, or a null entry, skips that number and leaves a
					// gap in the LIGNEn sequence; iLin - 1 maps the 1-based section number to the
					// 0-based array.
					if (loResult.LIGNES == null || loResult.LIGNES.GetLength(0) < iLin || loResult.LIGNES[iLin - 1] == null)
						continue;

					sLin = "LIGNE" + iLin.ToString();
					CGlobal.WriteIni(sLin, "COMREJ", GetStringStr(loResult.LIGNES[iLin - 1].COMREJ), fNameTxt);
					CGlobal.WriteIni(sLin, "COPI", GetStringStr(loResult.LIGNES[iLin - 1].COPI), fNameTxt);
					CGlobal.WriteIni(sLin, "COPIBQ", GetStringStr(loResult.LIGNES[iLin - 1].COPIBQ), fNameTxt);
					CGlobal.WriteIni(sLin, "DEVISE", GetStringStr(loResult.LIGNES[iLin - 1].DEVISE), fNameTxt);
					CGlobal.WriteIni(sLin, "DTECR", GetDateTimeStr(loResult.LIGNES[iLin - 1].DTECR), fNameTxt);
					CGlobal.WriteIni(sLin, "DTVAL", GetDateTimeStr(loResult.LIGNES[iLin - 1].DTVAL), fNameTxt);
					CGlobal.WriteIni(sLin, "IEXOCPT", GetStringStr(loResult.LIGNES[iLin - 1].IEXOCPT), fNameTxt);
					CGlobal.WriteIni(sLin, "IINDISP", GetStringStr(loResult.LIGNES[iLin - 1].IINDISP), fNameTxt);

					if (loResult.LIGNES[iLin - 1].LIBS != null)
					{
						// Labels become IDLIBn and TXTLIBn keys numbered from 1; nothing is
						// written when LIBS is null.
						for (iLib = 1; iLib <= loResult.LIGNES[iLin - 1].LIBS.Length; iLib++)
						{
							CGlobal.WriteIni(sLin, "IDLIB" + iLib.ToString(), GetStringStr(loResult.LIGNES[iLin - 1].LIBS[iLib - 1].IDLIB), fNameTxt);
							CGlobal.WriteIni(sLin, "TXTLIB" + iLib.ToString(), GetStringStr(loResult.LIGNES[iLin - 1].LIBS[iLib - 1].TXTLIB), fNameTxt);
						}
					}

					CGlobal.WriteIni(sLin, "MNT", GetDecimalStr(loResult.LIGNES[iLin - 1].MNT), fNameTxt);
					CGlobal.WriteIni(sLin, "NUMECR", GetStringStr(loResult.LIGNES[iLin - 1].NUMECR), fNameTxt);
					CGlobal.WriteIni(sLin, "SENS", GetStringStr(loResult.LIGNES[iLin - 1].SENS.ToString()), fNameTxt);
					CGlobal.WriteIni(sLin, "NOMCTP", GetStringStr(loResult.LIGNES[iLin - 1].NOMCTP), fNameTxt);
					// Key NOMDOINI is written from property NOMDOINIT.
					CGlobal.WriteIni(sLin, "NOMDOINI", GetStringStr(loResult.LIGNES[iLin - 1].NOMDOINIT), fNameTxt);
					CGlobal.WriteIni(sLin, "NOMBENEFULT", GetStringStr(loResult.LIGNES[iLin - 1].NOMBENEFULT), fNameTxt);

					// Type d'operation
					if (loResult.LIGNES[iLin - 1].NATVIR != null)
					{
						CGlobal.WriteIni(sLin, "IDNATVIR", GetStringStr(loResult.LIGNES[iLin - 1].NATVIR.IDNATVIR), fNameTxt);
						CGlobal.WriteIni(sLin, "LIBNATVIR", GetStringStr(loResult.LIGNES[iLin - 1].NATVIR.LIBNATVIR), fNameTxt);
					}
					else
					{
						// Written empty when NATVIR is absent, so the keys are always present;
						// CATVIR below does the same.
						CGlobal.WriteIni(sLin, "IDNATVIR", "", fNameTxt);
						CGlobal.WriteIni(sLin, "LIBNATVIR", "", fNameTxt);
					}

					// Categorie d'operation
					if (loResult.LIGNES[iLin - 1].CATVIR != null)
					{
						CGlobal.WriteIni(sLin, "IDCATVIR", GetStringStr(loResult.LIGNES[iLin - 1].CATVIR.IDCATVIR), fNameTxt);
						CGlobal.WriteIni(sLin, "LIBCATVIR", GetStringStr(loResult.LIGNES[iLin - 1].CATVIR.LIBCATVIR), fNameTxt);
					}
					else
					{
						CGlobal.WriteIni(sLin, "IDCATVIR", "", fNameTxt);
						CGlobal.WriteIni(sLin, "LIBCATVIR", "", fNameTxt);
					}

					// Zones SEPA
					CGlobal.WriteIni(sLin, "IDCREANCIERSEPA", GetStringStr(loResult.LIGNES[iLin - 1].IDCREANCIERSEPA), fNameTxt);
					CGlobal.WriteIni(sLin, "IDMANDAT", GetStringStr(loResult.LIGNES[iLin - 1].IDMANDAT), fNameTxt);
				}

				// On ecrit aussi le fichier de debug XML de sortie
				string sResFile = fNameTxt;
				// Second serialization of the response, to the base name plus .xml; on a
				// case-insensitive file system this is the .XML file above, rewritten with the
				// same content.
				if (sResFile.ToUpper().EndsWith(".TXT"))
					sResFile = sResFile.Substring(0, sResFile.Length - 4);
				sResFile += ".xml";
				Stream fileWriter2 = new FileStream(sResFile, FileMode.Create);
				System.Xml.XmlWriter xmlWriter2 = new System.Xml.XmlTextWriter(fileWriter2, new System.Text.UTF8Encoding());
				System.Xml.Serialization.XmlSerializer xmlSerializer2 = new System.Xml.Serialization.XmlSerializer(typeof(WebReference115.tEXTRAIT));
				xmlSerializer2.Serialize(xmlWriter2, loResult);
				xmlWriter2.Close();
			}

			// OK or ERR whenever the method returns normally.
			return sResult;
		}
	}
}
