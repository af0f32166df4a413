/*
 * Reads a text file laid out as INI sections and turns it into an XML document for one of several
 * generated message types, written next to the input file. Two methods build a tCLOTURE object,
 * one from the WebReference115 types and one from the WebReference120 types, and a third builds a
 * WebReference.tVIREMENT. Each method reads a field with CGlobal.ReadIni, passes it through
 * SetXmlValue into one reused local string, and copies it into the object graph. It then hands the
 * reference block to a SetTxtToRef helper and serializes the whole object with XmlSerializer. It
 * returns the path of the XML file it wrote, and the methods share no state apart from the files
 * they touch.
 */
using System;
using System.Text;
using System.IO;
using System.Xml;
using System.Xml.Serialization;

namespace PmsEdiCdc
{
  public partial class CMain
  {
    /// <summary>
    /// Builds a tCLOTURE from the ORIGINE, DEST and CLOTURE sections of fNameTxt and serializes it
    /// to XML; nothing is written until every field has been read and converted, so a conversion
    /// error leaves no output file.
    /// </summary>
    public static string TxtToClotXml115( string fNameTxt ) {
      // One buffer is reused for every field: SetXmlValue fills it by ref and the next line copies
      // it out, so each read must come immediately before its assignment.
      string value = "";
      WebReference115.tCLOTURE cloture = new WebReference115.tCLOTURE();

      cloture.ORIGINE_CLOT = new WebReference115.tCLOTUREORIGINE_CLOT();
      cloture.ORIGINE_CLOT.CPTO = new WebReference115.tCPT();
      // The ORIGINE and DEST account blocks read the same fifteen keys, BBAN through CodeBic, each
      // with an empty default, so a missing key yields whatever SetXmlValue makes of "".
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "BBAN", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.BBAN = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CBQ", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CBQ = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CGU", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CGU = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CPT", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CPT = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CLERIB", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CLERIB = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "Titulaire", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.Titulaire = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "Nom", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.Nom = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "Adresse", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.Adresse = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CodePays", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CodePays = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "AdresseBq", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.AdresseBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CodePaysBq", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CodePaysBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "NomBq", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.NomBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CPY", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CPY = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CTR", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CTR = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CodeBic", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CodeBic = value;

      // The destination account mirrors the origin block key for key, but it reads the DEST
      // section and lands in DEST_CLOT.CPTDEST.
      cloture.DEST_CLOT = new WebReference115.tCLOTUREDEST_CLOT();
      cloture.DEST_CLOT.CPTDEST = new WebReference115.tCPT();
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "BBAN", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.BBAN = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CBQ", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CBQ = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CGU", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CGU = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CPT", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CPT = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CLERIB", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CLERIB = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "Titulaire", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.Titulaire = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "Nom", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.Nom = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "Adresse", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.Adresse = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CodePays", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CodePays = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "AdresseBq", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.AdresseBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CodePaysBq", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CodePaysBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "NomBq", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.NomBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CPY", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CPY = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CTR", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CTR = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CodeBic", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CodeBic = value;

      SetXmlValue( ref value, CGlobal.ReadIni( "CLOTURE", "DTCREA", "", fNameTxt ) );
      // Convert.ToDateTime throws FormatException on text it cannot parse, so a bad or empty date
      // aborts the conversion here. ToUniversalTime treats an unspecified DateTime as local time
      // and shifts it by the machine's offset before it is stored.
      cloture.DTCREAT = Convert.ToDateTime( value ).ToUniversalTime();
      SetXmlValue( ref value, CGlobal.ReadIni( "CLOTURE", "DTEFFET", "", fNameTxt ) );
      cloture.DTEFFET = Convert.ToDateTime( value ).ToUniversalTime();
      // DEVISE is the only field here with a non-empty default, so a file without that key still
      // gets "EUR".
      SetXmlValue( ref value, CGlobal.ReadIni( "CLOTURE", "DEVISE", "EUR", fNameTxt ) );
      cloture.DEVISE = value;
      // LIBS is left null, and XmlSerializer emits no element for a null array.
      cloture.LIBS = null;

      cloture.REFCLOT = new WebReference115.tREFCLOT();
      // The reference block is filled by a separate helper that reads the same file, so REFCLOT
      // must be allocated before the call.
      SetTxtToRefClot115( fNameTxt, cloture.REFCLOT );

      XmlSerializer serializer = new XmlSerializer( typeof( WebReference115.tCLOTURE ) );
      string fNameXml = fNameTxt;
      // The ".txt" suffix is matched case-insensitively and replaced. For example, "in\clot.TXT"
      // becomes "in\clot.xml", while "in\clot.dat" has no such suffix and becomes
      // "in\clot.dat.xml".
      if ( fNameXml.ToUpper().EndsWith( ".TXT" ) )
        fNameXml = fNameXml.Substring( 0, fNameXml.Length - 4 );
      fNameXml += ".xml";
      // FileMode.Create truncates an existing file of the same name, so rerunning the conversion
      // overwrites the earlier XML.
      Stream stream = new FileStream( fNameXml, FileMode.Create );
      // A parameterless UTF8Encoding writes no byte order mark, so the file starts directly with
      // the XML declaration.
      XmlWriter writer = new XmlTextWriter( stream, new UTF8Encoding() );
      serializer.Serialize( writer, cloture );
      // Closing the XmlTextWriter also closes the underlying FileStream and flushes the serialized
      // document to disk.
      writer.Close();
      return fNameXml;
    }

