// Classes of the TDB schema (http://xmlschema.ok-demat.com/TDB) that tableaudebordInformationscomplementairesComptesclients
// names and CMain.execTDB_TXT2XML fills, written in the form of their generated siblings in tdbv2.cs.
using System;
using System.Xml.Serialization;

namespace tdbv2
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsCredconsignes
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        private decimal soldecomptableField;

        private bool soldecomptableFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
        public decimal soldecomptable
        {
            get
            {
                return this.soldecomptableField;
            }
            set
            {
                this.soldecomptableField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool soldecomptableSpecified
        {
            get
            {
                return this.soldecomptableFieldSpecified;
            }
            set
            {
                this.soldecomptableFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsTotalclientscred
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        private decimal soldecomptableField;

        private bool soldecomptableFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
        public decimal soldecomptable
        {
            get
            {
                return this.soldecomptableField;
            }
            set
            {
                this.soldecomptableField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool soldecomptableSpecified
        {
            get
            {
                return this.soldecomptableFieldSpecified;
            }
            set
            {
                this.soldecomptableFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsSoldesdepuisdebexercice
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsChargesabonnees
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        private decimal soldecomptableField;

        private bool soldecomptableFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
        public decimal soldecomptable
        {
            get
            {
                return this.soldecomptableField;
            }
            set
            {
                this.soldecomptableField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool soldecomptableSpecified
        {
            get
            {
                return this.soldecomptableFieldSpecified;
            }
            set
            {
                this.soldecomptableFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsNbmvtcompte475
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }
    }
}
