// CDC EDI notarial web services, version 12.0: the data types and enumerations the callers use that the generated types beside them lack, in the same form; after the 11.5 contract (003_ServiceReal/src/EDI_Notarial_2017).

namespace PmsEdiCdc.WebReference120 {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tVIREMENTORIGINE {
        
        private tCPT cPTOField;
        
        private decimal mNTOField;
        
        private string nOMDOINITField;
        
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
        
        public string NOMDOINIT {
            get {
                return this.nOMDOINITField;
            }
            set {
                this.nOMDOINITField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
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
        
        public string BBAN {
            get {
                return this.bBANField;
            }
            set {
                this.bBANField = value;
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tCODE {
        
        private string rEFCLTField;
        
        private string rEFEDIField;
        
        private System.DateTime dTEDIField;
        
        private bool dTEDISpecifiedField;
        
        private string rEFTCField;
        
        private System.DateTime dTTCField;
        
        private bool dTTCSpecifiedField;
        
        private tCODECLEEXT[] rEFEXTField;
        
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
                return this.dTEDISpecifiedField;
            }
            set {
                this.dTEDISpecifiedField = value;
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
                return this.dTTCSpecifiedField;
            }
            set {
                this.dTTCSpecifiedField = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayItemAttribute("CLEEXT", IsNullable=false)]
        public tCODECLEEXT[] REFEXT {
            get {
                return this.rEFEXTField;
            }
            set {
                this.rEFEXTField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tVALIDSVALID {
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tOUVERTURE {
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public partial class tREFOUV {
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tTYPEDEM {
        
        HAB,
        
        VERIFIBAN,
        
        AO,
        
        ECP,
        
        EC,
        
        OC
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tTYPECLEMSG {
        
        Integer,
        
        Alphanumerique,
        
        Complexe
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tTYPECLEDEM {
        
        Date,
        
        Compte,
        
        Devise,
        
        RefVirement,
        
        RefCloture,
        
        RefOuverture
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tTYPEMSG {
        
        ERR,
        
        ARV,
        
        HAB,
        
        RET,
        
        AO
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tIDDEM {
        
        [System.Xml.Serialization.XmlEnumAttribute("10")]
        Item10,
        
        [System.Xml.Serialization.XmlEnumAttribute("30")]
        Item30,
        
        [System.Xml.Serialization.XmlEnumAttribute("50")]
        Item50,
        
        [System.Xml.Serialization.XmlEnumAttribute("60")]
        Item60,
        
        [System.Xml.Serialization.XmlEnumAttribute("70")]
        Item70,
        
        [System.Xml.Serialization.XmlEnumAttribute("80")]
        Item80
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tETAT {
        
        OK,
        
        KO,
        
        BA,
        
        AT
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tTYPE {
        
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
        Item11,
        
        [System.Xml.Serialization.XmlEnumAttribute("12")]
        Item12
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="types.schema.notaire.edi.icdc.fr")]
    public enum tSENS {
        
        D,
        
        C
    }
}
