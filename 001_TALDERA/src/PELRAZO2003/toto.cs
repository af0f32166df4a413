namespace PELRAZO2003
{
	using System.Xml.Serialization;

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("total-pour-toutes-les-references-des-cadres-d1-et-d2", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class totalpourtouteslesreferencesdescadresd1etd2 {
		
		private string totalnombrepartsoudactionsclotureexerciceField;
		
		private decimal totaldescotisationssocialesdesnotairesField;
		
		private decimal totalcapitalremboursedanslanneeField;
		
		private decimal totalbeneficedistribuableouperteField;
		
		private decimal totaldesinteretsdesempruntsprofessionnelsdesassociesField;
		
		private decimal totalbeneficedistribuableauxassociesField;
		
		private decimal totaldesremunerationsdesnotairesassociesenselField;
		
		private decimal totaldesremunerationsdesnotairessalariesField;
		
		[System.Xml.Serialization.XmlElementAttribute("total-nombre-parts-ou-d-actions-cloture-exercice", DataType="integer")]
		public string totalnombrepartsoudactionsclotureexercice {
			get {
				return this.totalnombrepartsoudactionsclotureexerciceField;
			}
			set {
				this.totalnombrepartsoudactionsclotureexerciceField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-des-cotisations-sociales-des-notaires")]
		public decimal totaldescotisationssocialesdesnotaires {
			get {
				return this.totaldescotisationssocialesdesnotairesField;
			}
			set {
				this.totaldescotisationssocialesdesnotairesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-capital-rembourse-dans-l-annee")]
		public decimal totalcapitalremboursedanslannee {
			get {
				return this.totalcapitalremboursedanslanneeField;
			}
			set {
				this.totalcapitalremboursedanslanneeField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-benefice-distribuable-ou-perte")]
		public decimal totalbeneficedistribuableouperte {
			get {
				return this.totalbeneficedistribuableouperteField;
			}
			set {
				this.totalbeneficedistribuableouperteField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-des-interets-des-emprunts-professionnels-des-associes")]
		public decimal totaldesinteretsdesempruntsprofessionnelsdesassocies {
			get {
				return this.totaldesinteretsdesempruntsprofessionnelsdesassociesField;
			}
			set {
				this.totaldesinteretsdesempruntsprofessionnelsdesassociesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-benefice-distribuable-aux-associes")]
		public decimal totalbeneficedistribuableauxassocies {
			get {
				return this.totalbeneficedistribuableauxassociesField;
			}
			set {
				this.totalbeneficedistribuableauxassociesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-des-remunerations-des-notaires-associes-en-sel")]
		public decimal totaldesremunerationsdesnotairesassociesensel {
			get {
				return this.totaldesremunerationsdesnotairesassociesenselField;
			}
			set {
				this.totaldesremunerationsdesnotairesassociesenselField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-des-remunerations-des-notaires-salaries")]
		public decimal totaldesremunerationsdesnotairessalaries {
			get {
				return this.totaldesremunerationsdesnotairessalariesField;
			}
			set {
				this.totaldesremunerationsdesnotairessalariesField = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("volet-3", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class volet3 {
		
		private cadree cadreeField;
		
		private cadref cadrefField;
		
		private cadreg cadregField;
		
		private cadreh cadrehField;
		
		private cadrei cadreiField;
		
		[System.Xml.Serialization.XmlElementAttribute("cadre-e")]
		public cadree cadree {
			get {
				return this.cadreeField;
			}
			set {
				this.cadreeField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("cadre-f")]
		public cadref cadref {
			get {
				return this.cadrefField;
			}
			set {
				this.cadrefField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("cadre-g")]
		public cadreg cadreg {
			get {
				return this.cadregField;
			}
			set {
				this.cadregField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("cadre-h")]
		public cadreh cadreh {
			get {
				return this.cadrehField;
			}
			set {
				this.cadrehField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("cadre-i")]
		public cadrei cadrei {
			get {
				return this.cadreiField;
			}
			set {
				this.cadreiField = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("cadre-e", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class cadree {
		
		private decimal locauxinstallationsetagencementsField;
		
		private decimal mobiliermaterieletmaterielroulantField;
		
		private decimal totalField;
		
		[System.Xml.Serialization.XmlElementAttribute("locaux-installations-et-agencements")]
		public decimal locauxinstallationsetagencements {
			get {
				return this.locauxinstallationsetagencementsField;
			}
			set {
				this.locauxinstallationsetagencementsField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("mobilier-materiel-et-materiel-roulant")]
		public decimal mobiliermaterieletmaterielroulant {
			get {
				return this.mobiliermaterieletmaterielroulantField;
			}
			set {
				this.mobiliermaterieletmaterielroulantField = value;
			}
		}
		
		public decimal total {
			get {
				return this.totalField;
			}
			set {
				this.totalField = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("cadre-f", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class cadref {
		
		private decimal emolumentsventeField;
		
		private decimal emolumentscreditField;
		
		private decimal emolumentssocietessoumisesapublicitefonciereField;
		
		private decimal emolumentsdactesfamiliauxetsuccessionField;
		
		private decimal emolumentsproportionnelsdiversField;
		
		private decimal totalField;
		
		[System.Xml.Serialization.XmlElementAttribute("emoluments-vente")]
		public decimal emolumentsvente {
			get {
				return this.emolumentsventeField;
			}
			set {
				this.emolumentsventeField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("emoluments-credit")]
		public decimal emolumentscredit {
			get {
				return this.emolumentscreditField;
			}
			set {
				this.emolumentscreditField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("emoluments-societes-soumises-a-publicite-fonciere")]
		public decimal emolumentssocietessoumisesapublicitefonciere {
			get {
				return this.emolumentssocietessoumisesapublicitefonciereField;
			}
			set {
				this.emolumentssocietessoumisesapublicitefonciereField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("emoluments-d-actes-familiaux-et-succession")]
		public decimal emolumentsdactesfamiliauxetsuccession {
			get {
				return this.emolumentsdactesfamiliauxetsuccessionField;
			}
			set {
				this.emolumentsdactesfamiliauxetsuccessionField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("emoluments-proportionnels-divers")]
		public decimal emolumentsproportionnelsdivers {
			get {
				return this.emolumentsproportionnelsdiversField;
			}
			set {
				this.emolumentsproportionnelsdiversField = value;
			}
		}
		
		public decimal total {
			get {
				return this.totalField;
			}
			set {
				this.totalField = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("cadre-g", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class cadreg {
		
		private decimal emolumentsnegociationdimmeublesField;
		
		private bool emolumentsnegociationdimmeublesFieldSpecified;
		
		private decimal emolumentsnegociationbauxField;
		
		private bool emolumentsnegociationbauxFieldSpecified;
		
		private decimal autresémolumentsnégociationField;
		
		private bool autresémolumentsnégociationFieldSpecified;
		
		private decimal totalemolumentsnegociationField;
		
		private decimal emolumentstransactionField;
		
		private bool emolumentstransactionFieldSpecified;
		
		[System.Xml.Serialization.XmlElementAttribute("emoluments-negociation-d-immeubles")]
		public decimal emolumentsnegociationdimmeubles {
			get {
				return this.emolumentsnegociationdimmeublesField;
			}
			set {
				this.emolumentsnegociationdimmeublesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool emolumentsnegociationdimmeublesSpecified {
			get {
				return this.emolumentsnegociationdimmeublesFieldSpecified;
			}
			set {
				this.emolumentsnegociationdimmeublesFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("emoluments-negociation-baux")]
		public decimal emolumentsnegociationbaux {
			get {
				return this.emolumentsnegociationbauxField;
			}
			set {
				this.emolumentsnegociationbauxField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool emolumentsnegociationbauxSpecified {
			get {
				return this.emolumentsnegociationbauxFieldSpecified;
			}
			set {
				this.emolumentsnegociationbauxFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("autres-émoluments-négociation")]
		public decimal autresémolumentsnégociation {
			get {
				return this.autresémolumentsnégociationField;
			}
			set {
				this.autresémolumentsnégociationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool autresémolumentsnégociationSpecified {
			get {
				return this.autresémolumentsnégociationFieldSpecified;
			}
			set {
				this.autresémolumentsnégociationFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-emoluments-negociation")]
		public decimal totalemolumentsnegociation {
			get {
				return this.totalemolumentsnegociationField;
			}
			set {
				this.totalemolumentsnegociationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("emoluments-transaction")]
		public decimal emolumentstransaction {
			get {
				return this.emolumentstransactionField;
			}
			set {
				this.emolumentstransactionField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool emolumentstransactionSpecified {
			get {
				return this.emolumentstransactionFieldSpecified;
			}
			set {
				this.emolumentstransactionFieldSpecified = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("cadre-h", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class cadreh {
		
		private article13 article13Field;
		
		private article4 article4Field;
		
		private decimal totalField;
		
		[System.Xml.Serialization.XmlElementAttribute("article-13")]
		public article13 article13 {
			get {
				return this.article13Field;
			}
			set {
				this.article13Field = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("article-4")]
		public article4 article4 {
			get {
				return this.article4Field;
			}
			set {
				this.article4Field = value;
			}
		}
		
		public decimal total {
			get {
				return this.totalField;
			}
			set {
				this.totalField = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("article-13", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class article13 {
		
		private decimal negociationsecteurliberaliseField;
		
		private decimal ventefondcommerceField;
		
		private decimal bauxsecteurliberaliseField;
		
		private decimal droitsspecifiquesdessocietesField;
		
		private decimal soustotalart13Field;
		
		[System.Xml.Serialization.XmlElementAttribute("negociation-secteur-liberalise")]
		public decimal negociationsecteurliberalise {
			get {
				return this.negociationsecteurliberaliseField;
			}
			set {
				this.negociationsecteurliberaliseField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("vente-fond-commerce")]
		public decimal ventefondcommerce {
			get {
				return this.ventefondcommerceField;
			}
			set {
				this.ventefondcommerceField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("baux-secteur-liberalise")]
		public decimal bauxsecteurliberalise {
			get {
				return this.bauxsecteurliberaliseField;
			}
			set {
				this.bauxsecteurliberaliseField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("droits-specifiques-des-societes")]
		public decimal droitsspecifiquesdessocietes {
			get {
				return this.droitsspecifiquesdessocietesField;
			}
			set {
				this.droitsspecifiquesdessocietesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("sous-total-art-13")]
		public decimal soustotalart13 {
			get {
				return this.soustotalart13Field;
			}
			set {
				this.soustotalart13Field = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("article-4", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class article4 {
		
		private decimal droitsrecettesgeranceField;
		
		private decimal expertisesField;
		
		private decimal conseilpatrimonialconsultationanalyseField;
		
		private decimal conseilauxassociationsetcollectivitesField;
		
		private decimal autresconseilsjuridiquesField;
		
		private decimal soustotalart4Field;
		
		[System.Xml.Serialization.XmlElementAttribute("droits-recettes-gerance")]
		public decimal droitsrecettesgerance {
			get {
				return this.droitsrecettesgeranceField;
			}
			set {
				this.droitsrecettesgeranceField = value;
			}
		}
		
		public decimal expertises {
			get {
				return this.expertisesField;
			}
			set {
				this.expertisesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("conseil-patrimonial-consultation-analyse")]
		public decimal conseilpatrimonialconsultationanalyse {
			get {
				return this.conseilpatrimonialconsultationanalyseField;
			}
			set {
				this.conseilpatrimonialconsultationanalyseField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("conseil-aux-associations-et-collectivites")]
		public decimal conseilauxassociationsetcollectivites {
			get {
				return this.conseilauxassociationsetcollectivitesField;
			}
			set {
				this.conseilauxassociationsetcollectivitesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("autres-conseils-juridiques")]
		public decimal autresconseilsjuridiques {
			get {
				return this.autresconseilsjuridiquesField;
			}
			set {
				this.autresconseilsjuridiquesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("sous-total-art-4")]
		public decimal soustotalart4 {
			get {
				return this.soustotalart4Field;
			}
			set {
				this.soustotalart4Field = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("cadre-i", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class cadrei {
		
		private decimal taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField;
		
		private decimal droitmutationentrevifsField;
		
		private decimal droitssuccessionField;
		
		private decimal plusvaluesField;
		
		private decimal totalField;
		
		[System.Xml.Serialization.XmlElementAttribute("taxe-publicite-fonciere-tva-sur-mutation-prelevement-liberatoire-enregistrement")]
		public decimal taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement {
			get {
				return this.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField;
			}
			set {
				this.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("droit-mutation-entre-vifs")]
		public decimal droitmutationentrevifs {
			get {
				return this.droitmutationentrevifsField;
			}
			set {
				this.droitmutationentrevifsField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("droits-succession")]
		public decimal droitssuccession {
			get {
				return this.droitssuccessionField;
			}
			set {
				this.droitssuccessionField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("plus-values")]
		public decimal plusvalues {
			get {
				return this.plusvaluesField;
			}
			set {
				this.plusvaluesField = value;
			}
		}
		
		public decimal total {
			get {
				return this.totalField;
			}
			set {
				this.totalField = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class bilan {
		
		private volet4 volet4Field;
		
		private volet5 volet5Field;
		
		[System.Xml.Serialization.XmlElementAttribute("volet-4")]
		public volet4 volet4 {
			get {
				return this.volet4Field;
			}
			set {
				this.volet4Field = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("volet-5")]
		public volet5 volet5 {
			get {
				return this.volet5Field;
			}
			set {
				this.volet5Field = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("volet-4", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class volet4 {
		
		private actif_type actifField;
		
		[System.Xml.Serialization.XmlElementAttribute("actif")]
		public actif_type actif {
			get {
				return this.actifField;
			}
			set {
				this.actifField = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class actif_type {
		
		private actifimmobilise actifimmobiliseField;
		
		private actifcirculantetcomptesregularisation actifcirculantetcomptesregularisationField;
		
		private chargesarepartirsurplusieursexercices chargesarepartirsurplusieursexercicesField;
		
		private totalgeneral totalgeneralField;
		
		private decimal immobilisationsincorporellescorrespondantaudroitdepresentationField;
		
		private bool immobilisationsincorporellescorrespondantaudroitdepresentationFieldSpecified;
		
		private decimal immobilisationsfinancieresamoinsdunanField;
		
		private bool immobilisationsfinancieresamoinsdunanFieldSpecified;
		
		private decimal chargesconstateesdavanceaplusdunanField;
		
		private bool chargesconstateesdavanceaplusdunanFieldSpecified;
		
		[System.Xml.Serialization.XmlElementAttribute("actif-immobilise")]
		public actifimmobilise actifimmobilise {
			get {
				return this.actifimmobiliseField;
			}
			set {
				this.actifimmobiliseField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("actif-circulant-et-comptes-regularisation")]
		public actifcirculantetcomptesregularisation actifcirculantetcomptesregularisation {
			get {
				return this.actifcirculantetcomptesregularisationField;
			}
			set {
				this.actifcirculantetcomptesregularisationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("charges-a-repartir-sur-plusieurs-exercices")]
		public chargesarepartirsurplusieursexercices chargesarepartirsurplusieursexercices {
			get {
				return this.chargesarepartirsurplusieursexercicesField;
			}
			set {
				this.chargesarepartirsurplusieursexercicesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-general")]
		public totalgeneral totalgeneral {
			get {
				return this.totalgeneralField;
			}
			set {
				this.totalgeneralField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("immobilisations-incorporelles-correspondant-au-droit-de-presentation")]
		public decimal immobilisationsincorporellescorrespondantaudroitdepresentation {
			get {
				return this.immobilisationsincorporellescorrespondantaudroitdepresentationField;
			}
			set {
				this.immobilisationsincorporellescorrespondantaudroitdepresentationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool immobilisationsincorporellescorrespondantaudroitdepresentationSpecified {
			get {
				return this.immobilisationsincorporellescorrespondantaudroitdepresentationFieldSpecified;
			}
			set {
				this.immobilisationsincorporellescorrespondantaudroitdepresentationFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("immobilisations-financieres-a-moins-d-un-an")]
		public decimal immobilisationsfinancieresamoinsdunan {
			get {
				return this.immobilisationsfinancieresamoinsdunanField;
			}
			set {
				this.immobilisationsfinancieresamoinsdunanField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool immobilisationsfinancieresamoinsdunanSpecified {
			get {
				return this.immobilisationsfinancieresamoinsdunanFieldSpecified;
			}
			set {
				this.immobilisationsfinancieresamoinsdunanFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("charges-constatees-d-avance-a-plus-d-un-an")]
		public decimal chargesconstateesdavanceaplusdunan {
			get {
				return this.chargesconstateesdavanceaplusdunanField;
			}
			set {
				this.chargesconstateesdavanceaplusdunanField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool chargesconstateesdavanceaplusdunanSpecified {
			get {
				return this.chargesconstateesdavanceaplusdunanFieldSpecified;
			}
			set {
				this.chargesconstateesdavanceaplusdunanFieldSpecified = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("actif-immobilise", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class actifimmobilise {
		
		private capitalsouscritnonappele capitalsouscritnonappeleField;
		
		private immobilisationsincorporelles immobilisationsincorporellesField;
		
		private immobilisationscorporelles immobilisationscorporellesField;
		
		private immobilisationfinancieres immobilisationfinancieresField;
		
		private actifimmobiliseTotal totalField;
		
		[System.Xml.Serialization.XmlElementAttribute("capital-souscrit-non-appele")]
		public capitalsouscritnonappele capitalsouscritnonappele {
			get {
				return this.capitalsouscritnonappeleField;
			}
			set {
				this.capitalsouscritnonappeleField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("immobilisations-incorporelles")]
		public immobilisationsincorporelles immobilisationsincorporelles {
			get {
				return this.immobilisationsincorporellesField;
			}
			set {
				this.immobilisationsincorporellesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("immobilisations-corporelles")]
		public immobilisationscorporelles immobilisationscorporelles {
			get {
				return this.immobilisationscorporellesField;
			}
			set {
				this.immobilisationscorporellesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("immobilisation-financieres")]
		public immobilisationfinancieres immobilisationfinancieres {
			get {
				return this.immobilisationfinancieresField;
			}
			set {
				this.immobilisationfinancieresField = value;
			}
		}
		
		public actifimmobiliseTotal total {
			get {
				return this.totalField;
			}
			set {
				this.totalField = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("capital-souscrit-non-appele", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class capitalsouscritnonappele {
		
		private decimal ammortisField;
		
		private decimal brutField;
		
		private decimal netField;
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public decimal ammortis {
			get {
				return this.ammortisField;
			}
			set {
				this.ammortisField = value;
			}
		}
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public decimal brut {
			get {
				return this.brutField;
			}
			set {
				this.brutField = value;
			}
		}
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public decimal net {
			get {
				return this.netField;
			}
			set {
				this.netField = value;
			}
		}
	}

	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.filing-portal.example/DAP")]
	[System.Xml.Serialization.XmlRootAttribute("immobilisations-incorporelles", Namespace="http://xmlschema.filing-portal.example/DAP", IsNullable=false)]
	public class immobilisationsincorporelles {
		
		private decimal ammortisField;
		
		private decimal brutField;
		
		private decimal netField;
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public decimal ammortis {
			get {
				return this.ammortisField;
			}
			set {
				this.ammortisField = value;
			}
		}
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public decimal brut {
			get {
				return this.brutField;
			}
			set {
				this.brutField = value;
			}
		}
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public decimal net {
			get {
				return this.netField;
			}
			set {
				this.netField = value;
			}
		}
	}
}
