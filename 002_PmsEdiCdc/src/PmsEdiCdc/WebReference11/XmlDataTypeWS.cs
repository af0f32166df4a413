namespace PmsEdiCdc.WebReference11 {
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tVIREMENTORIGINE {
        
        private tCPT cPTOField;

        private decimal mNTOField;

        private string nOMDOINITField;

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

        /// <remarks/>
        public string NOMDOINIT {
            get {
                return this.nOMDOINITField;
            }
            set {
                this.nOMDOINITField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tREFVIRT {
        
        private tVALIDSVALID[] vALIDSField;

        private string iDCLTField;

        private string nOMCLTField;

        private tTYPE tYPEField;

        private tETAT eTATField;

        private bool eTATFieldSpecified;

        private tCODE cODEField;

        private tAFF aFFField;

        private tREFVIRTCRE cREField;

        private tNATVIR nATVIRField;

        private tCATVIR cATVIRField;

        /// <remarks/>
        [System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable=false)]
        public tVALIDSVALID[] VALIDS {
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
        public tTYPE TYPE {
            get {
                return this.tYPEField;
            }
            set {
                this.tYPEField = value;
            }
        }

        /// <remarks/>
        public tETAT ETAT {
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
        public tCODE CODE {
            get {
                return this.cODEField;
            }
            set {
                this.cODEField = value;
            }
        }

        /// <remarks/>
        public tAFF AFF {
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

        /// <remarks/>
        public tNATVIR NATVIR {
            get {
                return this.nATVIRField;
            }
            set {
                this.nATVIRField = value;
            }
        }

        /// <remarks/>
        public tCATVIR CATVIR {
            get {
                return this.cATVIRField;
            }
            set {
                this.cATVIRField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tAFF {
        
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tNATVIR {
        
        private string iDNATVIRField;

        private string lIBNATVIRField;

        /// <remarks/>
        public string IDNATVIR {
            get {
                return this.iDNATVIRField;
            }
            set {
                this.iDNATVIRField = value;
            }
        }

        /// <remarks/>
        public string LIBNATVIR {
            get {
                return this.lIBNATVIRField;
            }
            set {
                this.lIBNATVIRField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tCATVIR {
        
        private string iDCATVIRField;

        private string lIBCATVIRField;

        /// <remarks/>
        public string IDCATVIR {
            get {
                return this.iDCATVIRField;
            }
            set {
                this.iDCATVIRField = value;
            }
        }

        /// <remarks/>
        public string LIBCATVIR {
            get {
                return this.lIBCATVIRField;
            }
            set {
                this.lIBCATVIRField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tVIREMENTDEST {
        
        private tCPT cPTDESTField;

        private decimal mNTDESTField;

        private string nOMBENEFULTField;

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

        /// <remarks/>
        public string NOMBENEFULT {
            get {
                return this.nOMBENEFULTField;
            }
            set {
                this.nOMBENEFULTField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tAVOPERE {
        
        private tVIREMENT vIREMENTField;

        private tCLOTURE cLOTUREField;

        private tOUVERTURE oUVERTUREField;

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
        public tCLOTURE CLOTURE {
            get {
                return this.cLOTUREField;
            }
            set {
                this.cLOTUREField = value;
            }
        }

        /// <remarks/>
        public tOUVERTURE OUVERTURE {
            get {
                return this.oUVERTUREField;
            }
            set {
                this.oUVERTUREField = value;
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tCLOTURE {
        
        private System.DateTime dTCREATField;

        private System.DateTime dTEFFETField;

        private string dEVISEField;

        private tCLOTUREORIGINE_CLOT oRIGINE_CLOTField;

        private tREFCLOT rEFCLOTField;

        private tCLOTUREDEST_CLOT dEST_CLOTField;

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
        public tCLOTUREORIGINE_CLOT ORIGINE_CLOT {
            get {
                return this.oRIGINE_CLOTField;
            }
            set {
                this.oRIGINE_CLOTField = value;
            }
        }

        /// <remarks/>
        public tREFCLOT REFCLOT {
            get {
                return this.rEFCLOTField;
            }
            set {
                this.rEFCLOTField = value;
            }
        }

        /// <remarks/>
        public tCLOTUREDEST_CLOT DEST_CLOT {
            get {
                return this.dEST_CLOTField;
            }
            set {
                this.dEST_CLOTField = value;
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tCLOTUREORIGINE_CLOT {
        
        private tCPT cPTOField;

        private decimal mNTOField;

        private bool mNTOFieldSpecified;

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

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool MNTOSpecified {
            get {
                return this.mNTOFieldSpecified;
            }
            set {
                this.mNTOFieldSpecified = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tREFCLOT {
        
        private tVALIDSVALID[] vALIDSField;

        private string iDCLTField;

        private string nOMCLTField;

        private tETAT eTATField;

        private bool eTATFieldSpecified;

        private tCODE cODEField;

        private tAFF aFFField;

        /// <remarks/>
        [System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable=false)]
        public tVALIDSVALID[] VALIDS {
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
        public tETAT ETAT {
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
        public tCODE CODE {
            get {
                return this.cODEField;
            }
            set {
                this.cODEField = value;
            }
        }

        /// <remarks/>
        public tAFF AFF {
            get {
                return this.aFFField;
            }
            set {
                this.aFFField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tCLOTUREDEST_CLOT {
        
        private tCPT cPTDESTField;

        private decimal mNTDESTField;

        private bool mNTDESTFieldSpecified;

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

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool MNTDESTSpecified {
            get {
                return this.mNTDESTFieldSpecified;
            }
            set {
                this.mNTDESTFieldSpecified = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tMSGINFOMSG {
        
        private tTYPEMSG tYPEMSGField;

        private string iDMSGField;

        private string lIBMSGField;

        private string cPLMSGField;

        /// <remarks/>
        public tTYPEMSG TYPEMSG {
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tMSGCLEMSG {
        
        private string nOMCLEMSGField;

        private tTYPECLEMSG tYPECLEMSGField;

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
        public tTYPECLEMSG TYPECLEMSG {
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tMSGCLEMSGVCLEMSG {
        
        private string entierField;

        private string chaineField;

        private tREFVIRT rEFVIRTField;

        private tREFCLOT rEFCLOTField;

        private tREFOUV rEFOUVField;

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

        /// <remarks/>
        public tREFCLOT REFCLOT {
            get {
                return this.rEFCLOTField;
            }
            set {
                this.rEFCLOTField = value;
            }
        }

        /// <remarks/>
        public tREFOUV REFOUV {
            get {
                return this.rEFOUVField;
            }
            set {
                this.rEFOUVField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tEXTRAITLIGNE {
        
        private string cOPIField;

        private string cOPIBQField;

        private string cOMREJField;

        private string nUMECRField;

        private string iEXOCPTField;

        private string iINDISPField;

        private System.DateTime dTECRField;

        private System.DateTime dTVALField;

        private tSENS sENSField;

        private decimal mNTField;

        private string dEVISEField;

        private tLIB[] lIBSField;

        private string nOMCTPField;

        private string nOMDOINITField;

        private string nOMBENEFULTField;

        private tNATVIR nATVIRField;

        private tCATVIR cATVIRField;

        private string iDCREANCIERSEPAField;

        private string iDMANDATField;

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
        public string COPIBQ {
            get {
                return this.cOPIBQField;
            }
            set {
                this.cOPIBQField = value;
            }
        }

        /// <remarks/>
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
        public tSENS SENS {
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

        /// <remarks/>
        public string NOMCTP {
            get {
                return this.nOMCTPField;
            }
            set {
                this.nOMCTPField = value;
            }
        }

        /// <remarks/>
        public string NOMDOINIT {
            get {
                return this.nOMDOINITField;
            }
            set {
                this.nOMDOINITField = value;
            }
        }

        /// <remarks/>
        public string NOMBENEFULT {
            get {
                return this.nOMBENEFULTField;
            }
            set {
                this.nOMBENEFULTField = value;
            }
        }

        /// <remarks/>
        public tNATVIR NATVIR {
            get {
                return this.nATVIRField;
            }
            set {
                this.nATVIRField = value;
            }
        }

        /// <remarks/>
        public tCATVIR CATVIR {
            get {
                return this.cATVIRField;
            }
            set {
                this.cATVIRField = value;
            }
        }

        /// <remarks/>
        public string IDCREANCIERSEPA {
            get {
                return this.iDCREANCIERSEPAField;
            }
            set {
                this.iDCREANCIERSEPAField = value;
            }
        }

        /// <remarks/>
        public string IDMANDAT {
            get {
                return this.iDMANDATField;
            }
            set {
                this.iDMANDATField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tDEMINFODEM {
        
        private tTYPEDEM tYPEDEMField;

        private tIDDEM iDDEMField;

        /// <remarks/>
        public tTYPEDEM TYPEDEM {
            get {
                return this.tYPEDEMField;
            }
            set {
                this.tYPEDEMField = value;
            }
        }

        /// <remarks/>
        public tIDDEM IDDEM {
            get {
                return this.iDDEMField;
            }
            set {
                this.iDDEMField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tDEMCLEDEM {
        
        private string nOMCLEDEMField;

        private tTYPECLEDEM tYPECLEDEMField;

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
        public tTYPECLEDEM TYPECLEDEM {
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
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5485")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class tDEMCLEDEMVCLEDEM {
        
        private System.DateTime dTDEBField;

        private bool dTDEBFieldSpecified;

        private System.DateTime dTFINField;

        private bool dTFINFieldSpecified;

        private tCPT cPTEField;

        private string dEVISEField;

        private tREFVIRT rEFVIRTField;

        private tREFCLOT rEFCLOTField;

        private tREFOUV rEFOUVField;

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

        /// <remarks/>
        public tREFCLOT REFCLOT {
            get {
                return this.rEFCLOTField;
            }
            set {
                this.rEFCLOTField = value;
            }
        }

        /// <remarks/>
        public tREFOUV REFOUV {
            get {
                return this.rEFOUVField;
            }
            set {
                this.rEFOUVField = value;
            }
        }
    }
}
