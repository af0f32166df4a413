/*
 * Runs one account-statement request through the WebReference11 proxy, driven entirely by the
 * INI-style text file whose path is passed in. Request values are read from its DEM section into a
 * tDEM with four search keys, and the request is dumped to a -DEM.xml file beside it. The call
 * then goes through bExtraitCompteBind, after InitEntete11 has filled the header. The outcome is
 * written back into the same file: EXE holds the run status and MSG holds a SOAP fault. A returned
 * statement goes to EXTRAIT plus one LIGNEn section per operation, and is also saved as XML.
 */
using System;
using System.Text;

namespace PmsEdiCdc
{
    public partial class CMain
    {
        /// <summary>
        /// Returns OK when the service answered, whether with a statement or with a SOAP fault, and
        /// ERR when any other exception was caught around the call. Exceptions raised while
        /// building the request or writing the -DEM.xml file, such as an unparsable date, are not
        /// caught here and leave no EXE keys behind.
        /// </summary>
        private static string execExtrait11(string fNameTxt)
        {
            PmsEdiCdc.WebReference11.tDEM dem;
            // Starts as an empty instance so the variable is assigned on every path; it is only
            // read after a successful call has replaced it.
            PmsEdiCdc.WebReference11.tEXTRAIT extrait = new PmsEdiCdc.WebReference11.tEXTRAIT();
            PmsEdiCdc.WebReference11.bExtraitCompteBind wcExtrait;

            wcExtrait = new PmsEdiCdc.WebReference11.bExtraitCompteBind();
            wcExtrait.ENTETE = new PmsEdiCdc.WebReference11.tENTETE();
            // The header is set on the proxy object itself, not on dem, so it must be filled
            // before oExtraitCompte is called.
            InitEntete11(wcExtrait.ENTETE);
            // Stays empty until one of the three outcome branches below sets it to OK or ERR.
            string sResult = "";
            // Single buffer passed by reference to SetXmlValue for every DEM key; each assignment
            // reads it right after the call that refilled it, so separating a read from its
            // assignment would copy the wrong key.
            string S = "";

            dem = new PmsEdiCdc.WebReference11.tDEM();

            dem.INFODEM = new PmsEdiCdc.WebReference11.tDEMINFODEM();
            dem.INFODEM.IDDEM = PmsEdiCdc.WebReference11.tIDDEM.Item50;
            dem.INFODEM.TYPEDEM = PmsEdiCdc.WebReference11.tTYPEDEM.ECP;

            // Exactly four search keys are sent, in the fixed order start date, end date, account,
            // currency, and every slot is filled below.
            dem.REFDEM = new PmsEdiCdc.WebReference11.tDEMCLEDEM[4];

            dem.REFDEM[0] = new PmsEdiCdc.WebReference11.tDEMCLEDEM();
            dem.REFDEM[0].NOMCLEDEM = "DTDEB";
            dem.REFDEM[0].TYPECLEDEM = PmsEdiCdc.WebReference11.tTYPECLEDEM.Date;
            dem.REFDEM[0].VCLEDEM = new PmsEdiCdc.WebReference11.tDEMCLEDEMVCLEDEM();
            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "DTDEB", "", fNameTxt));
            // Convert.ToDateTime parses with the current culture and throws FormatException on
            // text it cannot read, including an empty string; this runs before the try block, so
            // such an error leaves the method as an exception.
            dem.REFDEM[0].VCLEDEM.DTDEB = Convert.ToDateTime(S);
            // XmlSerializer writes an optional value-type element only when its Specified flag is
            // true; without this line the start date would be left out of the request.
            dem.REFDEM[0].VCLEDEM.DTDEBSpecified = true;
            
