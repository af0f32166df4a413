/*
 * Sends one account statement request through the WebReference90 proxy, reading its parameters
 * from the DEM section of an INI-style text file and writing the outcome back into that file. It
 * follows the same sequence as execExtrait85: build the four-key request, save it to a -DEM.xml
 * file, call the service, then record a SOAP fault in MSG, another exception in EXE, or a full
 * response in EXTRAIT and LIGNEn sections plus two XML copies. Each written line also carries
 * NOMCTP, NOMDOINI, NOMBENEFULT and the NATVIR and CATVIR pairs. The generic exception path also
 * stores EXERESULT=ERR.
 */
using System;
using System.Xml;
using System.IO;
using System.Security.Cryptography.X509Certificates;
using System.Xml.Serialization;
using PmsEdiCdc.WebReference90;
using System.Web.Services.Protocols;

namespace PmsEdiCdc
{
    public partial class CMain
    {
        /// <summary>
        /// Returns "OK" after a successful call or a SOAP fault, and "ERR" after any other
        /// exception from the call. Failures while building the request or writing files are not
        /// caught and leave the method.
        /// </summary>
        private static string execExtrait90(string fNameTxt)
        {
            // cValue receives each value read from the DEM section and is later reused for the
            // LIBMSG text. cStr holds the status that is returned.
            string cValue = "";
            string cStr = "";

            tDEM e = new tDEM();
            tEXTRAIT s = new tEXTRAIT();
            bExtraitCompteBind bExtrait = new bExtraitCompteBind();
            bExtrait.ENTETE = new tENTETE();
            // InitEntete90 fills the proxy's header, which has to be in place before
            // oExtraitCompte is called.
            InitEntete90(bExtrait.ENTETE);

            e.INFODEM = new tDEMINFODEM();
            e.INFODEM.IDDEM = tDEMINFODEMIDDEM.Item50;
            e.INFODEM.TYPEDEM = tDEMINFODEMTYPEDEM.ECP;

            // The four keys go in a fixed order: DTDEB, DTFIN, CPTE, DEVISE.
            e.REFDEM = new tDEMCLEDEM[4];

            e.REFDEM[0] = new tDEMCLEDEM();
            e.REFDEM[0].NOMCLEDEM = "DTDEB";
            e.REFDEM[0].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date;
            e.REFDEM[0].VCLEDEM = new PmsEdiCdc.WebReference90.tDEMCLEDEMVCLEDEM();
            // Convert.ToDateTime throws on text it cannot parse. This runs before the try block,
            // so the exception leaves the method with no file written.
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "DTDEB", "", fNameTxt));
            e.REFDEM[0].VCLEDEM.DTDEB = Convert.ToDateTime(cValue);
            // DTDEBSpecified, and DTFINSpecified below, must be true for XmlSerializer to include
            // the date value in the request.
            e.REFDEM[0].VCLEDEM.DTDEBSpecified = true;