    /// <summary>
    /// Same conversion as TxtToClotXml115, key for key, but it builds and serializes the
    /// WebReference120 types and delegates REFCLOT to SetTxtToRefClot120.
    /// </summary>
    public static string TxtToClotXml120( string fNameTxt ) {
      string value = "";
      WebReference120.tCLOTURE cloture = new WebReference120.tCLOTURE();

      cloture.ORIGINE_CLOT = new WebReference120.tCLOTUREORIGINE_CLOT();
      cloture.ORIGINE_CLOT.CPTO = new WebReference120.tCPT();
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "BBAN", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.BBAN = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CBQ", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CBQ = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CGU", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CGU = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CPT", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CPT = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CLERIB", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CLERIB = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "Titulaire", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.Titulaire = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "Nom", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.Nom = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "Adresse", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.Adresse = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CodePays", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CodePays = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "AdresseBq", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.AdresseBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CodePaysBq", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CodePaysBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "NomBq", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.NomBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CPY", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CPY = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CTR", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CTR = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CodeBic", "", fNameTxt ) );
      cloture.ORIGINE_CLOT.CPTO.CodeBic = value;

      cloture.DEST_CLOT = new WebReference120.tCLOTUREDEST_CLOT();
      cloture.DEST_CLOT.CPTDEST = new WebReference120.tCPT();
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "BBAN", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.BBAN = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CBQ", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CBQ = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CGU", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CGU = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CPT", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CPT = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CLERIB", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CLERIB = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "Titulaire", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.Titulaire = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "Nom", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.Nom = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "Adresse", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.Adresse = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CodePays", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CodePays = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "AdresseBq", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.AdresseBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CodePaysBq", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CodePaysBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "NomBq", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.NomBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CPY", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CPY = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CTR", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CTR = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "DEST", "CodeBic", "", fNameTxt ) );
      cloture.DEST_CLOT.CPTDEST.CodeBic = value;

      SetXmlValue( ref value, CGlobal.ReadIni( "CLOTURE", "DTCREA", "", fNameTxt ) );
      // As in the 115 variant, both dates are converted to UTC before storage, which TxtToVrtXml84
      // does not do.
      cloture.DTCREAT = Convert.ToDateTime( value ).ToUniversalTime();
      SetXmlValue( ref value, CGlobal.ReadIni( "CLOTURE", "DTEFFET", "", fNameTxt ) );
      cloture.DTEFFET = Convert.ToDateTime( value ).ToUniversalTime();
      SetXmlValue( ref value, CGlobal.ReadIni( "CLOTURE", "DEVISE", "EUR", fNameTxt ) );
      cloture.DEVISE = value;
      cloture.LIBS = null;

      cloture.REFCLOT = new WebReference120.tREFCLOT();
      // The reference block comes from the 120-specific helper, which must match the
      // WebReference120.tREFCLOT type allocated just above.
      SetTxtToRefClot120( fNameTxt, cloture.REFCLOT );