            dem.REFDEM[1] = new PmsEdiCdc.WebReference11.tDEMCLEDEM();
            dem.REFDEM[1].NOMCLEDEM = "DTFIN";
            dem.REFDEM[1].TYPECLEDEM = PmsEdiCdc.WebReference11.tTYPECLEDEM.Date;
            dem.REFDEM[1].VCLEDEM = new PmsEdiCdc.WebReference11.tDEMCLEDEMVCLEDEM();
            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "DTFIN", "", fNameTxt));
            dem.REFDEM[1].VCLEDEM.DTFIN = Convert.ToDateTime(S);
            dem.REFDEM[1].VCLEDEM.DTFINSpecified = true;

            dem.REFDEM[2] = new PmsEdiCdc.WebReference11.tDEMCLEDEM();
            dem.REFDEM[2].NOMCLEDEM = "CPTE";
            dem.REFDEM[2].TYPECLEDEM = PmsEdiCdc.WebReference11.tTYPECLEDEM.Compte;
            dem.REFDEM[2].VCLEDEM = new PmsEdiCdc.WebReference11.tDEMCLEDEMVCLEDEM();
            // The account object must exist before its fields are set; each field below takes the
            // DEM value of the same key name as a plain string.
            dem.REFDEM[2].VCLEDEM.CPTE = new PmsEdiCdc.WebReference11.tCPT();

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "CBQ", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.CBQ = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "CGU", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.CGU = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "CPT", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.CPT = S;
            
            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "CLERIB", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.CLERIB = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "Nom", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.Nom = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "Adresse", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.Adresse = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "CodePays", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.CodePays = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "AdresseBq", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.AdresseBq = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "CodePaysBq", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.CodePaysBq = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "NomBq", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.NomBq = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "CPY", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.CPY = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "CTR", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.CTR = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "CodeBic", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.CodeBic = S;

            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "Titulaire", "", fNameTxt));
            dem.REFDEM[2].VCLEDEM.CPTE.Titulaire = S;

            dem.REFDEM[3] = new PmsEdiCdc.WebReference11.tDEMCLEDEM();
            dem.REFDEM[3].NOMCLEDEM = "DEVISE";
            dem.REFDEM[3].TYPECLEDEM = PmsEdiCdc.WebReference11.tTYPECLEDEM.Devise;
            dem.REFDEM[3].VCLEDEM = new PmsEdiCdc.WebReference11.tDEMCLEDEMVCLEDEM();
            // Unlike the other reads, this one passes EUR rather than an empty string as ReadIni's
            // third argument.
            SetXmlValue(ref S, CGlobal.ReadIni("DEM", "DEVISE", "EUR", fNameTxt));
            dem.REFDEM[3].VCLEDEM.DEVISE = S;

            bool bErr;

            string S1 = fNameTxt;
            // Case-insensitive check: for req.txt or REQ.TXT the last four characters are dropped
            // and req-DEM.xml or REQ-DEM.xml is produced; a path without that ending just gets
            // -DEM.xml appended.
            if (S1.ToUpper().EndsWith(".TXT"))
                S1 = S1.Substring(0, S1.Length - 4);
            S1 += "-DEM.xml";
            // FileMode.Create replaces any earlier dump of the same name; the dump is written
            // before the service is called, so it exists even when the call fails.
            System.IO.Stream oIO = new System.IO.FileStream(S1, System.IO.FileMode.Create);
            System.Xml.XmlWriter oTW = new System.Xml.XmlTextWriter(oIO, new System.Text.UTF8Encoding());
            System.Xml.Serialization.XmlSerializer oSer = new System.Xml.Serialization.XmlSerializer(typeof(PmsEdiCdc.WebReference11.tDEM));
            oSer.Serialize(oTW, dem);
            // Closing the XmlTextWriter also closes the FileStream it wraps, releasing the file.
            oTW.Close();
            
            try
            {
                // The endpoint comes from the shared static sUrlEXTRAIT and is assigned just
                // before the call.
                wcExtrait.Url = sUrlEXTRAIT;
                extrait = wcExtrait.oExtraitCompte(dem);
                bErr = false;
            }
            catch (System.Web.Services.Protocols.SoapException x)
            {
                // A SOAP fault counts as a completed exchange: the run is reported as OK and the
                // fault's contents go to the MSG section instead.
                sResult = "OK";
                string cMsg;
                string sCplMsg;
                string sIdMsg;
                // Without a Detail element the exception message is used for LIBMSG, while CPLMSG
                // and IDMSG below fall back to an empty string.
                cMsg = x.Detail != null ? x.Detail.InnerXml : x.Message;
                // The colon before the tag name matches a prefixed element such as <x:LIBMSG>; 8
                // is the length of :LIBMSG>, so the text starts right after the tag and is cut at
                // the next <. For <x:LIBMSG>Refus</x:LIBMSG> the result is Refus. If the tag is
                // absent, the whole text is kept.
                if (cMsg.IndexOf(":LIBMSG>") > 0)
                {
                    cMsg = cMsg.Substring(cMsg.IndexOf(":LIBMSG>") + 8);
                    if (cMsg.IndexOf("<") > 0)
                    { cMsg = cMsg.Substring(0, cMsg.IndexOf("<")); }
                }
                sCplMsg = x.Detail != null ? x.Detail.InnerXml : "";
                if (sCplMsg.IndexOf(":CPLMSG>") > 0)
                {
                    sCplMsg = sCplMsg.Substring(sCplMsg.IndexOf(":CPLMSG>") + 8);
                    if (sCplMsg.IndexOf("<") > 0)
                    { sCplMsg = sCplMsg.Substring(0, sCplMsg.IndexOf("<")); }
                }
                sIdMsg = x.Detail != null ? x.Detail.InnerXml : "";
                if (sIdMsg.IndexOf(":IDMSG>") > 0)
                {
                    // 7 is the length of :IDMSG>, one shorter than the other two tags.
                    sIdMsg = sIdMsg.Substring(sIdMsg.IndexOf(":IDMSG>") + 7);
                    if (sIdMsg.IndexOf("<") > 0)
                    { sIdMsg = sIdMsg.Substring(0, sIdMsg.IndexOf("<")); }
                }
                // TYPEMSG ERR marks the section as a fault report; each extracted text is passed
                // through extraitMes with its key name before being stored.
                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", sIdMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", cMsg), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", sCplMsg), fNameTxt);

                // EXEERR and ERRCLASS are written empty, so values left by an earlier run on the
                // same file are overwritten.
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
                // Setting the flag skips the statement block below, so no response XML file is
                // written for a fault.
                bErr = true;
            }

            catch (System.Exception x)
            {
                // Any exception other than a SOAP fault marks the run as ERR, with its message
                // prefixed by EXTRAIT in EXEERR.
                sResult = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", "EXTRAIT : " + x.Message, fNameTxt);
                // ERRCLASS keeps only the exception type name from ToString. For
                // System.Net.WebException: The operation has timed out, the first space sits right
                // after the colon at index 24, and Substring(0, 23) leaves
                // System.Net.WebException. The earlier cut at the first carriage return only
                // shortens the text first.
                string sCouche = x.ToString();
                if (sCouche.IndexOf("\r") > 0)
                    sCouche = sCouche.Substring(0, sCouche.IndexOf("\r") - 1);
                if (sCouche.IndexOf(" ") > 0)
                    sCouche = sCouche.Substring(0, sCouche.IndexOf(" ") - 1);
                CGlobal.WriteIni("EXE", "ERRCLASS", sCouche, fNameTxt);
                bErr = true;
                // EXERESULT is written last in this branch, after the error details.
                CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameTxt);

            }
            // Reached only after oExtraitCompte returned, so extrait holds the service response.
            if (!bErr)
            {
                // The error keys are cleared before the statement is written.
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

                string S2 = fNameTxt;
                // For a .TXT ending the extension is swapped: req.txt becomes req.XML.
                if (S2.ToUpper().EndsWith(".TXT"))
                    S2 = S2.Substring(0, S2.Length - 4) + ".XML";
                System.IO.Stream oIO2 = new System.IO.FileStream(S2, System.IO.FileMode.Create);
                System.Xml.XmlWriter oTW2 = new System.Xml.XmlTextWriter(oIO2, new System.Text.UTF8Encoding());
                System.Xml.Serialization.XmlSerializer oSer2 = new System.Xml.Serialization.XmlSerializer(typeof(PmsEdiCdc.WebReference11.tEXTRAIT));
                oSer2.Serialize(oTW2, extrait);
                oTW2.Close();

                sResult = "OK";
                // Dates, strings and decimals go through GetDateTimeStr, GetStringStr and
                // GetDecimalStr, while NBOPE is written with its own ToString.
                CGlobal.WriteIni("EXTRAIT", "TIMESTAMP", GetDateTimeStr(extrait.TIMESTAMP), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTDEB", GetDateTimeStr(extrait.DTDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTFIN", GetDateTimeStr(extrait.DTFIN), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DEVISE", GetStringStr(extrait.DEVISE), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEDEB", GetDecimalStr(extrait.SOLDEDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEFIN", GetDecimalStr(extrait.SOLDEFIN), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "NBOPE", extrait.NBOPE.ToString(), fNameTxt);

                // Account details come back under CPTREL and are written to the EXTRAIT section
                // with the same key names the request read from DEM.
                CGlobal.WriteIni("EXTRAIT", "Adresse", GetStringStr(extrait.CPTREL.Adresse), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "AdresseBq", GetStringStr(extrait.CPTREL.AdresseBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CBQ", GetStringStr(extrait.CPTREL.CBQ), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CGU", GetStringStr(extrait.CPTREL.CGU), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CLERIB", GetStringStr(extrait.CPTREL.CLERIB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodeBic", GetStringStr(extrait.CPTREL.CodeBic), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePays", GetStringStr(extrait.CPTREL.CodePays), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePaysBq", GetStringStr(extrait.CPTREL.CodePaysBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPT", GetStringStr(extrait.CPTREL.CPT), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPY", GetStringStr(extrait.CPTREL.CPY), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CTR", GetStringStr(extrait.CPTREL.CTR), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Nom", GetStringStr(extrait.CPTREL.Nom), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "NomBq", GetStringStr(extrait.CPTREL.NomBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Titulaire", GetStringStr(extrait.CPTREL.Titulaire), fNameTxt);
                
                int i;
                // Section name of the current operation, LIGNE1 for the first.
                string prefLigne = "";

                // NBOPE, not the array length, decides how many sections are attempted. With NBOPE
                // 3 and two entries in LIGNES, LIGNE1 and LIGNE2 are written and i = 3 is skipped
                // by the check below; array entries past NBOPE are never written.
                for (i = 1; i <= Convert.ToUInt32(extrait.NBOPE); i++)
                {
                    // Sections are numbered from 1 while the array is indexed from 0, hence i - 1;
                    // a null array, a short array or a null entry skips that number without
                    // writing a section.
                    if (extrait.LIGNES != null && extrait.LIGNES.GetLength(0) >= i && extrait.LIGNES[i - 1] != null)
                    {
                        prefLigne = "LIGNE" + i.ToString();
                        
                        CGlobal.WriteIni(prefLigne, "COMREJ", GetStringStr(extrait.LIGNES[i - 1].COMREJ), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "COPI", GetStringStr(extrait.LIGNES[i - 1].COPI), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "COPIBQ", GetStringStr(extrait.LIGNES[i - 1].COPIBQ), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "DEVISE", GetStringStr(extrait.LIGNES[i - 1].DEVISE), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "DTECR", GetDateTimeStr(extrait.LIGNES[i - 1].DTECR), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "DTVAL", GetDateTimeStr(extrait.LIGNES[i - 1].DTVAL), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "IEXOCPT", GetStringStr(extrait.LIGNES[i - 1].IEXOCPT), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "IINDISP", GetStringStr(extrait.LIGNES[i - 1].IINDISP), fNameTxt);
                        int j;
                        if (extrait.LIGNES[i - 1].LIBS != null)
                        {
                            // Each label gets numbered keys in the operation's section, so the
                            // second one becomes IDLIB2 and TXTLIB2; with LIBS null no such keys
                            // are written.
                            for (j = 1; j <= extrait.LIGNES[i - 1].LIBS.Length; j++)
                            {
                                CGlobal.WriteIni(prefLigne, "IDLIB" + j.ToString(), GetStringStr(extrait.LIGNES[i - 1].LIBS[j - 1].IDLIB), fNameTxt);
                                CGlobal.WriteIni(prefLigne, "TXTLIB" + j.ToString(), GetStringStr(extrait.LIGNES[i - 1].LIBS[j - 1].TXTLIB), fNameTxt);
                            }
                        }
                        CGlobal.WriteIni(prefLigne, "MNT", GetDecimalStr(extrait.LIGNES[i - 1].MNT), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "NUMECR", GetStringStr(extrait.LIGNES[i - 1].NUMECR), fNameTxt);
                        // SENS is turned into text with ToString before GetStringStr, unlike the
                        // other string fields.
                        CGlobal.WriteIni(prefLigne, "SENS", GetStringStr(extrait.LIGNES[i - 1].SENS.ToString()), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "NOMCTP", GetStringStr(extrait.LIGNES[i - 1].NOMCTP), fNameTxt);
                        // The key is NOMDOINI although the property is NOMDOINIT; readers of the
                        // file must use the shorter key.
                        CGlobal.WriteIni(prefLigne, "NOMDOINI", GetStringStr(extrait.LIGNES[i - 1].NOMDOINIT), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "NOMBENEFULT", GetStringStr(extrait.LIGNES[i - 1].NOMBENEFULT), fNameTxt);
                        // When NATVIR is missing, both keys are still written, empty, so every
                        // LIGNE section carries them; CATVIR below follows the same rule.
                        if (extrait.LIGNES[i - 1].NATVIR != null)
                        {
                            CGlobal.WriteIni(prefLigne, "IDNATVIR", GetStringStr(extrait.LIGNES[i - 1].NATVIR.IDNATVIR), fNameTxt);
                            CGlobal.WriteIni(prefLigne, "LIBNATVIR", GetStringStr(extrait.LIGNES[i - 1].NATVIR.LIBNATVIR), fNameTxt);
                        }
                        else
                        {
                            CGlobal.WriteIni(prefLigne, "IDNATVIR", "", fNameTxt);
                            CGlobal.WriteIni(prefLigne, "LIBNATVIR", "", fNameTxt);
                        }
                        if (extrait.LIGNES[i - 1].CATVIR != null)
                        {
                            CGlobal.WriteIni(prefLigne, "IDCATVIR", GetStringStr(extrait.LIGNES[i - 1].CATVIR.IDCATVIR), fNameTxt);
                            CGlobal.WriteIni(prefLigne, "LIBCATVIR", GetStringStr(extrait.LIGNES[i - 1].CATVIR.LIBCATVIR), fNameTxt);
                        }
                        else
                        {
                            CGlobal.WriteIni(prefLigne, "IDCATVIR", "", fNameTxt);
                            CGlobal.WriteIni(prefLigne, "LIBCATVIR", "", fNameTxt);
                        }
                        CGlobal.WriteIni(prefLigne, "IDCREANCIERSEPA", GetStringStr(extrait.LIGNES[i - 1].IDCREANCIERSEPA), fNameTxt);
                        CGlobal.WriteIni(prefLigne, "IDMANDAT", GetStringStr(extrait.LIGNES[i - 1].IDMANDAT), fNameTxt);
                    }
                }
                // The response is serialized a second time, to the base name plus .xml. On a
                // case-insensitive file system this is the same path as the .XML file written
                // above, which is replaced with identical content.
                string S3 = fNameTxt;
                if (S3.ToUpper().EndsWith(".TXT"))
                    S3 = S3.Substring(0, S3.Length - 4);
                S3 += ".xml";
                System.IO.Stream oIO3 = new System.IO.FileStream(S3, System.IO.FileMode.Create);
                System.Xml.XmlWriter oTW3 = new System.Xml.XmlTextWriter(oIO3, new System.Text.UTF8Encoding());
                System.Xml.Serialization.XmlSerializer oSer3 = new System.Xml.Serialization.XmlSerializer(typeof(PmsEdiCdc.WebReference11.tEXTRAIT));
                oSer3.Serialize(oTW3, extrait);
                oTW3.Close();
            }
            // OK or ERR on every path that returns normally.
            return sResult;
        }




    }
}
