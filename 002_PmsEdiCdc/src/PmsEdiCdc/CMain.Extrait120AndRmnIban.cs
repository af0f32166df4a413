/*
 * Fetches bank account data from two SOAP services and exchanges it through a key/value request
 * file named by fNameTxt, which is read with CGlobal.ReadIni and written back with
 * CGlobal.WriteIni. execExtrait120 reads the DEM section into a four-key statement request and
 * saves that request as XML beside the file. It then calls the statement service and writes either
 * the MSG error section, or the EXTRAIT header plus one LIGNEn section per operation and an XML
 * copy of the response. execRMNIBAN reads search criteria from the same DEM section, calls the
 * IBAN lookup service and writes OFFICE and ACCOUNT sections. Both methods set EXE/EXERESULT,
 * EXEERR and ERRCLASS: a SOAP fault counts as a completed run with EXERESULT OK, and only another
 * exception gives ERR.
 */
namespace PmsEdiCdc
{
    using System;
    using PmsEdiCdc.WebReference120;
    using PmsEdiCdc.WebReferenceRMN21;
    using System.Xml;
    using System.Xml.Serialization;

    public partial class CMain
    {
        /// <summary>
        /// Returns OK when the service replies or answers with a SOAP fault, and ERR when any other
        /// exception comes from the call. Errors raised while building or saving the request come
        /// before the try block and propagate to the caller with no EXE keys written. One example
        /// is a date that Convert.ToDateTime cannot parse.
        /// </summary>
        private static string execExtrait120(string fNameTxt)
        {
            // ---------- variables
            tDEM oDemande = new tDEM();
            tEXTRAIT oResult = new tEXTRAIT();
            bExtraitCompteBind oWS = new bExtraitCompteBind();
            bool boolExtraitCompte;
            // Value returned to the caller. It is set to OK on a reply or a SOAP fault and to ERR
            // on any other exception caught around the call.
            string statusExtrait = "";
            string sTempCle;
            // Shared buffer passed by ref to SetXmlValue with each value read from the DEM
            // section, then copied into the request. It is reused for every key, so each
            // assignment must come right after its own SetXmlValue call.
            string sValue = "";

            string pathTemp;
            string sXMLPath;
            XmlWriter myWriterDem;

            XmlWriter myWriter;
            System.IO.Stream streamDem = null;
            System.IO.Stream stream = null;

            XmlSerializer dsSerial;
            XmlSerializer sSerial;
            string catchInner;
            string sIdMsg;

            // 1. creation de l'ENTETE
            oWS.ENTETE = new tENTETE();
            // The header is filled by InitEntete120 on the same proxy object that later sends the
            // request.
            InitEntete120(oWS.ENTETE);
            // 2. creation de la DEMANDE
            // --- creation de la partie INFODEM
            oDemande.INFODEM = new tDEMINFODEM();
            oDemande.INFODEM.IDDEM = tIDDEM.Item50;
            oDemande.INFODEM.TYPEDEM = tTYPEDEM.ECP;

            // The request always carries four keys in a fixed order: DTDEB, DTFIN, CPTE (the
            // account) and DEVISE. Each slot gets its name, its key type and the matching field of
            // VCLEDEM.
            oDemande.REFDEM = new tDEMCLEDEM[4];

            // --- creation de la partie REFDEM
            oDemande.REFDEM[0] = new tDEMCLEDEM();
            oDemande.REFDEM[0].NOMCLEDEM = "DTDEB";
            oDemande.REFDEM[0].TYPECLEDEM = tTYPECLEDEM.Date;
            oDemande.REFDEM[0].VCLEDEM = new tDEMCLEDEMVCLEDEM();
            // ReadIni defaults DTDEB to an empty string. The text handed on by SetXmlValue must be
            // a date that Convert.ToDateTime accepts, and a failure here is not caught by this
            // method.
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "DTDEB", "", fNameTxt));
            oDemande.REFDEM[0].VCLEDEM.DTDEB = Convert.ToDateTime(sValue);
            // XmlSerializer emits the DTDEB element only when DTDEBSpecified is true. The same
            // holds for DTFIN below.
            oDemande.REFDEM[0].VCLEDEM.DTDEBSpecified = true;
            oDemande.REFDEM[1] = new tDEMCLEDEM();
            oDemande.REFDEM[1].NOMCLEDEM = "DTFIN";
            oDemande.REFDEM[1].TYPECLEDEM = tTYPECLEDEM.Date;
            oDemande.REFDEM[1].VCLEDEM = new tDEMCLEDEMVCLEDEM();
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "DTFIN", "", fNameTxt));
            oDemande.REFDEM[1].VCLEDEM.DTFIN = Convert.ToDateTime(sValue);
            oDemande.REFDEM[1].VCLEDEM.DTFINSpecified = true;

            oDemande.REFDEM[2] = new tDEMCLEDEM();
            oDemande.REFDEM[2].NOMCLEDEM = "CPTE";
            oDemande.REFDEM[2].TYPECLEDEM = tTYPECLEDEM.Compte;
            oDemande.REFDEM[2].VCLEDEM = new tDEMCLEDEMVCLEDEM();
            oDemande.REFDEM[2].VCLEDEM.CPTE = new tCPT();
            // Every account field defaults to an empty string when its key is missing from the DEM
            // section.
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "CBQ", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.CBQ = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "CGU", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.CGU = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "CPT", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.CPT = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "CLERIB", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.CLERIB = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "Nom", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.Nom = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "Adresse", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.Adresse = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "CodePays", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.CodePays = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "AdresseBq", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.AdresseBq = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "CodePaysBq", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.CodePaysBq = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "NomBq", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.NomBq = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "CPY", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.CPY = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "CTR", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.CTR = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "CodeBic", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.CodeBic = sValue;
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "Titulaire", "", fNameTxt));
            oDemande.REFDEM[2].VCLEDEM.CPTE.Titulaire = sValue;

            oDemande.REFDEM[3] = new tDEMCLEDEM();
            oDemande.REFDEM[3].NOMCLEDEM = "DEVISE";
            oDemande.REFDEM[3].TYPECLEDEM = tTYPECLEDEM.Devise;
            oDemande.REFDEM[3].VCLEDEM = new tDEMCLEDEMVCLEDEM();
            // DEVISE is the only request key with a non-empty default, EUR.
            SetXmlValue(ref sValue, CGlobal.ReadIni("DEM", "DEVISE", "EUR", fNameTxt));
            oDemande.REFDEM[3].VCLEDEM.DEVISE = sValue;

            // --- copie du XML en local pour 'DEBUG'
            pathTemp = fNameTxt;
            // The request copy sits beside the input file. For req.txt, in any letter case, the
            // name becomes req-DEM.xml; a name without .TXT simply gets -DEM.xml appended.
            if (pathTemp.ToUpper().EndsWith(".TXT")) pathTemp = pathTemp.Substring(0, pathTemp.Length - 4);
            sXMLPath = pathTemp + "-DEM.xml";
            streamDem = new System.IO.FileStream(sXMLPath, System.IO.FileMode.Create);
            myWriterDem = new XmlTextWriter(streamDem, new System.Text.UTF8Encoding());
            dsSerial = new XmlSerializer(typeof(tDEM));
            dsSerial.Serialize(myWriterDem, oDemande);
            // Closing the writer flushes the serialized request. Because this happens before the
            // call, the copy exists even when the service fails.
            myWriterDem.Close();

            // 3. correction de l'URL du WS 
            try
            {
                // sUrlEXTRAIT replaces the endpoint of the proxy before the call is made.
                oWS.Url = sUrlEXTRAIT;
                oResult = oWS.oExtraitCompte(oDemande);
                // Both catch blocks set boolExtraitCompte to true, so only a normal reply reaches
                // the result-writing block below.
                boolExtraitCompte = false;
            }
            catch (System.Web.Services.Protocols.SoapException se)
            {
                // A SOAP fault is treated as a completed exchange. The returned status and
                // EXERESULT stay OK, and the fault text goes to the MSG section with TYPEMSG ERR.
                statusExtrait = "OK";
                sTempCle = se.Detail != null ? se.Detail.InnerXml : "";
                // Cuts the LIBMSG text out of the fault detail XML. The 8 characters of :LIBMSG>
                // are skipped and the text stops at the next <, so <x:LIBMSG>Unknown
                // account</x:LIBMSG> yields Unknown account; the namespace prefix before the colon
                // can be anything.
                if (sTempCle.IndexOf(":LIBMSG>") > 0) { sTempCle = sTempCle.Substring(sTempCle.IndexOf(":LIBMSG>") + 8); if (sTempCle.IndexOf("<") > 0) { sTempCle = sTempCle.Substring(0, sTempCle.IndexOf("<")); } }
                catchInner = se.Detail != null ? se.Detail.InnerXml : "";
                // Same extraction for CPLMSG, whose tag is also 8 characters long.
                if (catchInner.IndexOf(":CPLMSG>") > 0) { catchInner = catchInner.Substring(catchInner.IndexOf(":CPLMSG>") + 8); if (catchInner.IndexOf("<") > 0) { catchInner = catchInner.Substring(0, catchInner.IndexOf("<")); } }
                sIdMsg = se.Detail != null ? se.Detail.InnerXml : "";
                // :IDMSG> is 7 characters, hence the +7. When a tag is absent, the whole detail
                // XML is kept and handed to extraitMes.
                if (sIdMsg.IndexOf(":IDMSG>") > 0) { sIdMsg = sIdMsg.Substring(sIdMsg.IndexOf(":IDMSG>") + 7); if (sIdMsg.IndexOf("<") > 0) { sIdMsg = sIdMsg.Substring(0, sIdMsg.IndexOf("<")); } }
                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sIdMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", sTempCle), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", catchInner), fNameTxt);
                // The EXE keys are written here because the result block below is skipped after a
                // fault.
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
                boolExtraitCompte = true;
            }
            catch (System.Exception e)
            {
                // Any other exception thrown by the URL assignment or the call ends with ERR,
                // written to EXERESULT at the end of this block and returned.
                statusExtrait = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", "EXTRAIT : " + e.Message, fNameTxt);
                sTempCle = e.ToString();
                // Reduces e.ToString() to the exception type name. The first line is kept, then
                // the text is cut one character before the first space, which also drops the
                // colon: System.Net.WebException: The operation has timed out becomes
                // System.Net.WebException.
                if (sTempCle.IndexOf("\r") > 0) sTempCle = sTempCle.Substring(0, sTempCle.IndexOf("\r") - 1);
                if (sTempCle.IndexOf(" ") > 0) sTempCle = sTempCle.Substring(0, sTempCle.IndexOf(" ") - 1);
                CGlobal.WriteIni("EXE", "ERRCLASS", sTempCle, fNameTxt);
                boolExtraitCompte = true;
                CGlobal.WriteIni("EXE", "EXERESULT", statusExtrait, fNameTxt);
            }
            // Reached only after a normal reply. The status keys are written first, then the
            // response.
            if (!boolExtraitCompte)
            {
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

                // For req.txt the response copy is named req.XML.
                sXMLPath = fNameTxt;
                if (sXMLPath.ToUpper().EndsWith(".TXT"))
                    sXMLPath = sXMLPath.Substring(0, sXMLPath.Length - 4) + ".XML";
                stream = new System.IO.FileStream(sXMLPath, System.IO.FileMode.Create);
                myWriter = new XmlTextWriter(stream, new System.Text.UTF8Encoding());
                sSerial = new XmlSerializer(typeof(tEXTRAIT));
                sSerial.Serialize(myWriter, oResult);
                myWriter.Close();

                statusExtrait = "OK";
                // The EXTRAIT section mirrors the statement header and the related account CPTREL.
                // GetDateTimeStr, GetDecimalStr and GetStringStr turn each typed value into text
                // for the file.
                CGlobal.WriteIni("EXTRAIT", "TIMESTAMP", GetDateTimeStr(oResult.TIMESTAMP), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTDEB", GetDateTimeStr(oResult.DTDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTFIN", GetDateTimeStr(oResult.DTFIN), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DEVISE", GetStringStr(oResult.DEVISE), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEDEB", GetDecimalStr(oResult.SOLDEDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEFIN", GetDecimalStr(oResult.SOLDEFIN), fNameTxt);
                // NBOPE is written with its plain ToString form and also bounds the operation loop
                // below.
                CGlobal.WriteIni("EXTRAIT", "NBOPE", oResult.NBOPE.ToString(), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Adresse", GetStringStr(oResult.CPTREL.Adresse), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "AdresseBq", GetStringStr(oResult.CPTREL.AdresseBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CBQ", GetStringStr(oResult.CPTREL.CBQ), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CGU", GetStringStr(oResult.CPTREL.CGU), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CLERIB", GetStringStr(oResult.CPTREL.CLERIB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodeBic", GetStringStr(oResult.CPTREL.CodeBic), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePays", GetStringStr(oResult.CPTREL.CodePays), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePaysBq", GetStringStr(oResult.CPTREL.CodePaysBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPT", GetStringStr(oResult.CPTREL.CPT), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPY", GetStringStr(oResult.CPTREL.CPY), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CTR", GetStringStr(oResult.CPTREL.CTR), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Nom", GetStringStr(oResult.CPTREL.Nom), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "NomBq", GetStringStr(oResult.CPTREL.NomBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Titulaire", GetStringStr(oResult.CPTREL.Titulaire), fNameTxt);
                // --- traitement de la LIGNE courante
                int ligne;
                int lib;
                string sTrace = "";
                // Operations are numbered from 1, giving sections LIGNE1, LIGNE2 and so on. NBOPE
                // sets how many indexes are tried, and the check below skips any index that LIGNES
                // lacks or holds as null. With NBOPE 3 and two entries in LIGNES, only LIGNE1 and
                // LIGNE2 are written.
                for (ligne = 1; ligne <= Convert.ToUInt32(oResult.NBOPE); ligne++)
                {
                    if (oResult.LIGNES != null && oResult.LIGNES.GetLength(0) >= ligne && oResult.LIGNES[ligne - 1] != null)
                    {
                        sTrace = "LIGNE" + ligne.ToString();
                        CGlobal.WriteIni(sTrace, "COMREJ", GetStringStr(oResult.LIGNES[ligne - 1].COMREJ), fNameTxt);
                        CGlobal.WriteIni(sTrace, "COPI", GetStringStr(oResult.LIGNES[ligne - 1].COPI), fNameTxt);
                        CGlobal.WriteIni(sTrace, "COPIBQ", GetStringStr(oResult.LIGNES[ligne - 1].COPIBQ), fNameTxt);
                        CGlobal.WriteIni(sTrace, "DEVISE", GetStringStr(oResult.LIGNES[ligne - 1].DEVISE), fNameTxt);
                        CGlobal.WriteIni(sTrace, "DTECR", GetDateTimeStr(oResult.LIGNES[ligne - 1].DTECR), fNameTxt);
                        CGlobal.WriteIni(sTrace, "DTVAL", GetDateTimeStr(oResult.LIGNES[ligne - 1].DTVAL), fNameTxt);
                        CGlobal.WriteIni(sTrace, "IEXOCPT", GetStringStr(oResult.LIGNES[ligne - 1].IEXOCPT), fNameTxt);
                        CGlobal.WriteIni(sTrace, "IINDISP", GetStringStr(oResult.LIGNES[ligne - 1].IINDISP), fNameTxt);
                        if (oResult.LIGNES[ligne - 1].LIBS != null)
                        {
                            // Labels become numbered keys inside the same line section; for
                            // example, the second label gives IDLIB2 and TXTLIB2.
                            for (lib = 1; lib <= oResult.LIGNES[ligne - 1].LIBS.Length; lib++)
                            {
                                CGlobal.WriteIni(sTrace, "IDLIB" + lib.ToString(), GetStringStr(oResult.LIGNES[ligne - 1].LIBS[lib - 1].IDLIB), fNameTxt);
                                CGlobal.WriteIni(sTrace, "TXTLIB" + lib.ToString(), GetStringStr(oResult.LIGNES[ligne - 1].LIBS[lib - 1].TXTLIB), fNameTxt);
                            }
                        }
                        CGlobal.WriteIni(sTrace, "MNT", GetDecimalStr(oResult.LIGNES[ligne - 1].MNT), fNameTxt);
                        CGlobal.WriteIni(sTrace, "NUMECR", GetStringStr(oResult.LIGNES[ligne - 1].NUMECR), fNameTxt);
                        CGlobal.WriteIni(sTrace, "SENS", GetStringStr(oResult.LIGNES[ligne - 1].SENS.ToString()), fNameTxt);
                        CGlobal.WriteIni(sTrace, "NOMCTP", GetStringStr(oResult.LIGNES[ligne - 1].NOMCTP), fNameTxt);
                        // The key written is NOMDOINI while the value comes from NOMDOINIT, so
                        // readers of the file must look up NOMDOINI.
                        CGlobal.WriteIni(sTrace, "NOMDOINI", GetStringStr(oResult.LIGNES[ligne - 1].NOMDOINIT), fNameTxt);
                        CGlobal.WriteIni(sTrace, "NOMBENEFULT", GetStringStr(oResult.LIGNES[ligne - 1].NOMBENEFULT), fNameTxt);
                        // When NATVIR or CATVIR is absent, its two keys are still written as empty
                        // strings, so every line section carries them.
                        if (oResult.LIGNES[ligne - 1].NATVIR != null)
                        {
                            CGlobal.WriteIni(sTrace, "IDNATVIR", GetStringStr(oResult.LIGNES[ligne - 1].NATVIR.IDNATVIR), fNameTxt);
                            CGlobal.WriteIni(sTrace, "LIBNATVIR", GetStringStr(oResult.LIGNES[ligne - 1].NATVIR.LIBNATVIR), fNameTxt);
                        }
                        else
                        {
                            CGlobal.WriteIni(sTrace, "IDNATVIR", "", fNameTxt);
                            CGlobal.WriteIni(sTrace, "LIBNATVIR", "", fNameTxt);
                        }
                        if (oResult.LIGNES[ligne - 1].CATVIR != null)
                        {
                            CGlobal.WriteIni(sTrace, "IDCATVIR", GetStringStr(oResult.LIGNES[ligne - 1].CATVIR.IDCATVIR), fNameTxt);
                            CGlobal.WriteIni(sTrace, "LIBCATVIR", GetStringStr(oResult.LIGNES[ligne - 1].CATVIR.LIBCATVIR), fNameTxt);
                        }
                        else
                        {
                            CGlobal.WriteIni(sTrace, "IDCATVIR", "", fNameTxt);
                            CGlobal.WriteIni(sTrace, "LIBCATVIR", "", fNameTxt);
                        }
                        CGlobal.WriteIni(sTrace, "IDCREANCIERSEPA", GetStringStr(oResult.LIGNES[ligne - 1].IDCREANCIERSEPA), fNameTxt);
                        CGlobal.WriteIni(sTrace, "IDMANDAT", GetStringStr(oResult.LIGNES[ligne - 1].IDMANDAT), fNameTxt);

                    }
                }
                // --- copie du XML en local pour 'DEBUG'
                pathTemp = fNameTxt;
                // The response is serialized again to req.xml after all keys are written. On a
                // case-insensitive file system this is the same file as req.XML above, and this
                // write replaces it.
                if (pathTemp.ToUpper().EndsWith(".TXT")) pathTemp = pathTemp.Substring(0, pathTemp.Length - 4);
                sXMLPath = pathTemp + ".xml";
                stream = new System.IO.FileStream(sXMLPath, System.IO.FileMode.Create);
                myWriter = new XmlTextWriter(stream, new System.Text.UTF8Encoding());
                sSerial = new XmlSerializer(typeof(tEXTRAIT));
                sSerial.Serialize(myWriter, oResult);
                myWriter.Close();


            }
            return statusExtrait;

        }

        /// <summary>
        /// Looks up office and account details from office criteria and writes them into the
        /// request file. The method returns nothing, so callers read the outcome from the EXE
        /// section.
        /// </summary>
        public static void execRMNIBAN(string fNameTxt)
        {
            // Stays OK on a reply or a SOAP fault; only another exception sets it to ERR.
            string statusRMN = "OK";
            string lErrorMsg = "";
            // lErrorInner is not assigned anywhere else in this method, so ERRCLASS is written
            // empty on the ERR path.
            string lErrorInner = "";

            IbanRmnService rmnIban = new IbanRmnService(); // IBAN RMN
            rmnIban.Url = sUrlRMNIBAN;

            IbanCriteriaType ct = new IbanCriteriaType();
            // Every criterion except manufacturer is upper-cased before sending, and a missing key
            // becomes an empty string.
            ct.manufacturer = CGlobal.ReadIni("DEM", "manufacturer", "", fNameTxt);
            ct.crpcen = CGlobal.ReadIni("DEM", "crpcen", "", fNameTxt).ToUpper();
            ct.officeName = CGlobal.ReadIni("DEM", "officeName", "", fNameTxt).ToUpper();
            string acctType = CGlobal.ReadIni("DEM", "accountType", "", fNameTxt).ToUpper();
            // accountType is sent only when the input equals client or office, ignoring case. The
            // values are crossed: CLIENT sends office and OFFICE sends client, the same crossing
            // applied to each returned account below. Any other value leaves the element
            // unspecified.
            ct.accountTypeSpecified = false;
            if (acctType == AccountEnumType.client.ToString().ToUpper()) { ct.accountType = AccountEnumType.office; ct.accountTypeSpecified = true; }
            if (acctType == AccountEnumType.office.ToString().ToUpper()) { ct.accountType = AccountEnumType.client; ct.accountTypeSpecified = true; }
            ct.address = CGlobal.ReadIni("DEM", "address", "", fNameTxt).ToUpper();
            ct.city = CGlobal.ReadIni("DEM", "city", "", fNameTxt).ToUpper();
            ct.postalCode = CGlobal.ReadIni("DEM", "postalCode", "", fNameTxt).ToUpper();


            getIbanResponse myStatusRMN = null;
            try
            {
                // myStatusRMN stays null if the call throws.
                myStatusRMN = rmnIban.getIban(ct);
            }
            catch (System.Web.Services.Protocols.SoapException se)
            {
                lErrorMsg = "";
                int index = 0;
                // Both strings start as the full fault detail XML and are narrowed independently.
                string procSoapExceptIban = se.Detail != null ? se.Detail.InnerXml : "";
                string procSoapExceptDefMsg = se.Detail != null ? se.Detail.InnerXml : "";

                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                // The error code is taken as exactly the three characters before </ns2:code>, so
                // <ns2:code>E42</ns2:code> gives E42. IDMSG is written only when that closing tag
                // is found.
                if (procSoapExceptIban.IndexOf("</ns2:code>") > 0) { procSoapExceptIban = procSoapExceptIban.Substring(procSoapExceptIban.IndexOf("</ns2:code>") - 3, 3); CGlobal.WriteIni("MSG", "IDMSG", procSoapExceptIban, fNameTxt); }
                // The label runs from the first > after <ns3:label, which skips any attributes, up
                // to </ns3:label>. LIBMSG is written only when the closing tag is present.
                if (procSoapExceptDefMsg.IndexOf("</ns3:label>") > 0) { index = procSoapExceptDefMsg.IndexOf('>', procSoapExceptDefMsg.IndexOf("<ns3:label")) + 1; procSoapExceptDefMsg = procSoapExceptDefMsg.Substring(index, procSoapExceptDefMsg.IndexOf("</ns3:label>") - index); CGlobal.WriteIni("MSG", "LIBMSG", procSoapExceptDefMsg, fNameTxt); }
                // CPLMSG is written empty on every SOAP fault.
                CGlobal.WriteIni("MSG", "CPLMSG", "", fNameTxt);
            }
            catch (Exception e)
            {
                // Other exceptions set ERR, and only their message is kept for EXEERR.
                statusRMN = "ERR";
                lErrorMsg = e.Message;
            }

            if (statusRMN == "OK")
            {
                // A null response, which is what a SOAP fault leaves behind, writes no OFFICE
                // sections; the EXE section still reports OK.
                if (myStatusRMN != null)
                {
                    // A missing offices array counts as zero, so OFFICE/COUNT is 0 and the loop is
                    // skipped.
                    int nbOffices = myStatusRMN.offices == null ? 0 : myStatusRMN.offices.GetLength(0);
                    CGlobal.WriteIni("OFFICE", "COUNT", nbOffices.ToString(), fNameTxt);
                    for (int iOffice = 0; iOffice < nbOffices; iOffice++)
                    {
                        var office = myStatusRMN.offices[iOffice];
                        // Office sections are numbered from 1: OFFICE1, OFFICE2 and so on.
                        string sOffice = "OFFICE" + (iOffice + 1).ToString();
                        CGlobal.WriteIni(sOffice, "CRPCEN", office.crpcen, fNameTxt);
                        CGlobal.WriteIni(sOffice, "OFFICENAME", office.officeName, fNameTxt);
                        CGlobal.WriteIni(sOffice, "CORPORATENAME", office.address.corporateName, fNameTxt);
                        CGlobal.WriteIni(sOffice, "LINE3", office.address.line3, fNameTxt);
                        CGlobal.WriteIni(sOffice, "LINE4", office.address.line4, fNameTxt);
                        CGlobal.WriteIni(sOffice, "LINE5", office.address.line5, fNameTxt);
                        CGlobal.WriteIni(sOffice, "POSTALCODE", office.address.postalCode, fNameTxt);
                        CGlobal.WriteIni(sOffice, "LOCALITY", office.address.locality, fNameTxt);
                        CGlobal.WriteIni(sOffice, "COUNTRY", office.address.country, fNameTxt);

                        // Each office section has its own COUNT key holding that office's number
                        // of accounts, separate from OFFICE/COUNT.
                        int nbAccounts = office.account.GetLength(0);
                        CGlobal.WriteIni(sOffice, "COUNT", nbAccounts.ToString(), fNameTxt);
                        for (int iAccount = 0; iAccount < nbAccounts; iAccount++)
                        {
                            var account = office.account[iAccount];
                            // Account sections combine both 1-based indexes, so the third account
                            // of the second office is ACCOUNT2_3.
                            string sAccount = "ACCOUNT" + (iOffice + 1).ToString() + "_" + (iAccount + 1).ToString();
                            // le service inverse les types de compte
                            if (account.accountType.ToString().ToUpper() == "CLIENT")
                                CGlobal.WriteIni(sAccount, "ACCOUNTTYPE", "OFFICE", fNameTxt);
                            else
                                CGlobal.WriteIni(sAccount, "ACCOUNTTYPE", "CLIENT", fNameTxt);
                            CGlobal.WriteIni(sAccount, "ACCOUNTLABEL", account.accountLabel, fNameTxt);
                            CGlobal.WriteIni(sAccount, "ACCOUNTBANKCODE", account.accountBankCode, fNameTxt);
                            CGlobal.WriteIni(sAccount, "ACCOUNTCOUNTERCODE", account.accountCounterCode, fNameTxt);
                            CGlobal.WriteIni(sAccount, "ACCOUNTNUMBER", account.accountNumber, fNameTxt);
                            CGlobal.WriteIni(sAccount, "ACCOUNTRIBKEY", account.accountRibKey, fNameTxt);
                            CGlobal.WriteIni(sAccount, "ACCOUNTCURRENCY", account.accountCurrency, fNameTxt);
                            CGlobal.WriteIni(sAccount, "ACCOUNTIBANDECOMPOSITION", account.accountIbanDecomposition, fNameTxt);
                            // A null BIC is written as an empty string; the other account fields
                            // are passed to WriteIni as they are.
                            if (account.accountIbanBic == null)
                                CGlobal.WriteIni(sAccount, "ACCOUNTIBANBIC", "", fNameTxt);
                            else
                                CGlobal.WriteIni(sAccount, "ACCOUNTIBANBIC", account.accountIbanBic, fNameTxt);
                        }
                    }
                }
                else
                {
                    lErrorMsg = "";
                }
            }

            // Final status: OK clears EXEERR and ERRCLASS, while ERR stores the exception message
            // in EXEERR.
            if (statusRMN == "OK")
            {
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
            }
            else
            {
                CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", lErrorMsg, fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", lErrorInner, fNameTxt);
            }
        }
    }
}
