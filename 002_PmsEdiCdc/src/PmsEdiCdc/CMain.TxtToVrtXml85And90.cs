/*
 * Converts a key/value text file describing one transfer into an XML file whose name is the input
 * name with ".xml" in place of a trailing ".txt". Each value is read from a named section with
 * CGlobal.ReadIni and passed through SetXmlValue before being stored on the web-reference object
 * graph. TxtToVrtXml85 and TxtToVrtXml90 follow the same path: header dates and currency, the
 * ORIGINE account, REFVIRT, the DEST accounts with a running total, then the split label lines.
 * The two differ in which REFVIRT types trigger extra fields and in how the label text is cut.
 * Either one returns the path of the XML file it wrote.
 */
using System;
using System.IO;
namespace PmsEdiCdc
{
    public partial class CMain
    {
        /// <summary>
        /// Builds a WebReference85.tVIREMENT from the sections VIREMENT, ORIGINE and DEST/DESTn of
        /// fNameIn, serializes it next to the input file and returns the output path. mSw is reused
        /// as the scratch value for every field, so each SetXmlValue call must come just before the
        /// assignment that consumes it.
        /// </summary>
        public static string TxtToVrtXml85(string fNameIn)
        {
			WebReference85.tVIREMENT lVIREMENT = new WebReference85.tVIREMENT();
            WebReference85.tVIREMENTDEST lVIREMENTDEST = new WebReference85.tVIREMENTDEST();
			WebReference85.tCPT  lCPT = new WebReference85.tCPT();
			WebReference85.tLIB mLIB1 = new WebReference85.tLIB();
			WebReference85.tLIB mLIB2 = new WebReference85.tLIB();
			WebReference85.tREFVIRTVALID lREFVI = new WebReference85.tREFVIRTVALID();
			int n = 0;

			string mSw = "";
            string iFNameOut = "";

			// Convert.ToDateTime throws on text it cannot parse under the current culture, which
			// aborts the conversion before any file is created.
			SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "DTCREA", "", fNameIn));
			lVIREMENT.DTCREAT = Convert.ToDateTime(mSw);
			SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "DTEFFET", "", fNameIn));
			lVIREMENT.DTEFFET = Convert.ToDateTime(mSw);
			// DEVISE is the only field read here with a non-empty default, so a file without it
			// gets "EUR".
			SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "DEVISE", "EUR", fNameIn));
			lVIREMENT.DEVISE = mSw;

			//--- origine
            lVIREMENT.ORIGINE = new WebReference85.tVIREMENTORIGINE();
            lVIREMENT.ORIGINE.CPTO = new WebReference85.tCPT();
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "BBAN", "", fNameIn));
            lVIREMENT.ORIGINE.CPTO.BBAN = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CBQ", "", fNameIn));
            lVIREMENT.ORIGINE.CPTO.CBQ = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CGU", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CGU = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CPT", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CPT = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CLERIB", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CLERIB = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "Titulaire", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.Titulaire = mSw;
			// MNTO starts from VIREMENT/MNT and is then increased by every MNTDEST in the
			// destination loop; with MNT 0 and two destinations of 100 and 50, the final MNTO is
			// 150.
			SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "MNT", "", fNameIn));
			lVIREMENT.ORIGINE.MNTO = CGlobal.StringToDecimal(mSw);
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "Nom", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.Nom = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "Adresse", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.Adresse = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CodePays", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CodePays = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "AdresseBq", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.AdresseBq = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CodePaysBq", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CodePaysBq = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "NomBq", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.NomBq = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CPY", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CPY = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CTR", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CTR = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CodeBic", "", fNameIn));
            lVIREMENT.ORIGINE.CPTO.CodeBic = mSw;

			//--- REFVIRT
            lVIREMENT.REFVIRT = new WebReference85.tREFVIRT();
            // REFVIRT must be filled before its TYPE is tested below.
            SetTxtToRefVirt85(fNameIn, lVIREMENT.REFVIRT);
			// For types Item6 and Item9, the Titulaire read from ORIGINE is overwritten with
			// IDCLT, a space and NOMCLT taken from REFVIRT. This is why the step has to come after
			// SetTxtToRefVirt85.
			if (lVIREMENT.REFVIRT.TYPE == WebReference85.tREFVIRTTYPE.Item6 | lVIREMENT.REFVIRT.TYPE == WebReference85.tREFVIRTTYPE.Item9) {
				mSw = lVIREMENT.REFVIRT.IDCLT + " " + lVIREMENT.REFVIRT.NOMCLT;
				SetXmlValue(ref mSw, mSw);
				lVIREMENT.ORIGINE.CPTO.Titulaire = mSw;
			}

            //--- dest
			try {
				// Any read that Convert.ToInt32 rejects ends up as 0 through the catch, and so is
				// treated the same as NDEST = 0.
				n = Convert.ToInt32(CGlobal.ReadIni("VIREMENT", "NDEST", "", fNameIn));
			}
			catch {
				n = 0;
			}
			string swCPT = "";
			// With NDEST at 0, one destination is read from section "DEST". With NDEST at 3,
			// sections "DEST1", "DEST2" and "DEST3" are read in turn.
			if (n == 0) { 
				swCPT = "DEST";
				n = 1;
			}
			else { 
				swCPT = "DEST1";
			}
            // The array is sized before the loop, so each index from 0 to n-1 gets its own
            // tVIREMENTDEST and tCPT.
            lVIREMENT.LIDEST = new WebReference85.tVIREMENTDEST[n];
            int i = 0;
            for (i = 0; i < n; i++)
            { 
                lVIREMENT.LIDEST[i] = new WebReference85.tVIREMENTDEST();
                lVIREMENT.LIDEST[i].CPTDEST = new WebReference85.tCPT();
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "BBAN", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.BBAN = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CBQ", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.CBQ = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CGU", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.CGU = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CPT", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.CPT = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CLERIB", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.CLERIB = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "Titulaire", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.Titulaire = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "Nom", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.Nom = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "Adresse", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.Adresse = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CodePays", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.CodePays = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "AdresseBq", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.AdresseBq = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CodePaysBq", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.CodePaysBq = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "NomBq", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.NomBq = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CPY", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.CPY = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CTR", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.CTR = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CodeBic", "", fNameIn));
                lVIREMENT.LIDEST[i].CPTDEST.CodeBic = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "MNTDEST", "", fNameIn));
                // The running total on the next line adds this amount into ORIGINE.MNTO.
                lVIREMENT.LIDEST[i].MNTDEST = CGlobal.StringToDecimal(mSw);

                //--- total des MNTDEST +
                lVIREMENT.ORIGINE.MNTO = lVIREMENT.ORIGINE.MNTO + lVIREMENT.LIDEST[i].MNTDEST;
                // This sets the section for the next pass. After index 0 it becomes "DEST2", after
                // index 1 "DEST3", so DESTn lines up with index n-1. In the single "DEST" case the
                // loop ends before the new name is used.
                swCPT = "DEST" + Convert.ToString(i + 1 + 1);
            }

            //--- les libellés formatés
            if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= 32)
            {
                // A label of up to 32 characters is sent as one tLIB, keeping the IDLIB value from
                // the file.
                lVIREMENT.LIBS = new WebReference85.tLIB[1];
                SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "IDLIB", "", fNameIn));
                mLIB1.IDLIB = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn));
                mLIB1.TXTLIB = mSw;
                lVIREMENT.LIBS.SetValue(mLIB1, 0);
            }
            else
            {
                // Longer labels become two tLIB entries with fixed IDs "1" and "2". A 50-character
                // label gives 32 characters in the first and 18 in the second.
                lVIREMENT.LIBS = new WebReference85.tLIB[2];
                SetXmlValue(ref mSw, "1");
                mLIB1.IDLIB = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, 32));
                mLIB1.TXTLIB = mSw;
                lVIREMENT.LIBS.SetValue(mLIB1, 0);
                SetXmlValue(ref mSw, "2");
                mLIB2.IDLIB = mSw;
                SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(32));
                // Only 64 characters fit across the two entries. Text past position 64 is dropped,
                // so the second entry never exceeds 32 characters.
                if (mSw.Length > 32) mSw = mSw.Substring(0, 32);
                mLIB2.TXTLIB = mSw;
                lVIREMENT.LIBS.SetValue(mLIB2, 1);
            }

            //--- description XSD du fichier xml
            System.Xml.Serialization.XmlSerializer b = new System.Xml.Serialization.XmlSerializer(typeof(WebReference85.tVIREMENT));

            //--- xml file name 
            iFNameOut = fNameIn;
            // The extension test is case-insensitive: "in.TXT" and "in.txt" both give "in.xml". A
            // name like "in.dat" keeps its extension and becomes "in.dat.xml".
            if (iFNameOut.ToUpper().EndsWith(".TXT")) iFNameOut = iFNameOut.Substring(0, iFNameOut.Length - 4);
            iFNameOut = iFNameOut + ".xml";

            // FileMode.Create replaces any existing file with the same output name.
            System.IO.Stream OQue = new FileStream(iFNameOut, FileMode.Create);
            System.Xml.XmlWriter qkewriter = new System.Xml.XmlTextWriter(OQue, new System.Text.UTF8Encoding());
            b.Serialize(qkewriter, lVIREMENT);

            // Closing the writer finishes the XML output before the path is returned.
            qkewriter.Close();
			return iFNameOut;
		}

		//=======================================================================
		public static string TxtToVrtXml90(string fNameIn)
		{
			// Builds a WebReference90.tVIREMENT the same way as TxtToVrtXml85. Type Item8 also
			// reads NOMDOINI, one NOMBENEFULT per destination, and optional IDCATVIR/IDNATVIR. The
			// label is cut into 32- or 35-character pieces depending on the REFVIRT type.
			WebReference90.tVIREMENT lVIREMENT = new WebReference90.tVIREMENT();
			WebReference90.tVIREMENTDEST lVIREMENTDEST = new WebReference90.tVIREMENTDEST();
			WebReference90.tCPT lCPT = new WebReference90.tCPT();
			WebReference90.tLIB mLIB1 = new WebReference90.tLIB();
			WebReference90.tLIB mLIB2 = new WebReference90.tLIB();
			// A third label entry is needed only by the 35-character scheme, which can produce up
			// to three lines.
			WebReference90.tLIB mLIB3 = new WebReference90.tLIB();
			WebReference90.tVALIDSVALID lREFVI = new WebReference90.tVALIDSVALID();
			int n = 0;

			string mSw = "";
			string iFNameOut = "";

			SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "DTCREA", "", fNameIn));
			lVIREMENT.DTCREAT = Convert.ToDateTime(mSw);
			SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "DTEFFET", "", fNameIn));
			lVIREMENT.DTEFFET = Convert.ToDateTime(mSw);
			SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "DEVISE", "EUR", fNameIn));
			lVIREMENT.DEVISE = mSw;

			//--- origine
			lVIREMENT.ORIGINE = new WebReference90.tVIREMENTORIGINE();
			lVIREMENT.ORIGINE.CPTO = new WebReference90.tCPT();
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "BBAN", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.BBAN = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CBQ", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CBQ = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CGU", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CGU = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CPT", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CPT = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CLERIB", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CLERIB = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "Titulaire", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.Titulaire = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "MNT", "", fNameIn));
			lVIREMENT.ORIGINE.MNTO = CGlobal.StringToDecimal(mSw);
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "Nom", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.Nom = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "Adresse", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.Adresse = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CodePays", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CodePays = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "AdresseBq", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.AdresseBq = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CodePaysBq", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CodePaysBq = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "NomBq", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.NomBq = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CPY", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CPY = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CTR", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CTR = mSw;
			SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "CodeBic", "", fNameIn));
			lVIREMENT.ORIGINE.CPTO.CodeBic = mSw;

			//--- REFVIRT
			lVIREMENT.REFVIRT = new WebReference90.tREFVIRT();
			// Every TYPE test below depends on REFVIRT being filled here first.
			SetTxtToRefVirt90(fNameIn, lVIREMENT.REFVIRT);

            //--- 2016_08_wire: "Cas du virement irregulier sur compte ordonnateur incompletement identifié sur la ligne explicative"
            if (lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item8)
            {
                // For Item8, the ORIGINE section's NOMDOINI key fills NOMDOINIT; other types leave
                // that member unset.
                SetXmlValue(ref mSw, CGlobal.ReadIni("ORIGINE", "NOMDOINI", "", fNameIn));
                lVIREMENT.ORIGINE.NOMDOINIT = mSw;
            }

			// As in the 85 version, types Item6 and Item9 overwrite the ORIGINE Titulaire with
			// IDCLT plus " " plus NOMCLT from REFVIRT.
			if (lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item6 | lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item9) {
				mSw = lVIREMENT.REFVIRT.IDCLT + " " + lVIREMENT.REFVIRT.NOMCLT;
				SetXmlValue(ref mSw, mSw);
				lVIREMENT.ORIGINE.CPTO.Titulaire = mSw;
			}

			//--- dest
			try {
				// A missing or non-numeric NDEST falls back to 0 through the catch, which then
				// selects the single "DEST" section.
				n = Convert.ToInt32(CGlobal.ReadIni("VIREMENT", "NDEST", "", fNameIn));
			}
			catch {
				n = 0;
			}
			string swCPT = "";
			if (n == 0) {
				swCPT = "DEST";
				n = 1;
			}
			else {
				swCPT = "DEST1";
			}
			// One entry per destination. Sections are named "DEST" when NDEST is 0, and "DEST1" up
			// to "DESTn" otherwise.
			lVIREMENT.LIDEST = new WebReference90.tVIREMENTDEST[n];
			int i = 0;
			for (i = 0; i < n; i++) {
				lVIREMENT.LIDEST[i] = new WebReference90.tVIREMENTDEST();
				lVIREMENT.LIDEST[i].CPTDEST = new WebReference90.tCPT();
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "BBAN", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.BBAN = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CBQ", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.CBQ = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CGU", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.CGU = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CPT", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.CPT = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CLERIB", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.CLERIB = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "Titulaire", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.Titulaire = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "Nom", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.Nom = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "Adresse", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.Adresse = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CodePays", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.CodePays = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "AdresseBq", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.AdresseBq = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CodePaysBq", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.CodePaysBq = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "NomBq", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.NomBq = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CPY", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.CPY = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CTR", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.CTR = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "CodeBic", "", fNameIn));
				lVIREMENT.LIDEST[i].CPTDEST.CodeBic = mSw;
				SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "MNTDEST", "", fNameIn));
				lVIREMENT.LIDEST[i].MNTDEST = CGlobal.StringToDecimal(mSw);

                //--- 2016_08_wire: "Cas du virement irregulier sur compte ordonnateur incompletement identifié sur la ligne explicative"
                if (lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item8)
                {
                    // Item8 also reads the NOMBENEFULT key from the current DEST section into each
                    // destination.
                    SetXmlValue(ref mSw, CGlobal.ReadIni(swCPT, "NOMBENEFULT", "", fNameIn));
                    lVIREMENT.LIDEST[i].NOMBENEFULT = mSw;
                }

				//--- total des MNTDEST +
				lVIREMENT.ORIGINE.MNTO = lVIREMENT.ORIGINE.MNTO + lVIREMENT.LIDEST[i].MNTDEST;
				// Section name for the next index: index 0 leads to "DEST2", index 1 to "DEST3".
				swCPT = "DEST" + Convert.ToString(i + 1 + 1);
			}

			//--- les libellés formatés
			if (lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item9 | lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item0 | lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item3 | lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item7 | lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item10 | lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item11) {
				//--- ce qui est à partir de la 33e position intervient en 35-285, le resste en 40-155
				if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= 32) {
					// Types Item9, Item0, Item3, Item7, Item10 and Item11 use the 32-character
					// split, the same as the 85 version. A label of 32 characters or less stays as
					// one entry with its own IDLIB.
					lVIREMENT.LIBS = new WebReference90.tLIB[1];
					SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "IDLIB", "", fNameIn));
					mLIB1.IDLIB = mSw;
					SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn));
					mLIB1.TXTLIB = mSw;
					lVIREMENT.LIBS.SetValue(mLIB1, 0);
				}
				else {
					// Over 32 characters, entries "1" and "2" hold the first 32 characters and the
					// following 32. Anything after character 64 is discarded by the truncation
					// below.
					lVIREMENT.LIBS = new WebReference90.tLIB[2];
					SetXmlValue(ref mSw, "1");
					mLIB1.IDLIB = mSw;
					SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, 32));
					mLIB1.TXTLIB = mSw;
					lVIREMENT.LIBS.SetValue(mLIB1, 0);
					SetXmlValue(ref mSw, "2");
					mLIB2.IDLIB = mSw;
					SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(32));
					if (mSw.Length > 32) mSw = mSw.Substring(0, 32);
					mLIB2.TXTLIB = mSw;
					lVIREMENT.LIBS.SetValue(mLIB2, 1);
				}
			}
			else {
				//--- ce qui est à partir de la 36e position intervient en 35-355, le resste en 37-141
				if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= 35) {
					// All other types use 35-character lines. A label of up to 35 characters is
					// one entry with the file's IDLIB.
					lVIREMENT.LIBS = new WebReference90.tLIB[1];
					SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "IDLIB", "", fNameIn));
					mLIB1.IDLIB = mSw;
					// Unlike the 32-character branch, every label piece in this scheme goes
					// through SetXmlValue with the extra true argument.
					SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn), true);
					mLIB1.TXTLIB = mSw;
					lVIREMENT.LIBS.SetValue(mLIB1, 0);
				}
				else {
					// For 36 to 70 characters, two entries are made: characters 0–34, then the
					// remainder.
					if (CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Length <= 70) {
						lVIREMENT.LIBS = new WebReference90.tLIB[2];
						SetXmlValue(ref mSw, "1");
						mLIB1.IDLIB = mSw;
						SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, 35), true);
						mLIB1.TXTLIB = mSw;
						lVIREMENT.LIBS.SetValue(mLIB1, 0);
						SetXmlValue(ref mSw, "2");
						mLIB2.IDLIB = mSw;
						SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(35), true);
						if (mSw.Length > 35) mSw = mSw.Substring(0, 35);
						mLIB2.TXTLIB = mSw;
						lVIREMENT.LIBS.SetValue(mLIB2, 1);
					}
					else {
						// Labels longer than 70 characters fill three entries. An 80-character
						// label gives 35, 35 and 10 characters.
						lVIREMENT.LIBS = new WebReference90.tLIB[3];
						SetXmlValue(ref mSw, "1");
						mLIB1.IDLIB = mSw;
						SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(0, 35), true);
						mLIB1.TXTLIB = mSw;
						lVIREMENT.LIBS.SetValue(mLIB1, 0);
						SetXmlValue(ref mSw, "2");
						mLIB2.IDLIB = mSw;
						SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(35, 35), true);
						mLIB2.TXTLIB = mSw;
						lVIREMENT.LIBS.SetValue(mLIB2, 1);
						SetXmlValue(ref mSw, "3");
						mLIB3.IDLIB = mSw;
						// The third entry takes everything from position 70 onward, and the next
						// line caps it at 35, so at most 105 characters of the label are kept.
						SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "TXTLIB", "", fNameIn).Substring(70), true);
						if (mSw.Length > 35) mSw = mSw.Substring(0, 35);
						mLIB3.TXTLIB = mSw;
						lVIREMENT.LIBS.SetValue(mLIB3, 2);
					}
				}
			}

            //--- 2016_08_wire: "Cas du virement irregulier sur compte ordonnateur incompletement identifié sur la ligne explicative"
            if (lVIREMENT.REFVIRT.TYPE == WebReference90.tREFVIRTTYPE.Item8)
            {
                // CATVIR and NATVIR are only created for Item8, and only when the value read is
                // non-empty; otherwise they stay null on REFVIRT.
                SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "IDCATVIR", "", fNameIn));
				// The single & evaluates both operands, but comparing a null string with "" does
				// not throw, so the null test is still reached safely.
				if (mSw != "" & (mSw != null)) {
					lVIREMENT.REFVIRT.CATVIR = new WebReference90.tCATVIR();
					lVIREMENT.REFVIRT.CATVIR.IDCATVIR = mSw;
				}
				SetXmlValue(ref mSw, CGlobal.ReadIni("VIREMENT", "IDNATVIR", "", fNameIn));
				if (mSw != "" & (mSw != null)) {
					lVIREMENT.REFVIRT.NATVIR = new WebReference90.tNATVIR();
					lVIREMENT.REFVIRT.NATVIR.IDNATVIR = mSw;
				}
			}

			//--- description XSD du fichier xml
			System.Xml.Serialization.XmlSerializer b = new System.Xml.Serialization.XmlSerializer(typeof(WebReference90.tVIREMENT));

			//--- xml file name 
			iFNameOut = fNameIn;
			// The output name keeps the input's folder. A trailing ".txt" in any letter case is
			// replaced by ".xml"; any other name simply has ".xml" appended.
			if (iFNameOut.ToUpper().EndsWith(".TXT")) iFNameOut = iFNameOut.Substring(0, iFNameOut.Length - 4);
			iFNameOut = iFNameOut + ".xml";

			// Creates the file or truncates an existing one before serialization writes the UTF-8
			// XML into it.
			System.IO.Stream OQue = new FileStream(iFNameOut, FileMode.Create);
			System.Xml.XmlWriter qkewriter = new System.Xml.XmlTextWriter(OQue, new System.Text.UTF8Encoding());
			b.Serialize(qkewriter, lVIREMENT);
			// The XML is written to the file before the path is returned to the caller.
			qkewriter.Close();
			return iFNameOut;
		}

	}
}
