namespace PmsEdiCdc.WebReference90 {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System;
    using System.Web.Services.Protocols;
    using System.ComponentModel;
    using System.Web.Services;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tCODECLEEXT {
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tAFF {
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFVIRTCRE {
        
        private string iDCREField;
        
        private string nOMCREField;
        
        public string IDCRE {
            get {
                return this.iDCREField;
            }
            set {
                this.iDCREField = value;
            }
        }
        
        public string NOMCRE {
            get {
                return this.nOMCREField;
            }
            set {
                this.nOMCREField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tNATVIR {
        
        private string iDNATVIRField;
        
        private string lIBNATVIRField;
        
        public string IDNATVIR {
            get {
                return this.iDNATVIRField;
            }
            set {
                this.iDNATVIRField = value;
            }
        }
        
        public string LIBNATVIR {
            get {
                return this.lIBNATVIRField;
            }
            set {
                this.lIBNATVIRField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tCATVIR {
        
        private string iDCATVIRField;
        
        private string lIBCATVIRField;
        
        public string IDCATVIR {
            get {
                return this.iDCATVIRField;
            }
            set {
                this.iDCATVIRField = value;
            }
        }
        
        public string LIBCATVIR {
            get {
                return this.lIBCATVIRField;
            }
            set {
                this.lIBCATVIRField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tVIREMENTDEST {
        
        private tCPT cPTDESTField;
        
        private decimal mNTDESTField;
        
        private string nOMBENEFULTField;
        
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
        
        public string NOMBENEFULT {
            get {
                return this.nOMBENEFULTField;
            }
            set {
                this.nOMBENEFULTField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tAVOPERE {
        
        private tVIREMENT vIREMENTField;
        
        private tCLOTURE cLOTUREField;
        
        private tMSG[] mSGField;
        
        public tVIREMENT VIREMENT {
            get {
                return this.vIREMENTField;
            }
            set {
                this.vIREMENTField = value;
            }
        }
        
        public tCLOTURE CLOTURE {
            get {
                return this.cLOTUREField;
            }
            set {
                this.cLOTUREField = value;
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tCLOTURE {
        
        private System.DateTime dTCREATField;
        
        private System.DateTime dTEFFETField;
        
        private string dEVISEField;
        
        private tCLOTUREORIGINE_CLOT oRIGINE_CLOTField;
        
        private tREFCLOT rEFCLOTField;
        
        private tCLOTUREDEST_CLOT dEST_CLOTField;
        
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
        
        public tCLOTUREORIGINE_CLOT ORIGINE_CLOT {
            get {
                return this.oRIGINE_CLOTField;
            }
            set {
                this.oRIGINE_CLOTField = value;
            }
        }
        
        public tREFCLOT REFCLOT {
            get {
                return this.rEFCLOTField;
            }
            set {
                this.rEFCLOTField = value;
            }
        }
        
        public tCLOTUREDEST_CLOT DEST_CLOT {
            get {
                return this.dEST_CLOTField;
            }
            set {
                this.dEST_CLOTField = value;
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tCLOTUREORIGINE_CLOT {
        
        private tCPT cPTOField;
        
        private decimal mNTOField;
        
        private bool mNTOFieldSpecified;
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFCLOT {
        
        private tVALIDSVALID[] vALIDSField;
        
        private string iDCLTField;
        
        private string nOMCLTField;
        
        private tETAT eTATField;
        
        private bool eTATFieldSpecified;
        
        private tCODE cODEField;
        
        private tAFF aFFField;
        
        [System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable=false)]
        public tVALIDSVALID[] VALIDS {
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
        
        public tETAT ETAT {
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
        
        public tCODE CODE {
            get {
                return this.cODEField;
            }
            set {
                this.cODEField = value;
            }
        }
        
        public tAFF AFF {
            get {
                return this.aFFField;
            }
            set {
                this.aFFField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tCLOTUREDEST_CLOT {
        
        private tCPT cPTDESTField;
        
        private decimal mNTDESTField;
        
        private bool mNTDESTFieldSpecified;
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tMSGCLEMSGVCLEMSG {
        
        private string entierField;
        
        private string chaineField;
        
        private tREFVIRT rEFVIRTField;
        
        private tREFCLOT rEFCLOTField;
        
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
        
        public tREFCLOT REFCLOT {
            get {
                return this.rEFCLOTField;
            }
            set {
                this.rEFCLOTField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
        
        private string nOMCTPField;
        
        private string nOMDOINITField;
        
        private string nOMBENEFULTField;
        
        private tNATVIR nATVIRField;
        
        private tCATVIR cATVIRField;
        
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
        
        public string NOMCTP {
            get {
                return this.nOMCTPField;
            }
            set {
                this.nOMCTPField = value;
            }
        }
        
        public string NOMDOINIT {
            get {
                return this.nOMDOINITField;
            }
            set {
                this.nOMDOINITField = value;
            }
        }
        
        public string NOMBENEFULT {
            get {
                return this.nOMBENEFULTField;
            }
            set {
                this.nOMBENEFULTField = value;
            }
        }
        
        public tNATVIR NATVIR {
            get {
                return this.nATVIRField;
            }
            set {
                this.nATVIRField = value;
            }
        }
        
        public tCATVIR CATVIR {
            get {
                return this.cATVIRField;
            }
            set {
                this.cATVIRField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")]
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
        
        private tREFCLOT rEFCLOTField;
        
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
        
        public tREFCLOT REFCLOT {
            get {
                return this.rEFCLOTField;
            }
            set {
                this.rEFCLOTField = value;
            }
        }
    }
}
