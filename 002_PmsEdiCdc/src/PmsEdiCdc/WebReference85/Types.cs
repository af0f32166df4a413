// CDC EDI notarial web services, version 8.5: the data types and enumerations used by the callers, in the form of the generated proxies; after the 8.x contract (003_ServiceReal/src types.vb, EDIcdc.vb, avopere.Types.vb, Reference1.vb).

namespace PmsEdiCdc.WebReference85 {
    using System.Xml.Serialization;
    

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Xml.Serialization.XmlRootAttribute("ENTETE", Namespace="elements.schema.notaire.edi.icdc.fr", IsNullable=false)]
    public partial class tENTETE : System.Web.Services.Protocols.SoapHeader {
        
        private string idVersionClientField;
        
        private string idOpRealField;
        
        /// <remarks/>
        public string IdVersionClient {
            get {
                return this.idVersionClientField;
            }
            set {
                this.idVersionClientField = value;
            }
        }
        
        /// <remarks/>
        public string IdOpReal {
            get {
                return this.idOpRealField;
            }
            set {
                this.idOpRealField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tCPT {
        
        private string cPYField;
        
        private string cTRField;
        
        private string bBANField;
        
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
        
        /// <remarks/>
        public string CPY {
            get {
                return this.cPYField;
            }
            set {
                this.cPYField = value;
            }
        }
        
        /// <remarks/>
        public string CTR {
            get {
                return this.cTRField;
            }
            set {
                this.cTRField = value;
            }
        }
        
        /// <remarks/>
        public string BBAN {
            get {
                return this.bBANField;
            }
            set {
                this.bBANField = value;
            }
        }
        
        /// <remarks/>
        public string CBQ {
            get {
                return this.cBQField;
            }
            set {
                this.cBQField = value;
            }
        }
        
        /// <remarks/>
        public string CGU {
            get {
                return this.cGUField;
            }
            set {
                this.cGUField = value;
            }
        }
        
        /// <remarks/>
        public string CPT {
            get {
                return this.cPTField;
            }
            set {
                this.cPTField = value;
            }
        }
        
        /// <remarks/>
        public string CLERIB {
            get {
                return this.cLERIBField;
            }
            set {
                this.cLERIBField = value;
            }
        }
        
        /// <remarks/>
        public string Nom {
            get {
                return this.nomField;
            }
            set {
                this.nomField = value;
            }
        }
        
        /// <remarks/>
        public string Adresse {
            get {
                return this.adresseField;
            }
            set {
                this.adresseField = value;
            }
        }
        
        /// <remarks/>
        public string CodePays {
            get {
                return this.codePaysField;
            }
            set {
                this.codePaysField = value;
            }
        }
        
        /// <remarks/>
        public string NomBq {
            get {
                return this.nomBqField;
            }
            set {
                this.nomBqField = value;
            }
        }
        
        /// <remarks/>
        public string AdresseBq {
            get {
                return this.adresseBqField;
            }
            set {
                this.adresseBqField = value;
            }
        }
        
        /// <remarks/>
        public string CodePaysBq {
            get {
                return this.codePaysBqField;
            }
            set {
                this.codePaysBqField = value;
            }
        }
        
        /// <remarks/>
        public string CodeBic {
            get {
                return this.codeBicField;
            }
            set {
                this.codeBicField = value;
            }
        }
        
        /// <remarks/>
        public string Titulaire {
            get {
                return this.titulaireField;
            }
            set {
                this.titulaireField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tVIREMENTDEST {
        
        private tCPT cPTDESTField;
        
        private decimal mNTDESTField;
        
        /// <remarks/>
        public tCPT CPTDEST {
            get {
                return this.cPTDESTField;
            }
            set {
                this.cPTDESTField = value;
            }
        }
        
        /// <remarks/>
        public decimal MNTDEST {
            get {
                return this.mNTDESTField;
            }
            set {
                this.mNTDESTField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tVIREMENTORIGINE {
        
        private tCPT cPTOField;
        
        private decimal mNTOField;
        
        /// <remarks/>
        public tCPT CPTO {
            get {
                return this.cPTOField;
            }
            set {
                this.cPTOField = value;
            }
        }
        
        /// <remarks/>
        public decimal MNTO {
            get {
                return this.mNTOField;
            }
            set {
                this.mNTOField = value;
            }
        }
    }
    
    /// <remarks/>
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
        
        /// <remarks/>
        public System.DateTime DTCREAT {
            get {
                return this.dTCREATField;
            }
            set {
                this.dTCREATField = value;
            }
        }
        
        /// <remarks/>
        public System.DateTime DTEFFET {
            get {
                return this.dTEFFETField;
            }
            set {
                this.dTEFFETField = value;
            }
        }
        
        /// <remarks/>
        public string DEVISE {
            get {
                return this.dEVISEField;
            }
            set {
                this.dEVISEField = value;
            }
        }
        
        /// <remarks/>
        public tVIREMENTORIGINE ORIGINE {
            get {
                return this.oRIGINEField;
            }
            set {
                this.oRIGINEField = value;
            }
        }
        
        /// <remarks/>
        public tREFVIRT REFVIRT {
            get {
                return this.rEFVIRTField;
            }
            set {
                this.rEFVIRTField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlArrayItemAttribute("DEST", IsNullable=false)]
        public tVIREMENTDEST[] LIDEST {
            get {
                return this.lIDESTField;
            }
            set {
                this.lIDESTField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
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
        
        private tREFVIRTCRE cREField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable=false)]
        public tREFVIRTVALID[] VALIDS {
            get {
                return this.vALIDSField;
            }
            set {
                this.vALIDSField = value;
            }
        }
        
        /// <remarks/>
        public string IDCLT {
            get {
                return this.iDCLTField;
            }
            set {
                this.iDCLTField = value;
            }
        }
        
        /// <remarks/>
        public string NOMCLT {
            get {
                return this.nOMCLTField;
            }
            set {
                this.nOMCLTField = value;
            }
        }
        
        /// <remarks/>
        public tREFVIRTTYPE TYPE {
            get {
                return this.tYPEField;
            }
            set {
                this.tYPEField = value;
            }
        }
        
        /// <remarks/>
        public tREFVIRTETAT ETAT {
            get {
                return this.eTATField;
            }
            set {
                this.eTATField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool ETATSpecified {
            get {
                return this.eTATFieldSpecified;
            }
            set {
                this.eTATFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public tREFVIRTCODE CODE {
            get {
                return this.cODEField;
            }
            set {
                this.cODEField = value;
            }
        }
        
        /// <remarks/>
        public tREFVIRTAFF AFF {
            get {
                return this.aFFField;
            }
            set {
                this.aFFField = value;
            }
        }
        
        /// <remarks/>
        public tREFVIRTCRE CRE {
            get {
                return this.cREField;
            }
            set {
                this.cREField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRTVALID {
        
        private string iDVALField;
        
        private string nOMVALField;
        
        private string pREVALField;
        
        /// <remarks/>
        public string IDVAL {
            get {
                return this.iDVALField;
            }
            set {
                this.iDVALField = value;
            }
        }
        
        /// <remarks/>
        public string NOMVAL {
            get {
                return this.nOMVALField;
            }
            set {
                this.nOMVALField = value;
            }
        }
        
        /// <remarks/>
        public string PREVAL {
            get {
                return this.pREVALField;
            }
            set {
                this.pREVALField = value;
            }
        }
    }
    
    /// <remarks/>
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
        
        /// <remarks/>
        public string REFCLT {
            get {
                return this.rEFCLTField;
            }
            set {
                this.rEFCLTField = value;
            }
        }
        
        /// <remarks/>
        public string REFEDI {
            get {
                return this.rEFEDIField;
            }
            set {
                this.rEFEDIField = value;
            }
        }
        
        /// <remarks/>
        public System.DateTime DTEDI {
            get {
                return this.dTEDIField;
            }
            set {
                this.dTEDIField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DTEDISpecified {
            get {
                return this.dTEDIFieldSpecified;
            }
            set {
                this.dTEDIFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public string REFTC {
            get {
                return this.rEFTCField;
            }
            set {
                this.rEFTCField = value;
            }
        }
        
        /// <remarks/>
        public System.DateTime DTTC {
            get {
                return this.dTTCField;
            }
            set {
                this.dTTCField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DTTCSpecified {
            get {
                return this.dTTCFieldSpecified;
            }
            set {
                this.dTTCFieldSpecified = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRTCODECLEEXT {
        
        private string nOMCLEEXTField;
        
        private string vCLEEXTField;
        
        /// <remarks/>
        public string NOMCLEEXT {
            get {
                return this.nOMCLEEXTField;
            }
            set {
                this.nOMCLEEXTField = value;
            }
        }
        
        /// <remarks/>
        public string VCLEEXT {
            get {
                return this.vCLEEXTField;
            }
            set {
                this.vCLEEXTField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRTAFF {
        
        private string iDAFFField;
        
        private string nOMAFFField;
        
        /// <remarks/>
        public string IDAFF {
            get {
                return this.iDAFFField;
            }
            set {
                this.iDAFFField = value;
            }
        }
        
        /// <remarks/>
        public string NOMAFF {
            get {
                return this.nOMAFFField;
            }
            set {
                this.nOMAFFField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRTCRE {
        
        private string iDCREField;
        
        private string nOMCREField;
        
        /// <remarks/>
        public string IDCRE {
            get {
                return this.iDCREField;
            }
            set {
                this.iDCREField = value;
            }
        }
        
        /// <remarks/>
        public string NOMCRE {
            get {
                return this.nOMCREField;
            }
            set {
                this.nOMCREField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tDEM {
        
        private tDEMINFODEM iNFODEMField;
        
        private tDEMCLEDEM[] rEFDEMField;
        
        /// <remarks/>
        public tDEMINFODEM INFODEM {
            get {
                return this.iNFODEMField;
            }
            set {
                this.iNFODEMField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tDEMINFODEM {
        
        private tDEMINFODEMTYPEDEM tYPEDEMField;
        
        private tDEMINFODEMIDDEM iDDEMField;
        
        /// <remarks/>
        public tDEMINFODEMTYPEDEM TYPEDEM {
            get {
                return this.tYPEDEMField;
            }
            set {
                this.tYPEDEMField = value;
            }
        }
        
        /// <remarks/>
        public tDEMINFODEMIDDEM IDDEM {
            get {
                return this.iDDEMField;
            }
            set {
                this.iDDEMField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tDEMCLEDEM {
        
        private string nOMCLEDEMField;
        
        private tDEMCLEDEMTYPECLEDEM tYPECLEDEMField;
        
        private tDEMCLEDEMVCLEDEM vCLEDEMField;
        
        /// <remarks/>
        public string NOMCLEDEM {
            get {
                return this.nOMCLEDEMField;
            }
            set {
                this.nOMCLEDEMField = value;
            }
        }
        
        /// <remarks/>
        public tDEMCLEDEMTYPECLEDEM TYPECLEDEM {
            get {
                return this.tYPECLEDEMField;
            }
            set {
                this.tYPECLEDEMField = value;
            }
        }
        
        /// <remarks/>
        public tDEMCLEDEMVCLEDEM VCLEDEM {
            get {
                return this.vCLEDEMField;
            }
            set {
                this.vCLEDEMField = value;
            }
        }
    }
    
    /// <remarks/>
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
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTDEB {
            get {
                return this.dTDEBField;
            }
            set {
                this.dTDEBField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DTDEBSpecified {
            get {
                return this.dTDEBFieldSpecified;
            }
            set {
                this.dTDEBFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTFIN {
            get {
                return this.dTFINField;
            }
            set {
                this.dTFINField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DTFINSpecified {
            get {
                return this.dTFINFieldSpecified;
            }
            set {
                this.dTFINFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        public tCPT CPTE {
            get {
                return this.cPTEField;
            }
            set {
                this.cPTEField = value;
            }
        }
        
        /// <remarks/>
        public string DEVISE {
            get {
                return this.dEVISEField;
            }
            set {
                this.dEVISEField = value;
            }
        }
        
        /// <remarks/>
        public tREFVIRT REFVIRT {
            get {
                return this.rEFVIRTField;
            }
            set {
                this.rEFVIRTField = value;
            }
        }
    }
    
    /// <remarks/>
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
        
        /// <remarks/>
        public System.DateTime TIMESTAMP {
            get {
                return this.tIMESTAMPField;
            }
            set {
                this.tIMESTAMPField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTDEB {
            get {
                return this.dTDEBField;
            }
            set {
                this.dTDEBField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTFIN {
            get {
                return this.dTFINField;
            }
            set {
                this.dTFINField = value;
            }
        }
        
        /// <remarks/>
        public string DEVISE {
            get {
                return this.dEVISEField;
            }
            set {
                this.dEVISEField = value;
            }
        }
        
        /// <remarks/>
        public decimal SOLDEDEB {
            get {
                return this.sOLDEDEBField;
            }
            set {
                this.sOLDEDEBField = value;
            }
        }
        
        /// <remarks/>
        public decimal SOLDEFIN {
            get {
                return this.sOLDEFINField;
            }
            set {
                this.sOLDEFINField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="nonNegativeInteger")]
        public string NBOPE {
            get {
                return this.nBOPEField;
            }
            set {
                this.nBOPEField = value;
            }
        }
        
        /// <remarks/>
        public tCPT CPTREL {
            get {
                return this.cPTRELField;
            }
            set {
                this.cPTRELField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tLIB {
        
        private string iDLIBField;
        
        private string tXTLIBField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string IDLIB {
            get {
                return this.iDLIBField;
            }
            set {
                this.iDLIBField = value;
            }
        }
        
        /// <remarks/>
        public string TXTLIB {
            get {
                return this.tXTLIBField;
            }
            set {
                this.tXTLIBField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tMSG {
        
        private tMSGINFOMSG[] iNFOMSGField;
        
        private tMSGCLEMSG[] rEFMSGField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("INFOMSG")]
        public tMSGINFOMSG[] INFOMSG {
            get {
                return this.iNFOMSGField;
            }
            set {
                this.iNFOMSGField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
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
        
        /// <remarks/>
        public tMSGINFOMSGTYPEMSG TYPEMSG {
            get {
                return this.tYPEMSGField;
            }
            set {
                this.tYPEMSGField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string IDMSG {
            get {
                return this.iDMSGField;
            }
            set {
                this.iDMSGField = value;
            }
        }
        
        /// <remarks/>
        public string LIBMSG {
            get {
                return this.lIBMSGField;
            }
            set {
                this.lIBMSGField = value;
            }
        }
        
        /// <remarks/>
        public string CPLMSG {
            get {
                return this.cPLMSGField;
            }
            set {
                this.cPLMSGField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tMSGCLEMSG {
        
        private string nOMCLEMSGField;
        
        private tMSGCLEMSGTYPECLEMSG tYPECLEMSGField;
        
        private tMSGCLEMSGVCLEMSG vCLEMSGField;
        
        /// <remarks/>
        public string NOMCLEMSG {
            get {
                return this.nOMCLEMSGField;
            }
            set {
                this.nOMCLEMSGField = value;
            }
        }
        
        /// <remarks/>
        public tMSGCLEMSGTYPECLEMSG TYPECLEMSG {
            get {
                return this.tYPECLEMSGField;
            }
            set {
                this.tYPECLEMSGField = value;
            }
        }
        
        /// <remarks/>
        public tMSGCLEMSGVCLEMSG VCLEMSG {
            get {
                return this.vCLEMSGField;
            }
            set {
                this.vCLEMSGField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tMSGCLEMSGVCLEMSG {
        
        private string entierField;
        
        private string chaineField;
        
        private tREFVIRT rEFVIRTField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string Entier {
            get {
                return this.entierField;
            }
            set {
                this.entierField = value;
            }
        }
        
        /// <remarks/>
        public string Chaine {
            get {
                return this.chaineField;
            }
            set {
                this.chaineField = value;
            }
        }
        
        /// <remarks/>
        public tREFVIRT REFVIRT {
            get {
                return this.rEFVIRTField;
            }
            set {
                this.rEFVIRTField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tAVOPERE {
        
        private tVIREMENT vIREMENTField;
        
        private tMSG[] mSGField;
        
        /// <remarks/>
        public tVIREMENT VIREMENT {
            get {
                return this.vIREMENTField;
            }
            set {
                this.vIREMENTField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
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
        
        /// <remarks/>
        public string COPI {
            get {
                return this.cOPIField;
            }
            set {
                this.cOPIField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string COPIBQ {
            get {
                return this.cOPIBQField;
            }
            set {
                this.cOPIBQField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string COMREJ {
            get {
                return this.cOMREJField;
            }
            set {
                this.cOMREJField = value;
            }
        }
        
        /// <remarks/>
        public string NUMECR {
            get {
                return this.nUMECRField;
            }
            set {
                this.nUMECRField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string IEXOCPT {
            get {
                return this.iEXOCPTField;
            }
            set {
                this.iEXOCPTField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string IINDISP {
            get {
                return this.iINDISPField;
            }
            set {
                this.iINDISPField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTECR {
            get {
                return this.dTECRField;
            }
            set {
                this.dTECRField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="date")]
        public System.DateTime DTVAL {
            get {
                return this.dTVALField;
            }
            set {
                this.dTVALField = value;
            }
        }
        
        /// <remarks/>
        public tEXTRAITLIGNESENS SENS {
            get {
                return this.sENSField;
            }
            set {
                this.sENSField = value;
            }
        }
        
        /// <remarks/>
        public decimal MNT {
            get {
                return this.mNTField;
            }
            set {
                this.mNTField = value;
            }
        }
        
        /// <remarks/>
        public string DEVISE {
            get {
                return this.dEVISEField;
            }
            set {
                this.dEVISEField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tREFVIRTTYPE {
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("1")]
        Item1,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("2")]
        Item2,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("3")]
        Item3,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("4")]
        Item4,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("5")]
        Item5,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("6")]
        Item6,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("7")]
        Item7,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("8")]
        Item8,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("9")]
        Item9,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("10")]
        Item10,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("11")]
        Item11
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tREFVIRTETAT {
        
        /// <remarks/>
        OK,
        
        /// <remarks/>
        KO,
        
        /// <remarks/>
        BA,
        
        /// <remarks/>
        AT
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tDEMINFODEMTYPEDEM {
        
        /// <remarks/>
        HAB,
        
        /// <remarks/>
        AO,
        
        /// <remarks/>
        ECP,
        
        /// <remarks/>
        EC
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tDEMINFODEMIDDEM {
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("10")]
        Item10,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("30")]
        Item30,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("50")]
        Item50,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("60")]
        Item60
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tDEMCLEDEMTYPECLEDEM {
        
        /// <remarks/>
        Date,
        
        /// <remarks/>
        Compte,
        
        /// <remarks/>
        Devise,
        
        /// <remarks/>
        RefVirement
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tMSGINFOMSGTYPEMSG {
        
        /// <remarks/>
        ERR,
        
        /// <remarks/>
        ARV,
        
        /// <remarks/>
        HAB,
        
        /// <remarks/>
        AO
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tMSGCLEMSGTYPECLEMSG {
        
        /// <remarks/>
        Integer,
        
        /// <remarks/>
        Alphanumerique,
        
        /// <remarks/>
        Complexe
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tEXTRAITLIGNESENS {
        
        /// <remarks/>
        D,
        
        /// <remarks/>
        C
    }
}
