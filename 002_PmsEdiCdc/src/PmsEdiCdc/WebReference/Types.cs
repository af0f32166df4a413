// CDC EDI notarial web services, version 8.4: the data types and enumerations used by the callers, in the form of the generated proxies; after the 8.x contract (003_ServiceReal/src types.vb, EDIcdc.vb, avopere.Types.vb, Reference1.vb).

namespace PmsEdiCdc.WebReference {
    using System.Xml.Serialization;
    

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Xml.Serialization.XmlRootAttribute("ENTETE", Namespace="elements.schema.notaire.edi.icdc.fr", IsNullable=false)]
    public partial class tENTETE : System.Web.Services.Protocols.SoapHeader {
        
        private string idVersionClientField;
        
        private string idOpRealField;
        
        public string IdVersionClient {
            get {
                return this.idVersionClientField;
            }
            set {
                this.idVersionClientField = value;
            }
        }
        
        public string IdOpReal {
            get {
                return this.idOpRealField;
            }
            set {
                this.idOpRealField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tCPT {
        
        private string cPYField;
        
        private string cTRField;
        
        private string cBQField;
        
        private string cGUField;
        
        private string cPTField;
        
        private string cLERIBField;
        
        private string nomField;
        
        private string adresseField;
        
        private string codePaysField;
        
        private string nomBqField;
        
        private string adresseBqField;
        
        private string codePaysBqField;
        
        private string codeBicField;
        
        private string titulaireField;
        
        public string CPY {
            get {
                return this.cPYField;
            }
            set {
                this.cPYField = value;
            }
        }
        
        public string CTR {
            get {
                return this.cTRField;
            }
            set {
                this.cTRField = value;
            }
        }
        
        public string CBQ {
            get {
                return this.cBQField;
            }
            set {
                this.cBQField = value;
            }
        }
        
        public string CGU {
            get {
                return this.cGUField;
            }
            set {
                this.cGUField = value;
            }
        }
        
        public string CPT {
            get {
                return this.cPTField;
            }
            set {
                this.cPTField = value;
            }
        }
        
        public string CLERIB {
            get {
                return this.cLERIBField;
            }
            set {
                this.cLERIBField = value;
            }
        }
        
        public string Nom {
            get {
                return this.nomField;
            }
            set {
                this.nomField = value;
            }
        }
        
        public string Adresse {
            get {
                return this.adresseField;
            }
            set {
                this.adresseField = value;
            }
        }
        
        public string CodePays {
            get {
                return this.codePaysField;
            }
            set {
                this.codePaysField = value;
            }
        }
        
        public string NomBq {
            get {
                return this.nomBqField;
            }
            set {
                this.nomBqField = value;
            }
        }
        
        public string AdresseBq {
            get {
                return this.adresseBqField;
            }
            set {
                this.adresseBqField = value;
            }
        }
        
        public string CodePaysBq {
            get {
                return this.codePaysBqField;
            }
            set {
                this.codePaysBqField = value;
            }
        }
        
        public string CodeBic {
            get {
                return this.codeBicField;
            }
            set {
                this.codeBicField = value;
            }
        }
        
        public string Titulaire {
            get {
                return this.titulaireField;
            }
            set {
                this.titulaireField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tVIREMENTDEST {
        
        private tCPT cPTDESTField;
        
        private decimal mNTDESTField;
        
        public tCPT CPTDEST {
            get {
                return this.cPTDESTField;
            }
            set {
                this.cPTDESTField = value;
            }
        }
        
        public decimal MNTDEST {
            get {
                return this.mNTDESTField;
            }
            set {
                this.mNTDESTField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tVIREMENTORIGINE {
        
        private tCPT cPTOField;
        
        private decimal mNTOField;
        
        public tCPT CPTO {
            get {
                return this.cPTOField;
            }
            set {
                this.cPTOField = value;
            }
        }
        
        public decimal MNTO {
            get {
                return this.mNTOField;
            }
            set {
                this.mNTOField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tVIREMENT {
        
        private System.DateTime dTCREATField;
        
        private System.DateTime dTEFFETField;
        
        private string dEVISEField;
        
        private tVIREMENTORIGINE oRIGINEField;
        
        private tREFVIRT rEFVIRTField;
        
        private tVIREMENTDEST[] lIDESTField;
        
        private tLIB[] lIBSField;
        
        public System.DateTime DTCREAT {
            get {
                return this.dTCREATField;
            }
            set {
                this.dTCREATField = value;
            }
        }
        
        public System.DateTime DTEFFET {
            get {
                return this.dTEFFETField;
            }
            set {
                this.dTEFFETField = value;
            }
        }
        
        public string DEVISE {
            get {
                return this.dEVISEField;
            }
            set {
                this.dEVISEField = value;
            }
        }
        
        public tVIREMENTORIGINE ORIGINE {
            get {
                return this.oRIGINEField;
            }
            set {
                this.oRIGINEField = value;
            }
        }
        
        public tREFVIRT REFVIRT {
            get {
                return this.rEFVIRTField;
            }
            set {
                this.rEFVIRTField = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayItemAttribute("DEST", IsNullable=false)]
        public tVIREMENTDEST[] LIDEST {
            get {
                return this.lIDESTField;
            }
            set {
                this.lIDESTField = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayItemAttribute("LIB", IsNullable=false)]
        public tLIB[] LIBS {
            get {
                return this.lIBSField;
            }
            set {
                this.lIBSField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRT {
        
        private tREFVIRTVALID[] vALIDSField;
        
        private string iDCLTField;
        
        private string nOMCLTField;
        
        private tREFVIRTTYPE tYPEField;
        
        private tREFVIRTETAT eTATField;
        
        private bool eTATFieldSpecified;
        
        private tREFVIRTCODE cODEField;
        
        private tREFVIRTAFF aFFField;
        
        [System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable=false)]
        public tREFVIRTVALID[] VALIDS {
            get {
                return this.vALIDSField;
            }
            set {
                this.vALIDSField = value;
            }
        }
        
        public string IDCLT {
            get {
                return this.iDCLTField;
            }
            set {
                this.iDCLTField = value;
            }
        }
        
        public string NOMCLT {
            get {
                return this.nOMCLTField;
            }
            set {
                this.nOMCLTField = value;
            }
        }
        
        public tREFVIRTTYPE TYPE {
            get {
                return this.tYPEField;
            }
            set {
                this.tYPEField = value;
            }
        }
        
        public tREFVIRTETAT ETAT {
            get {
                return this.eTATField;
            }
            set {
                this.eTATField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool ETATSpecified {
            get {
                return this.eTATFieldSpecified;
            }
            set {
                this.eTATFieldSpecified = value;
            }
        }
        
        public tREFVIRTCODE CODE {
            get {
                return this.cODEField;
            }
            set {
                this.cODEField = value;
            }
        }
        
        public tREFVIRTAFF AFF {
            get {
                return this.aFFField;
            }
            set {
                this.aFFField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRTVALID {
        
        private string iDVALField;
        
        private string nOMVALField;
        
        private string pREVALField;
        
        public string IDVAL {
            get {
                return this.iDVALField;
            }
            set {
                this.iDVALField = value;
            }
        }
        
        public string NOMVAL {
            get {
                return this.nOMVALField;
            }
            set {
                this.nOMVALField = value;
            }
        }
        
        public string PREVAL {
            get {
                return this.pREVALField;
            }
            set {
                this.pREVALField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRTCODE {
        
        private string rEFCLTField;
        
        private string rEFEDIField;
        
        private System.DateTime dTEDIField;
        
        private bool dTEDIFieldSpecified;
        
        private string rEFTCField;
        
        private System.DateTime dTTCField;
        
        private bool dTTCFieldSpecified;
        
        private tREFVIRTCODECLEEXT[] rEFEXTField;
        
        public string REFCLT {
            get {
                return this.rEFCLTField;
            }
            set {
                this.rEFCLTField = value;
            }
        }
        
        public string REFEDI {
            get {
                return this.rEFEDIField;
            }
            set {
                this.rEFEDIField = value;
            }
        }
        
        public System.DateTime DTEDI {
            get {
                return this.dTEDIField;
            }
            set {
                this.dTEDIField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DTEDISpecified {
            get {
                return this.dTEDIFieldSpecified;
            }
            set {
                this.dTEDIFieldSpecified = value;
            }
        }
        
        public string REFTC {
            get {
                return this.rEFTCField;
            }
            set {
                this.rEFTCField = value;
            }
        }
        
        public System.DateTime DTTC {
            get {
                return this.dTTCField;
            }
            set {
                this.dTTCField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DTTCSpecified {
            get {
                return this.dTTCFieldSpecified;
            }
            set {
                this.dTTCFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayItemAttribute("CLEEXT", IsNullable=false)]
        public tREFVIRTCODECLEEXT[] REFEXT {
            get {
                return this.rEFEXTField;
            }
            set {
                this.rEFEXTField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRTCODECLEEXT {
        
        private string nOMCLEEXTField;
        
        private string vCLEEXTField;
        
        public string NOMCLEEXT {
            get {
                return this.nOMCLEEXTField;
            }
            set {
                this.nOMCLEEXTField = value;
            }
        }
        
        public string VCLEEXT {
            get {
                return this.vCLEEXTField;
            }
            set {
                this.vCLEEXTField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRTAFF {
        
        private string iDAFFField;
        
        private string nOMAFFField;
        
        public string IDAFF {
            get {
                return this.iDAFFField;
            }
            set {
                this.iDAFFField = value;
            }
        }
        
        public string NOMAFF {
            get {
                return this.nOMAFFField;
            }
            set {
                this.nOMAFFField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tDEM {
        
        private tDEMINFODEM iNFODEMField;
        
        private tDEMCLEDEM[] rEFDEMField;
        
        public tDEMINFODEM INFODEM {
            get {
                return this.iNFODEMField;
            }
            set {
                this.iNFODEMField = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayItemAttribute("CLEDEM", IsNullable=false)]
        public tDEMCLEDEM[] REFDEM {
            get {
                return this.rEFDEMField;
            }
            set {
                this.rEFDEMField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tDEMINFODEM {
        
        private tDEMINFODEMTYPEDEM tYPEDEMField;
        
        private tDEMINFODEMIDDEM iDDEMField;
        
        public tDEMINFODEMTYPEDEM TYPEDEM {
            get {
                return this.tYPEDEMField;
            }
            set {
                this.tYPEDEMField = value;
            }
        }
        
        public tDEMINFODEMIDDEM IDDEM {
            get {
                return this.iDDEMField;
            }
            set {
                this.iDDEMField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tDEMCLEDEM {
        
        private string nOMCLEDEMField;
        
        private tDEMCLEDEMTYPECLEDEM tYPECLEDEMField;
        
        private tDEMCLEDEMVCLEDEM vCLEDEMField;
        
        public string NOMCLEDEM {
            get {
                return this.nOMCLEDEMField;
            }
            set {
                this.nOMCLEDEMField = value;
            }
        }
        
        public tDEMCLEDEMTYPECLEDEM TYPECLEDEM {
            get {
                return this.tYPECLEDEMField;
            }
            set {
                this.tYPECLEDEMField = value;
            }
        }
        
        public tDEMCLEDEMVCLEDEM VCLEDEM {
            get {
                return this.vCLEDEMField;
            }
            set {
                this.vCLEDEMField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tDEMCLEDEMVCLEDEM {
        
        private System.DateTime dTDEBField;
        
        private bool dTDEBFieldSpecified;
        
        private System.DateTime dTFINField;
        
        private bool dTFINFieldSpecified;
        
        private tCPT cPTEField;
        
        private string dEVISEField;
        
        private tREFVIRT rEFVIRTField;
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTDEB {
            get {
                return this.dTDEBField;
            }
            set {
                this.dTDEBField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DTDEBSpecified {
            get {
                return this.dTDEBFieldSpecified;
            }
            set {
                this.dTDEBFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTFIN {
            get {
                return this.dTFINField;
            }
            set {
                this.dTFINField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DTFINSpecified {
            get {
                return this.dTFINFieldSpecified;
            }
            set {
                this.dTFINFieldSpecified = value;
            }
        }
        
        public tCPT CPTE {
            get {
                return this.cPTEField;
            }
            set {
                this.cPTEField = value;
            }
        }
        
        public string DEVISE {
            get {
                return this.dEVISEField;
            }
            set {
                this.dEVISEField = value;
            }
        }
        
        public tREFVIRT REFVIRT {
            get {
                return this.rEFVIRTField;
            }
            set {
                this.rEFVIRTField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tEXTRAIT {
        
        private System.DateTime tIMESTAMPField;
        
        private System.DateTime dTDEBField;
        
        private System.DateTime dTFINField;
        
        private string dEVISEField;
        
        private decimal sOLDEDEBField;
        
        private decimal sOLDEFINField;
        
        private string nBOPEField;
        
        private tCPT cPTRELField;
        
        private tEXTRAITLIGNE[] lIGNESField;
        
        public System.DateTime TIMESTAMP {
            get {
                return this.tIMESTAMPField;
            }
            set {
                this.tIMESTAMPField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTDEB {
            get {
                return this.dTDEBField;
            }
            set {
                this.dTDEBField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTFIN {
            get {
                return this.dTFINField;
            }
            set {
                this.dTFINField = value;
            }
        }
        
        public string DEVISE {
            get {
                return this.dEVISEField;
            }
            set {
                this.dEVISEField = value;
            }
        }
        
        public decimal SOLDEDEB {
            get {
                return this.sOLDEDEBField;
            }
            set {
                this.sOLDEDEBField = value;
            }
        }
        
        public decimal SOLDEFIN {
            get {
                return this.sOLDEFINField;
            }
            set {
                this.sOLDEFINField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="nonNegativeInteger")]
        public string NBOPE {
            get {
                return this.nBOPEField;
            }
            set {
                this.nBOPEField = value;
            }
        }
        
        public tCPT CPTREL {
            get {
                return this.cPTRELField;
            }
            set {
                this.cPTRELField = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayItemAttribute("LIGNE", IsNullable=false)]
        public tEXTRAITLIGNE[] LIGNES {
            get {
                return this.lIGNESField;
            }
            set {
                this.lIGNESField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tLIB {
        
        private string iDLIBField;
        
        private string tXTLIBField;
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string IDLIB {
            get {
                return this.iDLIBField;
            }
            set {
                this.iDLIBField = value;
            }
        }
        
        public string TXTLIB {
            get {
                return this.tXTLIBField;
            }
            set {
                this.tXTLIBField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tMSG {
        
        private tMSGINFOMSG[] iNFOMSGField;
        
        private tMSGCLEMSG[] rEFMSGField;
        
        [System.Xml.Serialization.XmlElementAttribute("INFOMSG")]
        public tMSGINFOMSG[] INFOMSG {
            get {
                return this.iNFOMSGField;
            }
            set {
                this.iNFOMSGField = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayItemAttribute("CLEMSG", IsNullable=false)]
        public tMSGCLEMSG[] REFMSG {
            get {
                return this.rEFMSGField;
            }
            set {
                this.rEFMSGField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tMSGINFOMSG {
        
        private tMSGINFOMSGTYPEMSG tYPEMSGField;
        
        private string iDMSGField;
        
        private string lIBMSGField;
        
        private string cPLMSGField;
        
        public tMSGINFOMSGTYPEMSG TYPEMSG {
            get {
                return this.tYPEMSGField;
            }
            set {
                this.tYPEMSGField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string IDMSG {
            get {
                return this.iDMSGField;
            }
            set {
                this.iDMSGField = value;
            }
        }
        
        public string LIBMSG {
            get {
                return this.lIBMSGField;
            }
            set {
                this.lIBMSGField = value;
            }
        }
        
        public string CPLMSG {
            get {
                return this.cPLMSGField;
            }
            set {
                this.cPLMSGField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tMSGCLEMSG {
        
        private string nOMCLEMSGField;
        
        private tMSGCLEMSGTYPECLEMSG tYPECLEMSGField;
        
        private tMSGCLEMSGVCLEMSG vCLEMSGField;
        
        public string NOMCLEMSG {
            get {
                return this.nOMCLEMSGField;
            }
            set {
                this.nOMCLEMSGField = value;
            }
        }
        
        public tMSGCLEMSGTYPECLEMSG TYPECLEMSG {
            get {
                return this.tYPECLEMSGField;
            }
            set {
                this.tYPECLEMSGField = value;
            }
        }
        
        public tMSGCLEMSGVCLEMSG VCLEMSG {
            get {
                return this.vCLEMSGField;
            }
            set {
                this.vCLEMSGField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tMSGCLEMSGVCLEMSG {
        
        private string entierField;
        
        private string chaineField;
        
        private tREFVIRT rEFVIRTField;
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string Entier {
            get {
                return this.entierField;
            }
            set {
                this.entierField = value;
            }
        }
        
        public string Chaine {
            get {
                return this.chaineField;
            }
            set {
                this.chaineField = value;
            }
        }
        
        public tREFVIRT REFVIRT {
            get {
                return this.rEFVIRTField;
            }
            set {
                this.rEFVIRTField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tAVOPERE {
        
        private tVIREMENT vIREMENTField;
        
        private tMSG[] mSGField;
        
        public tVIREMENT VIREMENT {
            get {
                return this.vIREMENTField;
            }
            set {
                this.vIREMENTField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("MSG")]
        public tMSG[] MSG {
            get {
                return this.mSGField;
            }
            set {
                this.mSGField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tEXTRAITLIGNE {
        
        private string cOPIField;
        
        private string cOPIBQField;
        
        private string cOMREJField;
        
        private string nUMECRField;
        
        private string iEXOCPTField;
        
        private string iINDISPField;
        
        private System.DateTime dTECRField;
        
        private System.DateTime dTVALField;
        
        private tEXTRAITLIGNESENS sENSField;
        
        private decimal mNTField;
        
        private string dEVISEField;
        
        private tLIB[] lIBSField;
        
        public string COPI {
            get {
                return this.cOPIField;
            }
            set {
                this.cOPIField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string COPIBQ {
            get {
                return this.cOPIBQField;
            }
            set {
                this.cOPIBQField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string COMREJ {
            get {
                return this.cOMREJField;
            }
            set {
                this.cOMREJField = value;
            }
        }
        
        public string NUMECR {
            get {
                return this.nUMECRField;
            }
            set {
                this.nUMECRField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string IEXOCPT {
            get {
                return this.iEXOCPTField;
            }
            set {
                this.iEXOCPTField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string IINDISP {
            get {
                return this.iINDISPField;
            }
            set {
                this.iINDISPField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTECR {
            get {
                return this.dTECRField;
            }
            set {
                this.dTECRField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTVAL {
            get {
                return this.dTVALField;
            }
            set {
                this.dTVALField = value;
            }
        }
        
        public tEXTRAITLIGNESENS SENS {
            get {
                return this.sENSField;
            }
            set {
                this.sENSField = value;
            }
        }
        
        public decimal MNT {
            get {
                return this.mNTField;
            }
            set {
                this.mNTField = value;
            }
        }
        
        public string DEVISE {
            get {
                return this.dEVISEField;
            }
            set {
                this.dEVISEField = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayItemAttribute("LIB", IsNullable=false)]
        public tLIB[] LIBS {
            get {
                return this.lIBSField;
            }
            set {
                this.lIBSField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tREFVIRTTYPE {
        
        [System.Xml.Serialization.XmlEnumAttribute("1")]
        Item1,
        
        [System.Xml.Serialization.XmlEnumAttribute("2")]
        Item2,
        
        [System.Xml.Serialization.XmlEnumAttribute("3")]
        Item3,
        
        [System.Xml.Serialization.XmlEnumAttribute("4")]
        Item4,
        
        [System.Xml.Serialization.XmlEnumAttribute("5")]
        Item5,
        
        [System.Xml.Serialization.XmlEnumAttribute("6")]
        Item6,
        
        [System.Xml.Serialization.XmlEnumAttribute("7")]
        Item7,
        
        [System.Xml.Serialization.XmlEnumAttribute("8")]
        Item8,
        
        [System.Xml.Serialization.XmlEnumAttribute("9")]
        Item9,
        
        [System.Xml.Serialization.XmlEnumAttribute("10")]
        Item10,
        
        [System.Xml.Serialization.XmlEnumAttribute("11")]
        Item11
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tREFVIRTETAT {
        
        OK,
        
        KO,
        
        BA,
        
        AT
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tDEMINFODEMTYPEDEM {
        
        HAB,
        
        AO,
        
        ECP,
        
        EC
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tDEMINFODEMIDDEM {
        
        [System.Xml.Serialization.XmlEnumAttribute("10")]
        Item10,
        
        [System.Xml.Serialization.XmlEnumAttribute("30")]
        Item30,
        
        [System.Xml.Serialization.XmlEnumAttribute("50")]
        Item50,
        
        [System.Xml.Serialization.XmlEnumAttribute("60")]
        Item60
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tDEMCLEDEMTYPECLEDEM {
        
        Date,
        
        Compte,
        
        Devise,
        
        RefVirement
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tMSGINFOMSGTYPEMSG {
        
        ERR,
        
        ARV,
        
        HAB,
        
        AO
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tMSGCLEMSGTYPECLEMSG {
        
        Integer,
        
        Alphanumerique,
        
        Complexe
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tEXTRAITLIGNESENS {
        
        D,
        
        C
    }
}