      XmlSerializer serializer = new XmlSerializer( typeof( WebReference120.tCLOTURE ) );
      string fNameXml = fNameTxt;
      if ( fNameXml.ToUpper().EndsWith( ".TXT" ) )
        fNameXml = fNameXml.Substring( 0, fNameXml.Length - 4 );
      fNameXml += ".xml";
      Stream stream = new FileStream( fNameXml, FileMode.Create );
      XmlWriter writer = new XmlTextWriter( stream, new UTF8Encoding() );
      serializer.Serialize( writer, cloture );
      writer.Close();
      return fNameXml;
    }

    /// <summary>
    /// Builds a tVIREMENT with one origin account, one or more destination accounts and one or two
    /// label lines, then serializes it to "&lt;input without .txt&gt;.xml" and returns that path.
    /// </summary>
    public static string TxtToVrtXml84( string fNameIn ) {
      WebReference.tVIREMENT virement = new WebReference.tVIREMENT();
      WebReference.tLIB lib1 = new WebReference.tLIB();
      WebReference.tLIB lib2 = new WebReference.tLIB();
      string fNameXml = "";
      int nbDest = 0;
      string value = "";

      SetXmlValue( ref value, CGlobal.ReadIni( "VIREMENT", "DTCREA", "", fNameIn ) );
      // Unlike the tCLOTURE methods, the dates here are stored exactly as parsed, with no UTC
      // conversion; an unparseable value throws before any file is written.
      virement.DTCREAT = Convert.ToDateTime( value );
      SetXmlValue( ref value, CGlobal.ReadIni( "VIREMENT", "DTEFFET", "", fNameIn ) );
      virement.DTEFFET = Convert.ToDateTime( value );
      SetXmlValue( ref value, CGlobal.ReadIni( "VIREMENT", "DEVISE", "EUR", fNameIn ) );
      virement.DEVISE = value;

      virement.ORIGINE = new WebReference.tVIREMENTORIGINE();
      // The origin account reads no BBAN key; only the destination fields and the keys listed here
      // are copied.
      virement.ORIGINE.CPTO = new WebReference.tCPT();
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CBQ", "", fNameIn ) );
      virement.ORIGINE.CPTO.CBQ = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CGU", "", fNameIn ) );
      virement.ORIGINE.CPTO.CGU = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CPT", "", fNameIn ) );
      virement.ORIGINE.CPTO.CPT = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CLERIB", "", fNameIn ) );
      virement.ORIGINE.CPTO.CLERIB = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "Titulaire", "", fNameIn ) );
      virement.ORIGINE.CPTO.Titulaire = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "VIREMENT", "MNT", "", fNameIn ) );
      // MNTO starts from the VIREMENT section's MNT value and is later increased by every
      // destination amount, so it does not simply hold MNT.
      virement.ORIGINE.MNTO = CGlobal.StringToDecimal( value );
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "Nom", "", fNameIn ) );
      virement.ORIGINE.CPTO.Nom = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "Adresse", "", fNameIn ) );
      virement.ORIGINE.CPTO.Adresse = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CodePays", "", fNameIn ) );
      virement.ORIGINE.CPTO.CodePays = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "AdresseBq", "", fNameIn ) );
      virement.ORIGINE.CPTO.AdresseBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CodePaysBq", "", fNameIn ) );
      virement.ORIGINE.CPTO.CodePaysBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "NomBq", "", fNameIn ) );
      virement.ORIGINE.CPTO.NomBq = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CPY", "", fNameIn ) );
      virement.ORIGINE.CPTO.CPY = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CTR", "", fNameIn ) );
      virement.ORIGINE.CPTO.CTR = value;
      SetXmlValue( ref value, CGlobal.ReadIni( "ORIGINE", "CodeBic", "", fNameIn ) );
      virement.ORIGINE.CPTO.CodeBic = value;

      virement.REFVIRT = new WebReference.tREFVIRT();
      SetTxtToRefVirt84( fNameIn, virement.REFVIRT );
      // When the helper sets the reference type to Item6, the Titulaire read from ORIGINE is
      // replaced by IDCLT and NOMCLT joined with a space. For example, IDCLT "42" and NOMCLT "ABC"
      // give "42 ABC".
      if ( virement.REFVIRT.TYPE == WebReference.tREFVIRTTYPE.Item6 ) {
        string titulaire = virement.REFVIRT.IDCLT + " " + virement.REFVIRT.NOMCLT;
        SetXmlValue( ref value, titulaire );
        virement.ORIGINE.CPTO.Titulaire = value;
      }

      // A missing, empty or non-numeric NDEST makes Convert.ToInt32 throw, and the empty catch
      // leaves nbDest at 0.
      try {
        nbDest = Convert.ToInt32( CGlobal.ReadIni( "VIREMENT", "NDEST", "", fNameIn ) );
      } catch {
      }
      string section = "";
      // A count of 0 means there is a single destination stored in the plain "DEST" section. Any
      // positive count reads numbered sections starting at "DEST1".
      if ( nbDest == 0 ) {
        section = "DEST";
        nbDest = 1;
      } else {
        section = "DEST1";
      }

      // A negative NDEST reaches this allocation unchanged, and creating an array with a negative
      // size throws OverflowException.
      virement.LIDEST = new WebReference.tVIREMENTDEST[nbDest];
      for ( int i = 0; i < nbDest; i++ ) {
        virement.LIDEST[i] = new WebReference.tVIREMENTDEST();
        virement.LIDEST[i].CPTDEST = new WebReference.tCPT();
        SetXmlValue( ref value, CGlobal.ReadIni( section, "CBQ", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.CBQ = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "CGU", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.CGU = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "CPT", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.CPT = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "CLERIB", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.CLERIB = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "Titulaire", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.Titulaire = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "Nom", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.Nom = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "Adresse", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.Adresse = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "CodePays", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.CodePays = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "AdresseBq", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.AdresseBq = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "CodePaysBq", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.CodePaysBq = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "NomBq", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.NomBq = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "CPY", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.CPY = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "CTR", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.CTR = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "CodeBic", "", fNameIn ) );
        virement.LIDEST[i].CPTDEST.CodeBic = value;
        SetXmlValue( ref value, CGlobal.ReadIni( section, "MNTDEST", "", fNameIn ) );
        virement.LIDEST[i].MNTDEST = CGlobal.StringToDecimal( value );
        // Each destination amount is added to MNTO. For example, MNT 100 with destination amounts
        // 10 and 5 gives MNTO 115, and MNT 0 with the same destinations gives 15.
        virement.ORIGINE.MNTO = virement.ORIGINE.MNTO + virement.LIDEST[i].MNTDEST;
        // The section for the next pass is set at the end of the loop body. With NDEST 3, the
        // passes read DEST1, DEST2 and DEST3; in the single "DEST" case the "DEST2" it sets is
        // never read.
        section = "DEST" + Convert.ToString( i + 2 );
      }

      // A label of up to 32 characters becomes one tLIB that keeps the IDLIB read from the file. A
      // longer label is split into two entries numbered "1" and "2", and the file's IDLIB is
      // ignored.
      if ( CGlobal.ReadIni( "VIREMENT", "TXTLIB", "", fNameIn ).Length <= 32 ) {
        virement.LIBS = new WebReference.tLIB[1];
        SetXmlValue( ref value, CGlobal.ReadIni( "VIREMENT", "IDLIB", "", fNameIn ) );
        lib1.IDLIB = value;
        SetXmlValue( ref value, CGlobal.ReadIni( "VIREMENT", "TXTLIB", "", fNameIn ) );
        lib1.TXTLIB = value;
        virement.LIBS[0] = lib1;
      } else {
        virement.LIBS = new WebReference.tLIB[2];
        SetXmlValue( ref value, "1" );
        lib1.IDLIB = value;
        // The first entry takes characters 0–31 of the raw TXTLIB. The length test above also ran
        // on the raw text, before SetXmlValue.
        SetXmlValue( ref value, CGlobal.ReadIni( "VIREMENT", "TXTLIB", "", fNameIn ).Substring( 0, 32 ) );
        lib1.TXTLIB = value;
        virement.LIBS[0] = lib1;
        SetXmlValue( ref value, "2" );
        lib2.IDLIB = value;
        // The second entry takes the rest from character 32 and is cut to 32 characters after
        // SetXmlValue. For example, a 70-character label fills lib1 with characters 0–31 and lib2
        // with 32–63, and the last 6 are dropped.
        SetXmlValue( ref value, CGlobal.ReadIni( "VIREMENT", "TXTLIB", "", fNameIn ).Substring( 32 ) );
        if ( value.Length > 32 )
          value = value.Substring( 0, 32 );
        lib2.TXTLIB = value;
        virement.LIBS[1] = lib2;
      }

      // Output naming and writing follow the same rules as the tCLOTURE methods: the ".txt" suffix
      // is replaced, an existing file is overwritten, the file is UTF-8 without BOM, and closing
      // the writer closes the stream.
      XmlSerializer serializer = new XmlSerializer( typeof( WebReference.tVIREMENT ) );
      fNameXml = fNameIn;
      if ( fNameXml.ToUpper().EndsWith( ".TXT" ) )
        fNameXml = fNameXml.Substring( 0, fNameXml.Length - 4 );
      fNameXml += ".xml";
      Stream stream = new FileStream( fNameXml, FileMode.Create );
      XmlWriter writer = new XmlTextWriter( stream, new UTF8Encoding() );
      serializer.Serialize( writer, virement );
      writer.Close();
      return fNameXml;
    }
  }
}
