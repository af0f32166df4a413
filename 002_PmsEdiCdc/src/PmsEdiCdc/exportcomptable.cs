namespace PmsEdiCdc {
    using System.Xml.Serialization;
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://real.notaires.fr/comptabilite/inspection")]
    [System.Xml.Serialization.XmlRootAttribute("export-comptable", Namespace="http://real.notaires.fr/comptabilite/inspection", IsNullable=false)]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    public partial class exportcomptable {
        
        private exportcomptableEntete[] enteteField;
        
        private exportcomptableVariable[] variableField;
        
        private string dategenerationField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("entete")]
        public exportcomptableEntete[] entete {
            get {
                return this.enteteField;
            }
            set {
                this.enteteField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("variable")]
        public exportcomptableVariable[] variable {
            get {
                return this.variableField;
            }
            set {
                this.variableField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute("date-generation")]
        public string dategeneration {
            get {
                return this.dategenerationField;
            }
            set {
                this.dategenerationField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://real.notaires.fr/comptabilite/inspection")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class exportcomptableEntete {
        
        private string dategenerationField;
        
        private string codecrpcenField;
        
        private string identifiantcsnField;
        
        private string raisonsocialeField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("date-generation")]
        public string dategeneration {
            get {
                return this.dategenerationField;
            }
            set {
                this.dategenerationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("code-crpcen")]
        public string codecrpcen {
            get {
                return this.codecrpcenField;
            }
            set {
                this.codecrpcenField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("identifiant-lorroza")]
        public string identifiantcsn {
            get {
                return this.identifiantcsnField;
            }
            set {
                this.identifiantcsnField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("raison-sociale")]
        public string raisonsociale {
            get {
                return this.raisonsocialeField;
            }
            set {
                this.raisonsocialeField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://real.notaires.fr/comptabilite/inspection")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class exportcomptableVariable {
        
        private string indexField;
        
        private string nomField;
        
        private string texteField;
        
        private string dateField;
        
        private string eurosField;
        
        private string entierField;
        
        /// <remarks/>
        public string index {
            get {
                return this.indexField;
            }
            set {
                this.indexField = value;
            }
        }
        
        /// <remarks/>
        public string nom {
            get {
                return this.nomField;
            }
            set {
                this.nomField = value;
            }
        }
        
        /// <remarks/>
        public string texte {
            get {
                return this.texteField;
            }
            set {
                this.texteField = value;
            }
        }
        
        /// <remarks/>
        public string date {
            get {
                return this.dateField;
            }
            set {
                this.dateField = value;
            }
        }
        
        /// <remarks/>
        public string euros {
            get {
                return this.eurosField;
            }
            set {
                this.eurosField = value;
            }
        }
        
        /// <remarks/>
        public string entier {
            get {
                return this.entierField;
            }
            set {
                this.entierField = value;
            }
        }
    }


    namespace NewDataSetVariableExportInspection
    {
        [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
        [System.SerializableAttribute()]
        [System.Diagnostics.DebuggerStepThroughAttribute()]
        [System.ComponentModel.DesignerCategoryAttribute("code")]
        [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://real.notaires.fr/comptabilite/inspection")]
        [System.Xml.Serialization.XmlRootAttribute(Namespace = "http://real.notaires.fr/comptabilite/inspection", IsNullable = false)]
        public partial class NewDataSet
        {

            private exportcomptable[] itemsField;

            /// <remarks/>
            [System.Xml.Serialization.XmlElementAttribute("export-comptable")]
            public exportcomptable[] Items
            {
                get
                {
                    return this.itemsField;
                }
                set
                {
                    this.itemsField = value;
                }
            }
        }
    }
}
