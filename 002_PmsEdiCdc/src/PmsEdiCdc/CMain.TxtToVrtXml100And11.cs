/*
 * Converts a transfer request file into a serialized tVIREMENT XML file for either the
 * WebReference100 or the WebReference11 schema, and returns the path of the file written. Each
 * method reads sections VIREMENT, ORIGINE and DEST or DEST1..DESTn of the input through
 * CGlobal.ReadIni. It fills the origin account, hands the reference block to SetTxtToRefVirt100 or
 * SetTxtToRefVirt11, then builds the destination list and splits the TXTLIB label into fixed-width
 * lines whose width depends on the transfer TYPE. The reference must be filled before anything
 * that tests REFVIRT.TYPE, because the origin holder, destination fields, label widths and
 * category blocks all branch on it. The output sits next to the input with a .xml extension, and
 * FileMode.Create replaces any existing file of that name.
 */
using System;
using System.Text;
using System.IO;

using PlaneteMessageV4;
using MangustaLib;
using System.Xml.Serialization;
using System.Xml;
using System.Windows.Forms;

using PmsEdiCdc.WebReference100;
using PmsEdiCdc.WebReference11;
using Mangusta.Tokens;


namespace PmsEdiCdc
{
    public partial class CMain
    {
        /// <summary>
        /// Only the NDEST conversion is guarded. An unparsable DTCREA or DTEFFET, or a failure
        /// creating the output file, ends the call with an exception and no path is returned.
        /// </summary>
        public static string TxtToVrtXml100(string fNameIn)
        {
            WebReference100.tVIREMENT _VRT = new WebReference100.tVIREMENT();
            WebReference100.tVIREMENTDEST _DEST = new WebReference100.tVIREMENTDEST();
            WebReference100.tCPT _CPT = new WebReference100.tCPT();
            WebReference100.tLIB _LIBCOM3 = new WebReference100.tLIB();

            WebReference100.tLIB _LIBCOM = new WebReference100.tLIB();
            WebReference100.tLIB _LIBCOM2 = new WebReference100.tLIB();
            WebReference100.tVALIDSVALID _VALIDS = new WebReference100.tVALIDSVALID();
            string tmpFileXml = "";
            int nbdest = 0;
            string tmp = "";

            // Dates are stored exactly as Convert.ToDateTime parses them, with no time-zone shift,
            // unlike TxtToVrtXml11.
            SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "DTCREA", "", fNameIn));
            _VRT.DTCREAT = Convert.ToDateTime(tmp);

            SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "DTEFFET", "", fNameIn));
            _VRT.DTEFFET = Convert.ToDateTime(tmp);

            // DEVISE is the one key here read with a non-empty fallback argument, "EUR"; every
            // other ReadIni call passes an empty string.
            SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "DEVISE", "EUR", fNameIn));
            _VRT.DEVISE = tmp;

            _VRT.ORIGINE = new WebReference100.tVIREMENTORIGINE();
            _VRT.ORIGINE.CPTO = new WebReference100.tCPT();
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "BBAN", "", fNameIn));
            _VRT.ORIGINE.CPTO.BBAN = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CBQ", "", fNameIn));
            _VRT.ORIGINE.CPTO.CBQ = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CGU", "", fNameIn));
            _VRT.ORIGINE.CPTO.CGU = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CPT", "", fNameIn));
            _VRT.ORIGINE.CPTO.CPT = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CLERIB", "", fNameIn));
            _VRT.ORIGINE.CPTO.CLERIB = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "Titulaire", "", fNameIn));
            _VRT.ORIGINE.CPTO.Titulaire = tmp;
            // MNTO starts from VIREMENT MNT, and the destination loop adds each MNTDEST to it. The
            // final origin amount is MNT plus the sum of the destination amounts: MNT 0 with
            // destinations of 100 and 50 gives 150, and MNT 10 would give 160.
            SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "MNT", "", fNameIn));
            _VRT.ORIGINE.MNTO = CGlobal.StringToDecimal(tmp);
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "Nom", "", fNameIn));
            _VRT.ORIGINE.CPTO.Nom = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "Adresse", "", fNameIn));
            _VRT.ORIGINE.CPTO.Adresse = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CodePays", "", fNameIn));
            _VRT.ORIGINE.CPTO.CodePays = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "AdresseBq", "", fNameIn));
            _VRT.ORIGINE.CPTO.AdresseBq = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CodePaysBq", "", fNameIn));
            _VRT.ORIGINE.CPTO.CodePaysBq = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "NomBq", "", fNameIn));
            _VRT.ORIGINE.CPTO.NomBq = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CPY", "", fNameIn));
            _VRT.ORIGINE.CPTO.CPY = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CTR", "", fNameIn));
            _VRT.ORIGINE.CPTO.CTR = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CodeBic", "", fNameIn));
            _VRT.ORIGINE.CPTO.CodeBic = tmp;
            _VRT.REFVIRT = new WebReference100.tREFVIRT();
            // REFVIRT is created fresh and filled here, before every test on REFVIRT.TYPE below. A
            // TYPE code outside the mapped range leaves the default value of the enum.
            SetTxtToRefVirt100(fNameIn, _VRT.REFVIRT);

            // Only type 8 reads the initial originator name, from ORIGINE NOMDOINI.
            if (_VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item8)
            {// NOM DONNEUR INITIAL                    
                SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "NOMDOINI", "", fNameIn));
                _VRT.ORIGINE.NOMDOINIT = tmp;
            }

            // For types 6 and 9, the holder read from ORIGINE Titulaire is replaced by the client
            // id and name from the reference. IDCLT "000123" and NOMCLT "DUPONT" give "000123
            // DUPONT" before SetXmlValue; NOMCLT has already been cut to 25 characters for these
            // types.
            if (_VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item6 | _VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item9)
            {//si Acompte ou Reglement 
                string tmp2 = _VRT.REFVIRT.IDCLT + " " + _VRT.REFVIRT.NOMCLT;
                SetXmlValue(ref tmp, tmp2); // en cas d'acompte on depose sur le compte client
                _VRT.ORIGINE.CPTO.Titulaire = tmp;

            }
            // A missing or non-numeric NDEST makes Convert.ToInt32 throw. The empty catch then
            // leaves nbdest at 0, which selects the single-destination layout below.
            try
            {
                nbdest = Convert.ToInt32(CGlobal.ReadIni("VIREMENT", "NDEST", "", fNameIn));
            }
            catch { }


            // With NDEST 0 or unreadable, exactly one destination is read from section DEST.
            // Otherwise sections DEST1 to DESTn are read in order. A negative NDEST reaches the
            // array allocation, which throws.
            string KeyIni = "";
            if (nbdest == 0)
            {
                KeyIni = "DEST";
                nbdest = 1;
            }
            else
                KeyIni = "DEST1";


            _VRT.LIDEST = new WebReference100.tVIREMENTDEST[nbdest];
            int i = 0;
            for (i = 0; i < nbdest; i++)
            {
                // Each destination gets its own new tVIREMENTDEST and tCPT, so no account object
                // is shared between entries.
                _VRT.LIDEST[i] = new WebReference100.tVIREMENTDEST();
                _VRT.LIDEST[i].CPTDEST = new WebReference100.tCPT();


                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "BBAN", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.BBAN = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CBQ", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CBQ = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CGU", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CGU = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CPT", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CPT = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CLERIB", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CLERIB = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "Titulaire", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.Titulaire = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "Nom", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.Nom = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "Adresse", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.Adresse = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CodePays", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CodePays = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "AdresseBq", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.AdresseBq = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CodePaysBq", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CodePaysBq = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "NomBq", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.NomBq = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CPY", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CPY = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CTR", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CTR = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CodeBic", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CodeBic = tmp;

                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "MNTDEST", "", fNameIn));
                _VRT.LIDEST[i].MNTDEST = CGlobal.StringToDecimal(tmp);

                if (_VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item8)
                {
                    SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "NOMBENEFULT", "", fNameIn));
                    _VRT.LIDEST[i].NOMBENEFULT = tmp;
                }
                // Running total: the origin amount grows by each destination amount as the loop
                // goes.
                _VRT.ORIGINE.MNTO = _VRT.ORIGINE.MNTO + _VRT.LIDEST[i].MNTDEST;

                // The next section name is DEST followed by i+2, so DEST1 is followed by DEST2 and
                // DEST3. In the single DEST layout the key changes too, but the loop has already
                // ended.
                KeyIni = "DEST" + Convert.ToString(i + 1 + 1);
            }
            //******** libelle



            if (_VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item9 | _VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item11
            | _VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item0 | _VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item3
            | _VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item7 | _VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item10)
            {// Reglement//SEPA
                // Types 9, 11, 0, 3, 7 and 10 get at most two 32-character label lines; the other
                // types use up to three 35-character lines. The length is tested on the raw
                // TXTLIB. Up to 32 characters gives one line whose IDLIB comes from the file.
                if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= 32)
                {
                    _VRT.LIBS = new WebReference100.tLIB[1];    /* Acompte AUTO */
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "IDLIB", "", fNameIn));
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn));
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);
                }
                else
                {
                    // Longer labels get the fixed line ids "1" and "2": characters 0 to 31, then
                    // the rest cut to 32, so text beyond 64 characters is dropped. A 50-character
                    // label gives lines of 32 and 18.
                    _VRT.LIBS = new WebReference100.tLIB[2];    /* Acpmpte MANUEL PAIEMENT (REMUNERATION DONNEUR)*/
                    SetXmlValue(ref tmp, "1");
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, 32));
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);

                    SetXmlValue(ref tmp, "2");
                    _LIBCOM2.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(32));
                    // This cut is applied after SetXmlValue, so the limit holds on its result
                    // rather than on the raw text.
                    if (tmp.Length > 32)
                        tmp = tmp.Substring(0, 32);

                    _LIBCOM2.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM2, 1);
                }
            }
            else
            {
                // Up to 35 characters makes one line with IDLIB from the file. Here SetXmlValue
                // gets true as an extra argument, which the 32-character branch above does not
                // pass.
                if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= 35)
                {
                    _VRT.LIBS = new WebReference100.tLIB[1];    /* Acompte AUTO */
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "IDLIB", "", fNameIn));
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn), true);
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);
                }
                else if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= 70)
                {
                    // From 36 to 70 characters: two lines, characters 0 to 34 and then the rest,
                    // cut to 35 after SetXmlValue.
                    _VRT.LIBS = new WebReference100.tLIB[2];    /* Acpmpte MANUEL PAIEMENT (REMUNERATION DONNEUR)*/
                    SetXmlValue(ref tmp, "1");
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, 35), true);
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);

                    SetXmlValue(ref tmp, "2");
                    _LIBCOM2.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(35), true);
                    if (tmp.Length > 35)
                        tmp = tmp.Substring(0, 35);

                    _LIBCOM2.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM2, 1);
                }
                else
                {
                    // Over 70 characters: three lines of 0 to 34, 35 to 69 and the rest cut to 35,
                    // so text beyond 105 characters is dropped. An 80-character label gives 35, 35
                    // and 10.
                    _VRT.LIBS = new WebReference100.tLIB[3];
                    SetXmlValue(ref tmp, "1");
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, 35), true);
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);

                    SetXmlValue(ref tmp, "2");
                    _LIBCOM2.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(35, 35), true);
                    _LIBCOM2.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM2, 1);

                    SetXmlValue(ref tmp, "3");
                    _LIBCOM3.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(70), true);
                    if (tmp.Length > 35)
                        tmp = tmp.Substring(0, 35);
                    _LIBCOM3.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM3, 2);
                }

            }

            if (_VRT.REFVIRT.TYPE == WebReference100.tREFVIRTTYPE.Item8)  /* en libre service le donneur d'ordre doit renseigner sa categorie de virement */
            {
                // CATVIR and NATVIR are created only when their id comes back non-empty; an absent
                // key leaves the block out of the reference.
                SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "IDCATVIR", "", fNameIn));
                if (tmp != "" & tmp != null)
                {
                    _VRT.REFVIRT.CATVIR = new WebReference100.tCATVIR();
                    _VRT.REFVIRT.CATVIR.IDCATVIR = tmp;
                }

                SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "IDNATVIR", "", fNameIn));
                if (tmp != "" & tmp != null)
                {
                    _VRT.REFVIRT.NATVIR = new WebReference100.tNATVIR();
                    _VRT.REFVIRT.NATVIR.IDNATVIR = tmp;
                }
            }
            // Output path: a trailing ".txt" in any letter case is removed and ".xml" appended, so
            // "vir01.TXT" becomes "vir01.xml". A name with another extension, such as "vir01.ini",
            // becomes "vir01.ini.xml".
            XmlSerializer serializer = new XmlSerializer(typeof(WebReference100.tVIREMENT));
            tmpFileXml = fNameIn;
            if (tmpFileXml.ToUpper().EndsWith(".TXT"))
                tmpFileXml = tmpFileXml.Substring(0, tmpFileXml.Length - 4);
            tmpFileXml += ".xml";

            System.IO.Stream isTmp = new FileStream(tmpFileXml, FileMode.Create);
            System.Xml.XmlWriter writer = new System.Xml.XmlTextWriter(isTmp, new System.Text.UTF8Encoding());
            serializer.Serialize(writer, _VRT);
            // Closing the writer flushes the serialized document before the path is returned.
            writer.Close();

            return tmpFileXml;

        }


        /// <summary>
        /// Same flow as TxtToVrtXml100 on the WebReference11 types, with these differences: dates
        /// are converted to UTC; for type 12 the bank-code fields of each destination are left out;
        /// Nom and NOMBENEFULT are passed to SetXmlValue with 70; and only types 9 and 3 use the
        /// two-line label split.
        /// </summary>
        public static string TxtToVrtXml11(string fNameIn)
        {
            WebReference11.tVIREMENT _VRT = new WebReference11.tVIREMENT();
            WebReference11.tVIREMENTDEST _DEST = new WebReference11.tVIREMENTDEST();
            WebReference11.tCPT _CPT = new WebReference11.tCPT();
            WebReference11.tLIB _LIBCOM3 = new WebReference11.tLIB();

            WebReference11.tLIB _LIBCOM = new WebReference11.tLIB();
            WebReference11.tLIB _LIBCOM2 = new WebReference11.tLIB();
            WebReference11.tVALIDSVALID _VALIDS = new WebReference11.tVALIDSVALID();
            string tmpFileXml = "";
            int nbdest = 0;
            string tmp = "";

            SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "DTCREA", "", fNameIn));
            // ToUniversalTime treats a parsed date without an offset as local time and shifts it.
            // In a UTC+1 zone, midnight on the first of a month is stored as 23:00 on the previous
            // day.
            _VRT.DTCREAT = Convert.ToDateTime(tmp).ToUniversalTime();

            SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "DTEFFET", "", fNameIn));
            _VRT.DTEFFET = Convert.ToDateTime(tmp).ToUniversalTime();


            // "EUR" is the fallback argument for DEVISE, as in TxtToVrtXml100.
            SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "DEVISE", "EUR", fNameIn));
            _VRT.DEVISE = tmp;

            _VRT.ORIGINE = new WebReference11.tVIREMENTORIGINE();
            _VRT.ORIGINE.CPTO = new WebReference11.tCPT();
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "BBAN", "", fNameIn));
            _VRT.ORIGINE.CPTO.BBAN = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CBQ", "", fNameIn));
            _VRT.ORIGINE.CPTO.CBQ = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CGU", "", fNameIn));
            _VRT.ORIGINE.CPTO.CGU = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CPT", "", fNameIn));
            _VRT.ORIGINE.CPTO.CPT = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CLERIB", "", fNameIn));
            _VRT.ORIGINE.CPTO.CLERIB = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "Titulaire", "", fNameIn));
            _VRT.ORIGINE.CPTO.Titulaire = tmp;
            // The starting origin amount; each destination amount is added to it in the loop
            // below.
            SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "MNT", "", fNameIn));
            _VRT.ORIGINE.MNTO = CGlobal.StringToDecimal(tmp);
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "Nom", "", fNameIn));
            _VRT.ORIGINE.CPTO.Nom = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "Adresse", "", fNameIn));
            _VRT.ORIGINE.CPTO.Adresse = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CodePays", "", fNameIn));
            _VRT.ORIGINE.CPTO.CodePays = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "AdresseBq", "", fNameIn));
            _VRT.ORIGINE.CPTO.AdresseBq = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CodePaysBq", "", fNameIn));
            _VRT.ORIGINE.CPTO.CodePaysBq = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "NomBq", "", fNameIn));
            _VRT.ORIGINE.CPTO.NomBq = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CPY", "", fNameIn));
            _VRT.ORIGINE.CPTO.CPY = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CTR", "", fNameIn));
            _VRT.ORIGINE.CPTO.CTR = tmp;
            SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "CodeBic", "", fNameIn));
            _VRT.ORIGINE.CPTO.CodeBic = tmp;
            _VRT.REFVIRT = new WebReference11.tREFVIRT();
            // REFVIRT must be filled here, before the Item8, Item6/Item9, Item12 and label-width
            // tests. SetTxtToRefVirt11 maps codes "1" to "12".
            SetTxtToRefVirt11(fNameIn, _VRT.REFVIRT);

            if (_VRT.REFVIRT.TYPE == WebReference11.tTYPE.Item8)
            {// NOM DONNEUR INITIAL                    
                SetXmlValue(ref tmp, CGlobal.ReadIni("ORIGINE", "NOMDOINI", "", fNameIn));
                _VRT.ORIGINE.NOMDOINIT = tmp;
            }

            // Types 6 and 9 replace the origin holder with the client id, a space and the client
            // name taken from the filled reference.
            if (_VRT.REFVIRT.TYPE == WebReference11.tTYPE.Item6 | _VRT.REFVIRT.TYPE == WebReference11.tTYPE.Item9)
            {//si Acompte ou Reglement 
                string tmp2 = _VRT.REFVIRT.IDCLT + " " + _VRT.REFVIRT.NOMCLT;
                SetXmlValue(ref tmp, tmp2); // en cas d'acompte on depose sur le compte client
                _VRT.ORIGINE.CPTO.Titulaire = tmp;

            }

            // A failed NDEST conversion is swallowed and nbdest stays 0, giving the single DEST
            // layout.
            try
            {
                nbdest = Convert.ToInt32(CGlobal.ReadIni("VIREMENT", "NDEST", "", fNameIn));
            }
            catch { }

            // Zero means one destination from section DEST; n means sections DEST1..DESTn.
            string KeyIni = "";
            if (nbdest == 0)
            {
                KeyIni = "DEST";
                nbdest = 1;
            }
            else
                KeyIni = "DEST1";

            _VRT.LIDEST = new WebReference11.tVIREMENTDEST[nbdest];
            int i = 0;
            for (i = 0; i < nbdest; i++)
            {
                _VRT.LIDEST[i] = new WebReference11.tVIREMENTDEST();
                _VRT.LIDEST[i].CPTDEST = new WebReference11.tCPT();


                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "BBAN", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.BBAN = tmp;


                //On ne met pas dans le compte destination (comme dans la DB de la compta) les anciennes données IBAN CBQ et clerib pour les virements Typés 12
                if (!(_VRT.REFVIRT.TYPE == WebReference11.tTYPE.Item12))
                {


                    // For type 12, CBQ, CGU, CPT and CLERIB are never read and stay unset on the
                    // destination account. BBAN above and the fields below are still read.
                    SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CBQ", "", fNameIn));
                    _VRT.LIDEST[i].CPTDEST.CBQ = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CGU", "", fNameIn));
                    _VRT.LIDEST[i].CPTDEST.CGU = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CPT", "", fNameIn));
                    _VRT.LIDEST[i].CPTDEST.CPT = tmp;



                    SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CLERIB", "", fNameIn));
                    _VRT.LIDEST[i].CPTDEST.CLERIB = tmp;
                }



                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "Titulaire", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.Titulaire = tmp;
                // Nom here, and NOMBENEFULT below, are the only values passed to SetXmlValue with
                // 70 as an extra argument.
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "Nom", "", fNameIn), 70);
                _VRT.LIDEST[i].CPTDEST.Nom = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "Adresse", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.Adresse = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CodePays", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CodePays = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "AdresseBq", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.AdresseBq = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CodePaysBq", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CodePaysBq = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "NomBq", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.NomBq = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CPY", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CPY = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CTR", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CTR = tmp;
                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "CodeBic", "", fNameIn));
                _VRT.LIDEST[i].CPTDEST.CodeBic = tmp;

                SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "MNTDEST", "", fNameIn));
                _VRT.LIDEST[i].MNTDEST = CGlobal.StringToDecimal(tmp);

                if (_VRT.REFVIRT.TYPE == WebReference11.tTYPE.Item8)
                {
                    SetXmlValue(ref tmp, CGlobal.ReadIni(KeyIni, "NOMBENEFULT", "", fNameIn), 70);
                    _VRT.LIDEST[i].NOMBENEFULT = tmp;
                }
                // Adds this destination's amount to the origin total.
                _VRT.ORIGINE.MNTO = _VRT.ORIGINE.MNTO + _VRT.LIDEST[i].MNTDEST;

                // Moves to the next numbered section, DEST followed by i+2.
                KeyIni = "DEST" + Convert.ToString(i + 1 + 1);
            }
            //******** libelle



            int TailleMax;

            if (_VRT.REFVIRT.TYPE == WebReference11.tTYPE.Item9 | _VRT.REFVIRT.TYPE == WebReference11.tTYPE.Item3)
            {// Reglement//SEPA
                TailleMax = 32;

                if (_VRT.REFVIRT.TYPE == WebReference11.tTYPE.Item3)//idem reglement mais 35 car
                {
                    TailleMax = 35;
                }

                // One line when the raw TXTLIB fits the width; its IDLIB is read from the file.
                if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= TailleMax)
                {
                    _VRT.LIBS = new WebReference11.tLIB[1];    /* Acompte AUTO */
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "IDLIB", "", fNameIn));
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn), true);
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);
                }
                else
                {
                    // Two lines with fixed ids "1" and "2", and text beyond twice the width is
                    // dropped. A 50-character label gives 32 + 18 for type 9 and 35 + 15 for type
                    // 3.
                    _VRT.LIBS = new WebReference11.tLIB[2];    /* Acpmpte MANUEL PAIEMENT (REMUNERATION DONNEUR)*/
                    SetXmlValue(ref tmp, "1");
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, TailleMax), true);
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);

                    SetXmlValue(ref tmp, "2");
                    _LIBCOM2.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(TailleMax), true);
                    if (tmp.Length > TailleMax)
                        tmp = tmp.Substring(0, TailleMax);

                    _LIBCOM2.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM2, 1);
                }
            }
            else
            {
                // All other types: up to 35 characters fits on one line.
                if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= 35)
                {
                    _VRT.LIBS = new WebReference11.tLIB[1];    /* Acompte AUTO */
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "IDLIB", "", fNameIn));
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn), true);
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);
                }
                else if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= 70)
                {
                    // From 36 to 70 characters: lines of 0 to 34 and the rest, cut to 35 after
                    // SetXmlValue.
                    _VRT.LIBS = new WebReference11.tLIB[2];    /* Acpmpte MANUEL PAIEMENT (REMUNERATION DONNEUR)*/
                    SetXmlValue(ref tmp, "1");
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, 35), true);
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);

                    SetXmlValue(ref tmp, "2");
                    _LIBCOM2.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(35), true);
                    if (tmp.Length > 35)
                        tmp = tmp.Substring(0, 35);

                    _LIBCOM2.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM2, 1);
                }
                else
                {
                    // Over 70 characters: three lines, and text beyond 105 characters is dropped.
                    // An 80-character label gives 35, 35 and 10.
                    _VRT.LIBS = new WebReference11.tLIB[3];
                    SetXmlValue(ref tmp, "1");
                    _LIBCOM.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, 35), true);
                    _LIBCOM.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM, 0);

                    SetXmlValue(ref tmp, "2");
                    _LIBCOM2.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(35, 35), true);
                    _LIBCOM2.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM2, 1);

                    SetXmlValue(ref tmp, "3");
                    _LIBCOM3.IDLIB = tmp;
                    SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(70), true);
                    if (tmp.Length > 35)
                        tmp = tmp.Substring(0, 35);
                    _LIBCOM3.TXTLIB = tmp;
                    _VRT.LIBS.SetValue(_LIBCOM3, 2);
                }

            }

            if (_VRT.REFVIRT.TYPE == WebReference11.tTYPE.Item8)  /* en libre service le donneur d'ordre doit renseigner sa categorie de virement */
            {
                // As in TxtToVrtXml100, the category and nature blocks exist only for type 8 and
                // only when their id is non-empty.
                SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "IDCATVIR", "", fNameIn));
                if (tmp != "" & tmp != null)
                {
                    _VRT.REFVIRT.CATVIR = new WebReference11.tCATVIR();
                    _VRT.REFVIRT.CATVIR.IDCATVIR = tmp;
                }

                SetXmlValue(ref tmp, CGlobal.ReadIni("VIREMENT", "IDNATVIR", "", fNameIn));
                if (tmp != "" & tmp != null)
                {
                    _VRT.REFVIRT.NATVIR = new WebReference11.tNATVIR();
                    _VRT.REFVIRT.NATVIR.IDNATVIR = tmp;
                }
            }

            XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference11.tVIREMENT));
            // The same path rule as in TxtToVrtXml100: strip a trailing .txt in any letter case,
            // then append .xml.
            tmpFileXml = fNameIn;
            if (tmpFileXml.ToUpper().EndsWith(".TXT"))
                tmpFileXml = tmpFileXml.Substring(0, tmpFileXml.Length - 4);
            tmpFileXml += ".xml";

            // FileMode.Create overwrites an existing XML file of the same name.
            System.IO.Stream isTmp = new FileStream(tmpFileXml, FileMode.Create);
            System.Xml.XmlWriter writer = new System.Xml.XmlTextWriter(isTmp, new System.Text.UTF8Encoding());
            serializer.Serialize(writer, _VRT);
            writer.Close();

            return tmpFileXml;

        }

    }

}
