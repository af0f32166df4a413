namespace PELRAZO2017
{
    using System.Xml.Serialization;
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("total-pour-toutes-les-references-des-cadres-d1-et-d2", Namespace = "http://xmlschema.ok-demat.com/DAP", IsNullable = false)]
    public partial class totalpourtouteslesreferencesdescadresd1etd2
    {

        private string totalnombrepartsoudactionsclotureexerciceField;

        private decimal totaldescotisationssocialesdesnotairesField;

        private decimal totalcapitalremboursedanslanneeField;

        private decimal totalbeneficedistribuableouperteField;

        private decimal totaldesinteretsdesempruntsprofessionnelsdesassociesField;

        private decimal totalbeneficedistribuableauxassociesField;

        private decimal totaldesremunerationsdesnotairesassociesenselField;

        private decimal totaldesremunerationsdesnotairessalariesField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-nombre-parts-ou-d-actions-cloture-exercice", DataType = "integer")]
        public string totalnombrepartsoudactionsclotureexercice
        {
            get
            {
                return this.totalnombrepartsoudactionsclotureexerciceField;
            }
            set
            {
                this.totalnombrepartsoudactionsclotureexerciceField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-des-cotisations-sociales-des-notaires")]
        public decimal totaldescotisationssocialesdesnotaires
        {
            get
            {
                return this.totaldescotisationssocialesdesnotairesField;
            }
            set
            {
                this.totaldescotisationssocialesdesnotairesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-capital-rembourse-dans-l-annee")]
        public decimal totalcapitalremboursedanslannee
        {
            get
            {
                return this.totalcapitalremboursedanslanneeField;
            }
            set
            {
                this.totalcapitalremboursedanslanneeField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-benefice-distribuable-ou-perte")]
        public decimal totalbeneficedistribuableouperte
        {
            get
            {
                return this.totalbeneficedistribuableouperteField;
            }
            set
            {
                this.totalbeneficedistribuableouperteField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-des-interets-des-emprunts-professionnels-des-associes")]
        public decimal totaldesinteretsdesempruntsprofessionnelsdesassocies
        {
            get
            {
                return this.totaldesinteretsdesempruntsprofessionnelsdesassociesField;
            }
            set
            {
                this.totaldesinteretsdesempruntsprofessionnelsdesassociesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-benefice-distribuable-aux-associes")]
        public decimal totalbeneficedistribuableauxassocies
        {
            get
            {
                return this.totalbeneficedistribuableauxassociesField;
            }
            set
            {
                this.totalbeneficedistribuableauxassociesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-des-remunerations-des-notaires-associes-en-sel")]
        public decimal totaldesremunerationsdesnotairesassociesensel
        {
            get
            {
                return this.totaldesremunerationsdesnotairesassociesenselField;
            }
            set
            {
                this.totaldesremunerationsdesnotairesassociesenselField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-des-remunerations-des-notaires-salaries")]
        public decimal totaldesremunerationsdesnotairessalaries
        {
            get
            {
                return this.totaldesremunerationsdesnotairessalariesField;
            }
            set
            {
                this.totaldesremunerationsdesnotairessalariesField = value;
            }
        }
    }
}