            e.REFDEM[1] = new tDEMCLEDEM();
            e.REFDEM[1].NOMCLEDEM = "DTFIN";
            e.REFDEM[1].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date;
            e.REFDEM[1].VCLEDEM = new PmsEdiCdc.WebReference90.tDEMCLEDEMVCLEDEM();
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "DTFIN", "", fNameTxt));
            e.REFDEM[1].VCLEDEM.DTFIN = Convert.ToDateTime(cValue);
            e.REFDEM[1].VCLEDEM.DTFINSpecified = true;

            e.REFDEM[2] = new tDEMCLEDEM();
            e.REFDEM[2].NOMCLEDEM = "CPTE";
            e.REFDEM[2].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Compte;
            e.REFDEM[2].VCLEDEM = new PmsEdiCdc.WebReference90.tDEMCLEDEMVCLEDEM();
            e.REFDEM[2].VCLEDEM.CPTE = new PmsEdiCdc.WebReference90.tCPT();
            // Each account field is read from the DEM key of the same name, with an empty default,
            // and assigned right after being read into the shared cValue.
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "CBQ", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.CBQ = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "CGU", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.CGU = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "CPT", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.CPT = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "CLERIB", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.CLERIB = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "Nom", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.Nom = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "Adresse", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.Adresse = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "CodePays", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.CodePays = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "AdresseBq", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.AdresseBq = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "CodePaysBq", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.CodePaysBq = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "NomBq", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.NomBq = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "CPY", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.CPY = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "CTR", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.CTR = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "CodeBic", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.CodeBic = cValue;
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "Titulaire", "", fNameTxt)); e.REFDEM[2].VCLEDEM.CPTE.Titulaire = cValue;

            e.REFDEM[3] = new tDEMCLEDEM();
            e.REFDEM[3].NOMCLEDEM = "DEVISE";
            e.REFDEM[3].TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Devise;
            e.REFDEM[3].VCLEDEM = new PmsEdiCdc.WebReference90.tDEMCLEDEMVCLEDEM();
            // Only the currency has a non-empty default, so a missing DEVISE key sends "EUR".
            SetXmlValue(ref cValue, CGlobal.ReadIni("DEM", "DEVISE", "EUR", fNameTxt)); e.REFDEM[3].VCLEDEM.DEVISE = cValue;

            string sfNameXml = fNameTxt;
            // req.txt gives req-DEM.xml. A name without a .TXT suffix simply gets -DEM.xml
            // appended.
            if (sfNameXml.ToUpper().EndsWith(".TXT")) sfNameXml = sfNameXml.Substring(0, sfNameXml.Length - 4);
            sfNameXml += "-DEM.xml";
            // FileMode.Create replaces an earlier copy. Closing the writer also closes strXml, so
            // the file is complete before the call.
            Stream strXml = new FileStream(sfNameXml, FileMode.Create);
            XmlWriter wrtrXml = new XmlTextWriter(strXml, new System.Text.UTF8Encoding());
            XmlSerializer srlzrXml = new XmlSerializer(typeof(PmsEdiCdc.WebReference90.tDEM));
            srlzrXml.Serialize(wrtrXml, e);
            wrtrXml.Close();

            bool bException = false;
            try
            {
                // The endpoint address is taken from the shared sUrlEXTRAIT field.
                bExtrait.Url = sUrlEXTRAIT;
                s = bExtrait.oExtraitCompte(e);
                bException = false;
            }
            catch (SoapException se)
            {
                // A SOAP fault is treated as a completed exchange: EXERESULT is set to OK, and the
                // server's message parts go to MSG with TYPEMSG=ERR.
                cStr = "OK";
                // cValue now takes the LIBMSG text. ":LIBMSG>" is 8 characters, so for
                // <x:LIBMSG>Unknown account</x:LIBMSG> the text after it is "Unknown
                // account</x:LIBMSG>", and cutting at the first "<" leaves "Unknown account".
                // Without the tag the whole inner XML remains; a null Detail gives an empty
                // string.
                cValue = se.Detail != null ? se.Detail.InnerXml : "";
                if (cValue.IndexOf(":LIBMSG>") > 0)
                {
                    cValue = cValue.Substring(cValue.IndexOf(":LIBMSG>") + 8);
                    if (cValue.IndexOf("<") > 0)
                    {
                        cValue = cValue.Substring(0, cValue.IndexOf("<"));
                    }
                }

                string cValue1 = se.Detail != null ? se.Detail.InnerXml : "";
                if (cValue1.IndexOf(":CPLMSG>") > 0)
                {
                    cValue1 = cValue1.Substring(cValue1.IndexOf(":CPLMSG>") + 8);
                    if (cValue1.IndexOf("<") > 0)
                    {
                        cValue1 = cValue1.Substring(0, cValue1.IndexOf("<"));
                    }
                }

                string cValue2 = se.Detail != null ? se.Detail.InnerXml : "";
                if (cValue2.IndexOf(":IDMSG>") > 0)
                {
                    // ":IDMSG>" is 7 characters, hence the +7 offset where the other tags use +8.
                    cValue2 = cValue2.Substring(cValue2.IndexOf(":IDMSG>") + 7);
                    if (cValue2.IndexOf("<") > 0)
                    {
                        cValue2 = cValue2.Substring(0, cValue2.IndexOf("<"));
                    }
                }

                CGlobal.WriteIni("MSG", "TYPEMSG", "ERR", fNameTxt);
                // Each part is passed through extraitMes with its tag name before being stored.
                CGlobal.WriteIni("MSG", "IDMSG", extraitMes("IDMSG", cValue2), fNameTxt);
                CGlobal.WriteIni("MSG", "LIBMSG", extraitMes("LIBMSG", cValue), fNameTxt);
                CGlobal.WriteIni("MSG", "CPLMSG", extraitMes("CPLMSG", cValue1), fNameTxt);

                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                // EXEERR and ERRCLASS are blanked so that values from an earlier run on the same
                // file do not remain.
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
                bException = true;
            }
            catch (System.Exception e_)
            {
                // Any other exception gives the status "ERR". Its message goes to EXEERR with the
                // prefix "EXTRAIT : ".
                cStr = "ERR";
                CGlobal.WriteIni("EXE", "EXEERR", "EXTRAIT : " + e_.Message, fNameTxt);

                // ERRCLASS keeps only the type name. After the cut at the first carriage return,
                // the cut at the first space minus one turns "System.Net.WebException: The
                // operation has timed out" into "System.Net.WebException", with the -1 dropping
                // the colon.
                string strEx = e_.ToString();
                if (strEx.IndexOf("\r") > 0) strEx = strEx.Substring(0, strEx.IndexOf("\r") - 1);
                if (strEx.IndexOf(" ") > 0) strEx = strEx.Substring(0, strEx.IndexOf(" ") - 1);
                CGlobal.WriteIni("EXE", "ERRCLASS", strEx, fNameTxt);
                bException = true;

                // This path writes EXERESULT as ERR, the same value that is returned.
                CGlobal.WriteIni("EXE", "EXERESULT", cStr, fNameTxt);
            }
            if (bException == false)
            {
                // On success the run is marked OK, and EXEERR and ERRCLASS are cleared before the
                // response is saved.
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
                CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);

                sfNameXml = fNameTxt;
                // The first response copy replaces the .TXT suffix with .XML, so req.txt gives
                // req.XML.
                if (sfNameXml.ToUpper().EndsWith(".TXT"))
                    sfNameXml = sfNameXml.Substring(0, sfNameXml.Length - 4) + ".XML";

                strXml = new FileStream(sfNameXml, FileMode.Create);
                wrtrXml = new XmlTextWriter(strXml, new System.Text.UTF8Encoding());
                srlzrXml = new XmlSerializer(typeof(PmsEdiCdc.WebReference90.tEXTRAIT));
                srlzrXml.Serialize(wrtrXml, s);
                wrtrXml.Close();

                cStr = "OK";
                // The statement header fields go to the EXTRAIT section through the formatting
                // helpers.
                CGlobal.WriteIni("EXTRAIT", "TIMESTAMP", GetDateTimeStr(s.TIMESTAMP), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTDEB", GetDateTimeStr(s.DTDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DTFIN", GetDateTimeStr(s.DTFIN), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "DEVISE", GetStringStr(s.DEVISE), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEDEB", GetDecimalStr(s.SOLDEDEB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "SOLDEFIN", GetDecimalStr(s.SOLDEFIN), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "NBOPE", s.NBOPE.ToString(), fNameTxt);

                // CPTREL fields are written under the same key names that the request's DEM
                // section used.
                CGlobal.WriteIni("EXTRAIT", "Adresse", GetStringStr(s.CPTREL.Adresse), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "AdresseBq", GetStringStr(s.CPTREL.AdresseBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CBQ", GetStringStr(s.CPTREL.CBQ), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CGU", GetStringStr(s.CPTREL.CGU), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CLERIB", GetStringStr(s.CPTREL.CLERIB), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodeBic", GetStringStr(s.CPTREL.CodeBic), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePays", GetStringStr(s.CPTREL.CodePays), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CodePaysBq", GetStringStr(s.CPTREL.CodePaysBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPT", GetStringStr(s.CPTREL.CPT), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CPY", GetStringStr(s.CPTREL.CPY), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "CTR", GetStringStr(s.CPTREL.CTR), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Nom", GetStringStr(s.CPTREL.Nom), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "NomBq", GetStringStr(s.CPTREL.NomBq), fNameTxt);
                CGlobal.WriteIni("EXTRAIT", "Titulaire", GetStringStr(s.CPTREL.Titulaire), fNameTxt);
                int i, j; string d;
                // LIGNEn sections are numbered from 1 up to NBOPE. A line is written only when
                // LIGNES exists, has at least i entries and entry i-1 is not null. So NBOPE 3 with
                // two entries writes LIGNE1 and LIGNE2 only.
                for (i = 1; i <= Convert.ToUInt32(s.NBOPE); i++)
                {
                    if (s.LIGNES != null && s.LIGNES.GetLength(0) >= i && s.LIGNES[i - 1] != null)
                    {
                        d = "LIGNE" + i.ToString();

                        CGlobal.WriteIni(d, "COMREJ", GetStringStr(s.LIGNES[i - 1].COMREJ), fNameTxt);
                        CGlobal.WriteIni(d, "COPI", GetStringStr(s.LIGNES[i - 1].COPI), fNameTxt);
                        CGlobal.WriteIni(d, "COPIBQ", GetStringStr(s.LIGNES[i - 1].COPIBQ), fNameTxt);
                        CGlobal.WriteIni(d, "DEVISE", GetStringStr(s.LIGNES[i - 1].DEVISE), fNameTxt);
                        CGlobal.WriteIni(d, "DTECR", GetDateTimeStr(s.LIGNES[i - 1].DTECR), fNameTxt);
                        CGlobal.WriteIni(d, "DTVAL", GetDateTimeStr(s.LIGNES[i - 1].DTVAL), fNameTxt);
                        CGlobal.WriteIni(d, "IEXOCPT", GetStringStr(s.LIGNES[i - 1].IEXOCPT), fNameTxt);
                        CGlobal.WriteIni(d, "IINDISP", GetStringStr(s.LIGNES[i - 1].IINDISP), fNameTxt);
                        if (s.LIGNES[i - 1].LIBS != null)
                        {
                            // Label pairs are numbered from 1 within the line's section:
                            // IDLIB1/TXTLIB1, IDLIB2/TXTLIB2 and so on.
                            for (j = 1; j <= s.LIGNES[i - 1].LIBS.Length; j++)
                            {
                                CGlobal.WriteIni(d, "IDLIB" + j.ToString(), GetStringStr(s.LIGNES[i - 1].LIBS[j - 1].IDLIB), fNameTxt);
                                CGlobal.WriteIni(d, "TXTLIB" + j.ToString(), GetStringStr(s.LIGNES[i - 1].LIBS[j - 1].TXTLIB), fNameTxt);
                            }
                        }
                        CGlobal.WriteIni(d, "MNT", GetDecimalStr(s.LIGNES[i - 1].MNT), fNameTxt);
                        CGlobal.WriteIni(d, "NUMECR", GetStringStr(s.LIGNES[i - 1].NUMECR), fNameTxt);
                        CGlobal.WriteIni(d, "SENS", GetStringStr(s.LIGNES[i - 1].SENS.ToString()), fNameTxt);
                        CGlobal.WriteIni(d, "NOMCTP", GetStringStr(s.LIGNES[i - 1].NOMCTP), fNameTxt);
                        // The key written is NOMDOINI while the field read is NOMDOINIT, so
                        // readers of the text file must use the key as written.
                        CGlobal.WriteIni(d, "NOMDOINI", GetStringStr(s.LIGNES[i - 1].NOMDOINIT), fNameTxt);
                        CGlobal.WriteIni(d, "NOMBENEFULT", GetStringStr(s.LIGNES[i - 1].NOMBENEFULT), fNameTxt);
                        // When NATVIR or CATVIR is missing, its two keys are still written as
                        // empty strings. Every written line section therefore carries all four of
                        // those keys.
                        if (s.LIGNES[i - 1].NATVIR != null)
                        {
                            CGlobal.WriteIni(d, "IDNATVIR", GetStringStr(s.LIGNES[i - 1].NATVIR.IDNATVIR), fNameTxt);
                            CGlobal.WriteIni(d, "LIBNATVIR", GetStringStr(s.LIGNES[i - 1].NATVIR.LIBNATVIR), fNameTxt);
                        }
                        else
                        {
                            CGlobal.WriteIni(d, "IDNATVIR", "", fNameTxt);
                            CGlobal.WriteIni(d, "LIBNATVIR", "", fNameTxt);
                        }
                        if (s.LIGNES[i - 1].CATVIR != null)
                        {
                            CGlobal.WriteIni(d, "IDCATVIR", GetStringStr(s.LIGNES[i - 1].CATVIR.IDCATVIR), fNameTxt);
                            CGlobal.WriteIni(d, "LIBCATVIR", GetStringStr(s.LIGNES[i - 1].CATVIR.LIBCATVIR), fNameTxt);
                        }
                        else
                        {
                            CGlobal.WriteIni(d, "IDCATVIR", "", fNameTxt);
                            CGlobal.WriteIni(d, "LIBCATVIR", "", fNameTxt);
                        }
                    }
                }
                // A second copy of the response goes to the name with a lowercase .xml suffix,
                // such as req.xml, replacing any existing file.
                string sfNameXml1 = fNameTxt;
                if (sfNameXml1.ToUpper().EndsWith(".TXT")) sfNameXml1 = sfNameXml1.Substring(0, sfNameXml1.Length - 4);
                sfNameXml1 += ".xml";
                Stream strXml1 = new FileStream(sfNameXml1, FileMode.Create);
                XmlWriter wrtrXml1 = new XmlTextWriter(strXml1, new System.Text.UTF8Encoding());
                XmlSerializer srlzrXml1 = new XmlSerializer(typeof(PmsEdiCdc.WebReference90.tEXTRAIT));
                srlzrXml1.Serialize(wrtrXml1, s);
                wrtrXml1.Close();
            }
            // cStr is "OK" after success or a SOAP fault and "ERR" after any other exception from
            // the call.
            return cStr;
        }
    }
}
