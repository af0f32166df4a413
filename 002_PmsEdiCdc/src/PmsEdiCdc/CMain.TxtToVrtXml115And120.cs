/*
 * Builds a transfer object from a text file whose values are read by section and key through
 * CGlobal.ReadIni. It then serializes the object as XML beside the input and returns the output
 * path. TxtToVrtXml115 and TxtToVrtXml120 run identical steps against the WebReference115 and
 * WebReference120 types: dates and currency, the ORIGINE account, REFVIRT, destination accounts
 * whose amounts are added to the origin amount, and the TXTLIB label split into up to three
 * entries. REFVIRT's TYPE decides which optional fields are read, so REFVIRT must be filled first.
 * The helpers at the end turn decimals, strings and dates into display strings.
 */
using System;
using System.Xml.Serialization;
using System.IO;
using System.Text;
using System.Web.Services;


namespace PmsEdiCdc
{
	/// <summary>
	/// Description résumée de CMain.
	/// </summary>
	public partial class CMain
	{
        //-----------------------------------------------------------
        public static string TxtToVrtXml115( string fNameIn)
        {
        	// Fills a WebReference115.tVIREMENT from fNameIn and writes it to a .xml file,
        	// returning that file's name. Exceptions from date parsing, Substring or file creation
        	// reach the caller, and one raised before the FileStream is opened leaves no output
        	// file. The string s is one buffer reused by every SetXmlValue call, so each value
        	// must be stored before the next read.
        	WebReference115.tVIREMENT o_VIRT = new WebReference115.tVIREMENT();
            WebReference115.tVIREMENTDEST o_DEST = new WebReference115.tVIREMENTDEST();
            WebReference115.tCPT o_CPTDEST = new WebReference115.tCPT();
            WebReference115.tLIB o_LIB = new WebReference115.tLIB();
        	WebReference115.tLIB o_LIBSUP = new WebReference115.tLIB();     	
            WebReference115.tLIB o_LIBX = new WebReference115.tLIB();  
            WebReference115.tVALIDSVALID o_VAL = new WebReference115.tVALIDSVALID(); 
            string fNameOut = "";
            int nDest = 0;
            string s="";

             // Virement-BDF
            SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "DTCREA" , "", fNameIn ) );        
            // Convert.ToDateTime throws on text it cannot parse, ending the conversion.
            // ToUniversalTime treats an unspecified-kind time as local, so a local 10:00 at UTC+1
            // is stored as 09:00 UTC; GetDateTimeStrFromUtc below reverses this shift.
            o_VIRT.DTCREAT = Convert.ToDateTime(s).ToUniversalTime();    
            
            SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "DTEFFET" , "", fNameIn ) );        
            o_VIRT.DTEFFET = Convert.ToDateTime(s).ToUniversalTime(); 
            // DEVISE is the only key here given a non-empty default, "EUR", passed as ReadIni's
            // default argument.
            SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "DEVISE" , "EUR", fNameIn ) );  
            o_VIRT.DEVISE = s;
            // ORIGINE and its CPTO account must exist before any of their fields are assigned
            // below.
            o_VIRT.ORIGINE = new WebReference115.tVIREMENTORIGINE();
            o_VIRT.ORIGINE.CPTO = new PmsEdiCdc.WebReference115.tCPT();
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "BBAN" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.BBAN = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CBQ" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CBQ = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CGU" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CGU = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CPT" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CPT = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CLERIB" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CLERIB = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "Titulaire" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.Titulaire = s;
             // MNTO starts from VIREMENT/MNT, and each destination amount is added to it in the
             // loop further down, so the final origin amount is MNT plus the sum of all MNTDEST
             // values.
             SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "MNT" , "", fNameIn ) );      
            o_VIRT.ORIGINE.MNTO = CGlobal.StringToDecimal( s ) ;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "Nom" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.Nom = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "Adresse" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.Adresse = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CodePays" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CodePays = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "AdresseBq" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.AdresseBq = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CodePaysBq" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CodePaysBq = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "NomBq" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.NomBq = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CPY" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CPY = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CTR" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CTR = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CodeBic" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CodeBic = s;
            o_VIRT.REFVIRT = new WebReference115.tREFVIRT();
            // SetTxtToRefVirt115 fills REFVIRT, including TYPE, from the same file; every TYPE
            // test below depends on this call having run first.
            SetTxtToRefVirt115( fNameIn , o_VIRT.REFVIRT );
            if ( o_VIRT.REFVIRT.TYPE == WebReference115.tTYPE.Item8 )
            {
                SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "NOMDOINI" , "", fNameIn ) );      
                o_VIRT.ORIGINE.NOMDOINIT= s; 
            }
            // For Item6 or Item9 the holder just read from ORIGINE/Titulaire is overwritten by
            // IDCLT and NOMCLT joined by a space, so IDCLT "123" and NOMCLT "ABC" give "123 ABC".
            // This must follow the Titulaire read to take effect.
            if (o_VIRT.REFVIRT.TYPE == WebReference115.tTYPE.Item6 | o_VIRT.REFVIRT.TYPE == WebReference115.tTYPE.Item9)
			{
            	SetXmlValue(ref s, o_VIRT.REFVIRT.IDCLT + " " + o_VIRT.REFVIRT.NOMCLT);
            	o_VIRT.ORIGINE.CPTO.Titulaire = s;
			}
            // Text that Convert.ToInt32 cannot parse makes it throw; the empty catch keeps nDest
            // at 0, which selects the single-destination layout below.
            try
            {
                nDest = Convert.ToInt32( CGlobal.ReadIni( "VIREMENT", "NDEST" , "", fNameIn ) );
            }
            catch
            {
            }

            string contexte = "";
            // A count of 0 means one destination read from section DEST; any other count reads
            // sections DEST1, DEST2 and so on, one per destination.
            if ( nDest == 0)
            {
                contexte = "DEST";
                nDest = 1;
            }
            else
                contexte = "DEST1";

            // One array slot per destination; each slot and its CPTDEST account are created inside
            // the loop before any field is set.
            o_VIRT.LIDEST = new WebReference115.tVIREMENTDEST[nDest];
            int i;
            for ( i = 0  ;i<nDest;i++)
            {
                o_VIRT.LIDEST[i] = new WebReference115.tVIREMENTDEST();
                o_VIRT.LIDEST[i].CPTDEST = new WebReference115.tCPT();
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "BBAN" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.BBAN = s;
                // For TYPE Item12 only BBAN is read for the destination; CBQ, CGU, CPT and CLERIB
                // are left unassigned.
                if ( o_VIRT.REFVIRT.TYPE != WebReference115.tTYPE.Item12 )
                {
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CBQ" , "", fNameIn ) );
                    o_VIRT.LIDEST[i].CPTDEST.CBQ = s;
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CGU" , "", fNameIn ) );
                    o_VIRT.LIDEST[i].CPTDEST.CGU = s;
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CPT" , "", fNameIn ) );
                    o_VIRT.LIDEST[i].CPTDEST.CPT = s;
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CLERIB" , "", fNameIn ) );
                    o_VIRT.LIDEST[i].CPTDEST.CLERIB = s;
                }
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "Titulaire" , "", fNameIn ) );
                o_VIRT.LIDEST[i].CPTDEST.Titulaire = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "Nom" , "", fNameIn ), 70 );     
                o_VIRT.LIDEST[i].CPTDEST.Nom = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "Adresse" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.Adresse = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CodePays" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CodePays = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "AdresseBq" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.AdresseBq = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CodePaysBq" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CodePaysBq = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "NomBq" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.NomBq = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CPY" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CPY = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CTR" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CTR = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CodeBic" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CodeBic = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "MNTDEST" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].MNTDEST = CGlobal.StringToDecimal(s);
                // NOMBENEFULT is read only for Item8 destinations, like NOMDOINIT on the origin.
                if ( o_VIRT.REFVIRT.TYPE == WebReference115.tTYPE.Item8 )
                {
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "NOMBENEFULT" , "", fNameIn ), 70 );      
                    o_VIRT.LIDEST[i].NOMBENEFULT= s; 
                }
                // Running total: with MNT 0 and two destinations of 100.50 and 49.50, MNTO ends at
                // 150.00. A nonzero MNT is kept and added to.
                o_VIRT.ORIGINE.MNTO  = o_VIRT.ORIGINE.MNTO + o_VIRT.LIDEST[i].MNTDEST;
                // Sets the section for the next pass: after i = 0 it becomes "DEST2", after i = 1
                // "DEST3". In the single "DEST" case the loop ends before this value is used.
                contexte = "DEST"+ Convert.ToString(i+1+1);
            }
            // Item9 and Item3 split TXTLIB into at most two entries of llib characters, 32 for
            // Item9 and 35 for Item3. The length test uses the raw ReadIni value, before
            // SetXmlValue.
            if (o_VIRT.REFVIRT.TYPE == WebReference115.tTYPE.Item9 | o_VIRT.REFVIRT.TYPE == WebReference115.tTYPE.Item3)
            {
            	int llib = 32;
	            if ( o_VIRT.REFVIRT.TYPE == WebReference115.tTYPE.Item3) { llib = 35; }
	            // A label that fits keeps the IDLIB from the file, while a split label gets the
	            // fixed ids "1" and "2" instead.
	            if ( CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Length <= llib )
	            {
	                o_VIRT.LIBS = new WebReference115.tLIB[1];
	                SetXmlValue( ref  s, CGlobal.ReadIni( "VIREMENT", "IDLIB" , "", fNameIn ) );     
	                o_LIB.IDLIB = s;
	                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ), true );      
	                o_LIB.TXTLIB = s;
	                o_VIRT.LIBS.SetValue( o_LIB , 0);
	            }
	            else
	            {
	                o_VIRT.LIBS = new WebReference115.tLIB[2];
	                SetXmlValue( ref  s, "1" );
	                o_LIB.IDLIB = s;
	                // Substring(0, llib) cannot go out of range here, because this branch runs
	                // only when the text is longer than llib.
	                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" ,  "", fNameIn ).Substring( 0,  llib ), true );      
	                o_LIB.TXTLIB = s;
	                o_VIRT.LIBS.SetValue( o_LIB , 0);
	                SetXmlValue( ref s, "2" );
	                o_LIBSUP.IDLIB = s;
	                // The second entry is everything after llib, cut to llib characters. For
	                // Item9, an 80-character label gives characters 0-31 and 32-63, and characters
	                // 64-79 are not kept.
	                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( llib ), true );     
	                if (s.Length > llib) s = s.Substring(0, llib);
	                o_LIBSUP.TXTLIB = s;
	                o_VIRT.LIBS.SetValue( o_LIBSUP , 1);
	            }
            }
            else
            {
	            // Every other TYPE uses 35-character entries. Up to 35 characters gives one entry,
	            // up to 70 gives two, and longer gives three.
	            if ( CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Length <= 35 )
	            {
	                o_VIRT.LIBS = new WebReference115.tLIB[1];
	                SetXmlValue( ref  s, CGlobal.ReadIni( "VIREMENT", "IDLIB" , "", fNameIn ) );     
	                o_LIB.IDLIB = s;
	                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ), true );      
	                o_LIB.TXTLIB = s;
	                o_VIRT.LIBS.SetValue( o_LIB , 0);
	            }
	            else
	            {
	                // A 50-character label gives entry "1" with characters 0-34 and entry "2" with
	                // the remaining 15.
	                if ( CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Length <= 70 )
	                {
	                    o_VIRT.LIBS = new WebReference115.tLIB[2];
	                    SetXmlValue( ref  s, "1" );
	                    o_LIB.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( 0,35 ), true );      
	                    o_LIB.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIB, 0);
	                    SetXmlValue( ref s, "2" );
	                    o_LIBSUP.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( 35 ), true );     
	                    if (s.Length >35) s = s.Substring( 0, 35);
	                    o_LIBSUP.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIBSUP, 1);
	                }
	                else
	                {
	                    // Above 70 characters, the first two entries take 35 each and the third
	                    // takes all the rest with no cap, so 100 characters become 35, 35 and 30.
	                    o_VIRT.LIBS = new WebReference115.tLIB[3];
	                    SetXmlValue( ref  s, "1" );
	                    o_LIB.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( 0, 35 ), true );      
	                    o_LIB.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIB, 0);
	                    SetXmlValue( ref  s, "2" );
	                    o_LIBSUP.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring(35, 35 ), true ); 
	
	                    o_LIBSUP.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIBSUP ,1);
	                    SetXmlValue( ref  s, "3" );
	                    o_LIBX.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( 70 ), true );      
	                    o_LIBX.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIBX, 2);
	                }
	            }
            }
            // For Item8, CATVIR and NATVIR are created only when their id is neither empty nor
            // null; otherwise the property stays null. Comparing a null string with "" via != does
            // not throw, so the test order is harmless.
            if ( o_VIRT.REFVIRT.TYPE == WebReference115.tTYPE.Item8 )
            {
                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "IDCATVIR" , "", fNameIn ) );      
                if ( s != "" && s != null )
                {
                    o_VIRT.REFVIRT.CATVIR = new WebReference115.tCATVIR();
                    o_VIRT.REFVIRT.CATVIR.IDCATVIR = s;
                }
                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "IDNATVIR" , "", fNameIn ) );      
                if ( s != "" && s != null )
                {
                    o_VIRT.REFVIRT.NATVIR = new WebReference115.tNATVIR();
                    o_VIRT.REFVIRT.NATVIR.IDNATVIR = s;
                }
            }
            System.Xml.Serialization.XmlSerializer ser = new System.Xml.Serialization.XmlSerializer( typeof( WebReference115.tVIREMENT) );
            fNameOut = fNameIn;
            // A trailing ".txt" in any case is replaced, so "in.TXT" becomes "in.xml". Any other
            // name just gains ".xml", so "in.dat" becomes "in.dat.xml".
            if ( fNameOut.ToUpper().EndsWith( ".TXT" ) ) fNameOut = fNameOut.Substring( 0,fNameOut.Length-4 );
            fNameOut += ".xml";
	        // FileMode.Create overwrites an existing file of that name, and new UTF8Encoding()
	        // writes no byte-order mark.
	        Stream stream1 = new FileStream(  fNameOut, FileMode.Create );
	        System.Xml.XmlWriter writer = new System.Xml.XmlTextWriter(stream1, new System.Text.UTF8Encoding() );
            ser.Serialize( writer, o_VIRT);
	        // Closing the XmlTextWriter also closes stream1, so the serialized XML is flushed to
	        // the file before the name is returned.
	        writer.Close();
            return fNameOut;
        }
        //-----------------------------------------------------------
        public static string TxtToVrtXml120( string fNameIn)
        {
        	// Same conversion as TxtToVrtXml115 but into WebReference120 types, with REFVIRT
        	// filled by SetTxtToRefVirt120. The two bodies match step for step, so a rule changed
        	// in one stays unchanged in the other until edited there too.
        	WebReference120.tVIREMENT o_VIRT = new WebReference120.tVIREMENT();
            WebReference120.tVIREMENTDEST o_DEST = new WebReference120.tVIREMENTDEST();
            WebReference120.tCPT o_CPTDEST = new WebReference120.tCPT();
            WebReference120.tLIB o_LIB = new WebReference120.tLIB();
        	WebReference120.tLIB o_LIBSUP = new WebReference120.tLIB();     	
            WebReference120.tLIB o_LIBX = new WebReference120.tLIB();  
            WebReference120.tVALIDSVALID o_VAL = new WebReference120.tVALIDSVALID(); 
            string fNameOut = "";
            int nDest = 0;
            string s="";

             // Virement-BDF
            SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "DTCREA" , "", fNameIn ) );        
            // Unparseable text makes Convert.ToDateTime throw, and the stored value is shifted
            // from local time to UTC.
            o_VIRT.DTCREAT = Convert.ToDateTime(s).ToUniversalTime();    
            
            SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "DTEFFET" , "", fNameIn ) );        
            o_VIRT.DTEFFET = Convert.ToDateTime(s).ToUniversalTime(); 
            SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "DEVISE" , "EUR", fNameIn ) );  
            o_VIRT.DEVISE = s;
            o_VIRT.ORIGINE = new WebReference120.tVIREMENTORIGINE();
            o_VIRT.ORIGINE.CPTO = new PmsEdiCdc.WebReference120.tCPT();
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "BBAN" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.BBAN = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CBQ" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CBQ = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CGU" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CGU = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CPT" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CPT = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CLERIB" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CLERIB = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "Titulaire" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.Titulaire = s;
             SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "MNT" , "", fNameIn ) );      
            // MNT seeds MNTO; each MNTDEST read in the loop below is then added to it.
            o_VIRT.ORIGINE.MNTO = CGlobal.StringToDecimal( s ) ;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "Nom" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.Nom = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "Adresse" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.Adresse = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CodePays" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CodePays = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "AdresseBq" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.AdresseBq = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CodePaysBq" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CodePaysBq = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "NomBq" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.NomBq = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CPY" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CPY = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CTR" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CTR = s;
            SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "CodeBic" , "", fNameIn ) );      
            o_VIRT.ORIGINE.CPTO.CodeBic = s;
            o_VIRT.REFVIRT = new WebReference120.tREFVIRT();
            // Must run before the TYPE checks below, which all read REFVIRT.TYPE.
            SetTxtToRefVirt120( fNameIn , o_VIRT.REFVIRT );
            if ( o_VIRT.REFVIRT.TYPE == WebReference120.tTYPE.Item8 )
            {
                SetXmlValue( ref s, CGlobal.ReadIni( "ORIGINE", "NOMDOINI" , "", fNameIn ) );      
                o_VIRT.ORIGINE.NOMDOINIT= s; 
            }
            // Item6 and Item9 replace the holder read from ORIGINE/Titulaire with IDCLT, a space
            // and NOMCLT.
            if (o_VIRT.REFVIRT.TYPE == WebReference120.tTYPE.Item6 | o_VIRT.REFVIRT.TYPE == WebReference120.tTYPE.Item9)
			{
            	SetXmlValue(ref s, o_VIRT.REFVIRT.IDCLT + " " + o_VIRT.REFVIRT.NOMCLT);
            	o_VIRT.ORIGINE.CPTO.Titulaire = s;
			}
            try
            {
                // NDEST text that does not parse is swallowed, leaving nDest at 0 and the single
                // DEST section in use.
                nDest = Convert.ToInt32( CGlobal.ReadIni( "VIREMENT", "NDEST" , "", fNameIn ) );
            }
            catch
            {
            }

            string contexte = "";
            if ( nDest == 0)
            {
                contexte = "DEST";
                nDest = 1;
            }
            else
                contexte = "DEST1";

            o_VIRT.LIDEST = new WebReference120.tVIREMENTDEST[nDest];
            int i;
            for ( i = 0  ;i<nDest;i++)
            {
                o_VIRT.LIDEST[i] = new WebReference120.tVIREMENTDEST();
                o_VIRT.LIDEST[i].CPTDEST = new WebReference120.tCPT();
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "BBAN" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.BBAN = s;
                // Item12 destinations carry only BBAN among the account numbers; the other four
                // stay unassigned.
                if ( o_VIRT.REFVIRT.TYPE != WebReference120.tTYPE.Item12 )
                {
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CBQ" , "", fNameIn ) );
                    o_VIRT.LIDEST[i].CPTDEST.CBQ = s;
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CGU" , "", fNameIn ) );
                    o_VIRT.LIDEST[i].CPTDEST.CGU = s;
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CPT" , "", fNameIn ) );
                    o_VIRT.LIDEST[i].CPTDEST.CPT = s;
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CLERIB" , "", fNameIn ) );
                    o_VIRT.LIDEST[i].CPTDEST.CLERIB = s;
                }
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "Titulaire" , "", fNameIn ) );
                o_VIRT.LIDEST[i].CPTDEST.Titulaire = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "Nom" , "", fNameIn ), 70 );     
                o_VIRT.LIDEST[i].CPTDEST.Nom = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "Adresse" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.Adresse = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CodePays" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CodePays = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "AdresseBq" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.AdresseBq = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CodePaysBq" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CodePaysBq = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "NomBq" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.NomBq = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CPY" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CPY = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CTR" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CTR = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "CodeBic" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].CPTDEST.CodeBic = s;
                SetXmlValue( ref s, CGlobal.ReadIni( contexte, "MNTDEST" , "", fNameIn ) );      
                o_VIRT.LIDEST[i].MNTDEST = CGlobal.StringToDecimal(s);
                if ( o_VIRT.REFVIRT.TYPE == WebReference120.tTYPE.Item8 )
                {
                    SetXmlValue( ref s, CGlobal.ReadIni( contexte, "NOMBENEFULT" , "", fNameIn ), 70 );      
                    o_VIRT.LIDEST[i].NOMBENEFULT= s; 
                }
                // Adds this destination's amount to the origin total, so MNT 10 plus destinations
                // of 5 and 5 gives 20.
                o_VIRT.ORIGINE.MNTO  = o_VIRT.ORIGINE.MNTO + o_VIRT.LIDEST[i].MNTDEST;
                // Next section name is DEST followed by i + 2, so the sections read are DEST1,
                // DEST2, DEST3 in order.
                contexte = "DEST"+ Convert.ToString(i+1+1);
            }
            // Two-entry split at 32 characters for Item9 or 35 for Item3, measured on the raw
            // TXTLIB value.
            if (o_VIRT.REFVIRT.TYPE == WebReference120.tTYPE.Item9 | o_VIRT.REFVIRT.TYPE == WebReference120.tTYPE.Item3)
            {
            	int llib = 32;
	            if ( o_VIRT.REFVIRT.TYPE == WebReference120.tTYPE.Item3) { llib = 35; }
	            if ( CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Length <= llib )
	            {
	                o_VIRT.LIBS = new WebReference120.tLIB[1];
	                SetXmlValue( ref  s, CGlobal.ReadIni( "VIREMENT", "IDLIB" , "", fNameIn ) );     
	                o_LIB.IDLIB = s;
	                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ), true );      
	                o_LIB.TXTLIB = s;
	                o_VIRT.LIBS.SetValue( o_LIB , 0);
	            }
	            else
	            {
	                o_VIRT.LIBS = new WebReference120.tLIB[2];
	                SetXmlValue( ref  s, "1" );
	                o_LIB.IDLIB = s;
	                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" ,  "", fNameIn ).Substring( 0,  llib ), true );      
	                o_LIB.TXTLIB = s;
	                o_VIRT.LIBS.SetValue( o_LIB , 0);
	                SetXmlValue( ref s, "2" );
	                o_LIBSUP.IDLIB = s;
	                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( llib ), true );     
	                // The remainder after llib is capped at llib characters, so anything beyond
	                // twice llib is dropped.
	                if (s.Length > llib) s = s.Substring(0, llib);
	                o_LIBSUP.TXTLIB = s;
	                o_VIRT.LIBS.SetValue( o_LIBSUP , 1);
	            }
            }
            else
            {
	            // All other types split into 35-character entries: one up to 35, two up to 70,
	            // three beyond.
	            if ( CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Length <= 35 )
	            {
	                o_VIRT.LIBS = new WebReference120.tLIB[1];
	                SetXmlValue( ref  s, CGlobal.ReadIni( "VIREMENT", "IDLIB" , "", fNameIn ) );     
	                o_LIB.IDLIB = s;
	                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ), true );      
	                o_LIB.TXTLIB = s;
	                o_VIRT.LIBS.SetValue( o_LIB , 0);
	            }
	            else
	            {
	                if ( CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Length <= 70 )
	                {
	                    o_VIRT.LIBS = new WebReference120.tLIB[2];
	                    SetXmlValue( ref  s, "1" );
	                    o_LIB.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( 0,35 ), true );      
	                    o_LIB.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIB, 0);
	                    SetXmlValue( ref s, "2" );
	                    o_LIBSUP.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( 35 ), true );     
	                    if (s.Length >35) s = s.Substring( 0, 35);
	                    o_LIBSUP.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIBSUP, 1);
	                }
	                else
	                {
	                    // Above 70 characters, the third entry takes everything from position 70
	                    // onward, uncapped.
	                    o_VIRT.LIBS = new WebReference120.tLIB[3];
	                    SetXmlValue( ref  s, "1" );
	                    o_LIB.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( 0, 35 ), true );      
	                    o_LIB.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIB, 0);
	                    SetXmlValue( ref  s, "2" );
	                    o_LIBSUP.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring(35, 35 ), true ); 
	
	                    o_LIBSUP.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIBSUP ,1);
	                    SetXmlValue( ref  s, "3" );
	                    o_LIBX.IDLIB = s;
	                    SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "TXTLIB" , "", fNameIn ).Substring( 70 ), true );      
	                    o_LIBX.TXTLIB = s;
	                    o_VIRT.LIBS.SetValue( o_LIBX, 2);
	                }
	            }
            }
            // CATVIR and NATVIR are attached only for Item8, and only when their id text is
            // non-empty.
            if ( o_VIRT.REFVIRT.TYPE == WebReference120.tTYPE.Item8 )
            {
                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "IDCATVIR" , "", fNameIn ) );      
                if ( s != "" && s != null )
                {
                    o_VIRT.REFVIRT.CATVIR = new WebReference120.tCATVIR();
                    o_VIRT.REFVIRT.CATVIR.IDCATVIR = s;
                }
                SetXmlValue( ref s, CGlobal.ReadIni( "VIREMENT", "IDNATVIR" , "", fNameIn ) );      
                if ( s != "" && s != null )
                {
                    o_VIRT.REFVIRT.NATVIR = new WebReference120.tNATVIR();
                    o_VIRT.REFVIRT.NATVIR.IDNATVIR = s;
                }
            }
            System.Xml.Serialization.XmlSerializer ser = new System.Xml.Serialization.XmlSerializer( typeof( WebReference120.tVIREMENT) );
            fNameOut = fNameIn;
            // Replaces a ".txt" ending in any letter case, otherwise appends ".xml" to the full
            // input name.
            if ( fNameOut.ToUpper().EndsWith( ".TXT" ) ) fNameOut = fNameOut.Substring( 0,fNameOut.Length-4 );
            fNameOut += ".xml";
	        // Any existing file with the output name is overwritten, and the UTF-8 output has no
	        // byte-order mark.
	        Stream stream1 = new FileStream(  fNameOut, FileMode.Create );
	        System.Xml.XmlWriter writer = new System.Xml.XmlTextWriter(stream1, new System.Text.UTF8Encoding() );
            ser.Serialize( writer, o_VIRT);
	        writer.Close();
            return fNameOut;
        }
        //-----------------------------------------------------------
       private static void SetStringField( string sField,  string sParam)
        {
            if ( sParam != "" )
            {
                if ( sParam.Length > 32)
                    sField = sParam.Substring( 0 , 32);
                else 
                	sField = sParam;
            }
        }
        //-----------------------------------------------------------
        private static void SetDateField( DateTime sField, string sParam)
        {
            if ( sParam != "" )
            {
                try
                {
                    sField = Convert.ToDateTime( sParam);
                }
                catch
                {
                }
            }
        }
        //-----------------------------------------------------------
        private static void SetDecimalField( decimal sField, string sParam)
        {
            if ( sParam != "" )
            {
                try
                {
                    sField = CGlobal.StringToDecimal( sParam );
                }
                catch
                {
                }
            }
        }
        //----------------------------------------
        static string GetDecimalStr(decimal dParam)
        {
            // decimal.ToString() uses the current culture and keeps the scale, so 150.00m gives
            // "150.00", or "150,00" under a comma-decimal culture.
            return dParam.ToString();
        }
        //----------------------------------------
        public static string GetStringStr(string sParam)
        {
            // Maps null to "" so callers can concatenate or compare the result without a null
            // check.
            if (sParam != null) 
            	return  sParam ;
            else 
            	return "";
        }
        //----------------------
        public static string GetDateTimeStrFromUtc(System.DateTime sParam)
        {
            // Ticks 0 is DateTime.MinValue, the default for an unset date, shown as an empty
            // string. Other values go through ToLocalTime, which treats an Unspecified kind as UTC
            // and so undoes the ToUniversalTime applied when building the XML, then are formatted
            // in the current culture.
            if ( sParam.Ticks == 0 )
                return "";
            else
                return sParam.ToLocalTime().ToString();
        }
        //----------------------
        public static string GetDateTimeStr(System.DateTime sParam)
        {
            // Same empty-string rule for Ticks 0, but the value is formatted as it stands in the
            // current culture, with no time-zone shift.
            if ( sParam.Ticks == 0 )
                return "";
            else
                return sParam.ToString();
        }
    }
}
