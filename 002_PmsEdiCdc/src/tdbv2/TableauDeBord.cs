using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Web.Services;
using System.Xml.Serialization;
using System.Xml;
using System.Net.Sockets;
using Mangusta.Tokens;
using Mangusta.Tokens.Common;


namespace tdbv2 {
	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
	public class tableaudebordOriginefondsroulementEmploispermanents {
		
		private decimal immoincorporellesField;
		
		private bool immoincorporellesFieldSpecified;
		
		private decimal amortimmoincorpField;
		
		private bool amortimmoincorpFieldSpecified;
		
		private decimal immocorporellesField;
		
		private bool immocorporellesFieldSpecified;
		
		private decimal amortimmocorpField;
		
		private bool amortimmocorpFieldSpecified;
		
		private decimal immofinancieresField;
		
		private bool immofinancieresFieldSpecified;
		
		private decimal amortimmofinancField;
		
		private bool amortimmofinancFieldSpecified;
		
		private decimal totalmField;
		
		private bool totalmFieldSpecified;
		
		[System.Xml.Serialization.XmlElementAttribute("immo-incorporelles")]
		public decimal immoincorporelles {
			get {
				return this.immoincorporellesField;
			}
			set {
				this.immoincorporellesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool immoincorporellesSpecified {
			get {
				return this.immoincorporellesFieldSpecified;
			}
			set {
				this.immoincorporellesFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("amort-immo-incorp")]
		public decimal amortimmoincorp {
			get {
				return this.amortimmoincorpField;
			}
			set {
				this.amortimmoincorpField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool amortimmoincorpSpecified {
			get {
				return this.amortimmoincorpFieldSpecified;
			}
			set {
				this.amortimmoincorpFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("immo-corporelles")]
		public decimal immocorporelles {
			get {
				return this.immocorporellesField;
			}
			set {
				this.immocorporellesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool immocorporellesSpecified {
			get {
				return this.immocorporellesFieldSpecified;
			}
			set {
				this.immocorporellesFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("amort-immo-corp")]
		public decimal amortimmocorp {
			get {
				return this.amortimmocorpField;
			}
			set {
				this.amortimmocorpField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool amortimmocorpSpecified {
			get {
				return this.amortimmocorpFieldSpecified;
			}
			set {
				this.amortimmocorpFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("immo-financieres")]
		public decimal immofinancieres {
			get {
				return this.immofinancieresField;
			}
			set {
				this.immofinancieresField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool immofinancieresSpecified {
			get {
				return this.immofinancieresFieldSpecified;
			}
			set {
				this.immofinancieresFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("amort-immo-financ")]
		public decimal amortimmofinanc {
			get {
				return this.amortimmofinancField;
			}
			set {
				this.amortimmofinancField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool amortimmofinancSpecified {
			get {
				return this.amortimmofinancFieldSpecified;
			}
			set {
				this.amortimmofinancFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-m")]
		public decimal totalm {
			get {
				return this.totalmField;
			}
			set {
				this.totalmField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool totalmSpecified {
			get {
				return this.totalmFieldSpecified;
			}
			set {
				this.totalmFieldSpecified = value;
			}
		}
	}
	 
	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
	public class tableaudebordOriginefondsroulementFondsroulement {
		
		private decimal totalnField;
		
		private bool totalnFieldSpecified;
		
		[System.Xml.Serialization.XmlElementAttribute("total-n")]
		public decimal totaln {
			get {
				return this.totalnField;
			}
			set {
				this.totalnField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool totalnSpecified {
			get {
				return this.totalnFieldSpecified;
			}
			set {
				this.totalnFieldSpecified = value;
			}
		}
	}
	 
	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
	public class tableaudebordSynthese {
		
		private tableaudebordSyntheseCompteresultatcumulmois compteresultatcumulmoisField;
		
		private tableaudebordSyntheseCompteresultatcumulexercice compteresultatcumulexerciceField;
		
		private tableaudebordSyntheseComptebilan comptebilanField;
		
		private decimal excedentcouvfondsdetenusField;
		
		private bool excedentcouvfondsdetenusFieldSpecified;
		
		private decimal tresorerieofficeField;
		
		private bool tresorerieofficeFieldSpecified;
		
		private decimal fondsroulementField;
		
		private bool fondsroulementFieldSpecified;
		
		private decimal tresoreriemoinsdettescourttermeField;
		
		private bool tresoreriemoinsdettescourttermeFieldSpecified;
		
		private decimal clientsdebiteursField;
		
		private bool clientsdebiteursFieldSpecified;
		
		private decimal notairesenconcoursField;
		
		private bool notairesenconcoursFieldSpecified;
		
		private decimal compteattenteField;
		
		private bool compteattenteFieldSpecified;
		
		private decimal valeurajouteeField;
		
		private bool valeurajouteeFieldSpecified;
		
		private decimal excedentbrutField;
		
		private bool excedentbrutFieldSpecified;
		
		[System.Xml.Serialization.XmlElementAttribute("compte-resultat-cumul-mois")]
		public tableaudebordSyntheseCompteresultatcumulmois compteresultatcumulmois {
			get {
				return this.compteresultatcumulmoisField;
			}
			set {
				this.compteresultatcumulmoisField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("compte-resultat-cumul-exercice")]
		public tableaudebordSyntheseCompteresultatcumulexercice compteresultatcumulexercice {
			get {
				return this.compteresultatcumulexerciceField;
			}
			set {
				this.compteresultatcumulexerciceField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("compte-bilan")]
		public tableaudebordSyntheseComptebilan comptebilan {
			get {
				return this.comptebilanField;
			}
			set {
				this.comptebilanField = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("excedent-couv-fonds-detenus")]
		public decimal excedentcouvfondsdetenus {
			get {
				return this.excedentcouvfondsdetenusField;
			}
			set {
				this.excedentcouvfondsdetenusField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool excedentcouvfondsdetenusSpecified {
			get {
				return this.excedentcouvfondsdetenusFieldSpecified;
			}
			set {
				this.excedentcouvfondsdetenusFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("tresorerie-office")]
		public decimal tresorerieoffice {
			get {
				return this.tresorerieofficeField;
			}
			set {
				this.tresorerieofficeField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool tresorerieofficeSpecified {
			get {
				return this.tresorerieofficeFieldSpecified;
			}
			set {
				this.tresorerieofficeFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("fonds-roulement")]
		public decimal fondsroulement {
			get {
				return this.fondsroulementField;
			}
			set {
				this.fondsroulementField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool fondsroulementSpecified {
			get {
				return this.fondsroulementFieldSpecified;
			}
			set {
				this.fondsroulementFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("tresorerie-moins-dettes-court-terme")]
		public decimal tresoreriemoinsdettescourtterme {
			get {
				return this.tresoreriemoinsdettescourttermeField;
			}
			set {
				this.tresoreriemoinsdettescourttermeField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool tresoreriemoinsdettescourttermeSpecified {
			get {
				return this.tresoreriemoinsdettescourttermeFieldSpecified;
			}
			set {
				this.tresoreriemoinsdettescourttermeFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("clients-debiteurs")]
		public decimal clientsdebiteurs {
			get {
				return this.clientsdebiteursField;
			}
			set {
				this.clientsdebiteursField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool clientsdebiteursSpecified {
			get {
				return this.clientsdebiteursFieldSpecified;
			}
			set {
				this.clientsdebiteursFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("notaires-en-concours")]
		public decimal notairesenconcours {
			get {
				return this.notairesenconcoursField;
			}
			set {
				this.notairesenconcoursField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool notairesenconcoursSpecified {
			get {
				return this.notairesenconcoursFieldSpecified;
			}
			set {
				this.notairesenconcoursFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("compte-attente")]
		public decimal compteattente {
			get {
				return this.compteattenteField;
			}
			set {
				this.compteattenteField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool compteattenteSpecified {
			get {
				return this.compteattenteFieldSpecified;
			}
			set {
				this.compteattenteFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("valeur-ajoutee")]
		public decimal valeurajoutee {
			get {
				return this.valeurajouteeField;
			}
			set {
				this.valeurajouteeField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool valeurajouteeSpecified {
			get {
				return this.valeurajouteeFieldSpecified;
			}
			set {
				this.valeurajouteeFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("excedent-brut")]
		public decimal excedentbrut {
			get {
				return this.excedentbrutField;
			}
			set {
				this.excedentbrutField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool excedentbrutSpecified {
			get {
				return this.excedentbrutFieldSpecified;
			}
			set {
				this.excedentbrutFieldSpecified = value;
			}
		}
	}
	 
	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
	public class tableaudebordSyntheseCompteresultatcumulmois {
		
		private decimal produitsexploitationField;
		
		private bool produitsexploitationFieldSpecified;
		
		private decimal chargesexploitationField;
		
		private bool chargesexploitationFieldSpecified;
		
		private decimal resultatexploitationField;
		
		private bool resultatexploitationFieldSpecified;
		
		private decimal resultatfinancierField;
		
		private bool resultatfinancierFieldSpecified;
		
		private decimal resultatexceptionnelField;
		
		private bool resultatexceptionnelFieldSpecified;
		
		private decimal participationimpotsurbeneficeField;
		
		private bool participationimpotsurbeneficeFieldSpecified;
		
		private decimal beneficeperteField;
		
		private bool beneficeperteFieldSpecified;
		
		[System.Xml.Serialization.XmlElementAttribute("produits-exploitation")]
		public decimal produitsexploitation {
			get {
				return this.produitsexploitationField;
			}
			set {
				this.produitsexploitationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool produitsexploitationSpecified {
			get {
				return this.produitsexploitationFieldSpecified;
			}
			set {
				this.produitsexploitationFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("charges-exploitation")]
		public decimal chargesexploitation {
			get {
				return this.chargesexploitationField;
			}
			set {
				this.chargesexploitationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool chargesexploitationSpecified {
			get {
				return this.chargesexploitationFieldSpecified;
			}
			set {
				this.chargesexploitationFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("resultat-exploitation")]
		public decimal resultatexploitation {
			get {
				return this.resultatexploitationField;
			}
			set {
				this.resultatexploitationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool resultatexploitationSpecified {
			get {
				return this.resultatexploitationFieldSpecified;
			}
			set {
				this.resultatexploitationFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("resultat-financier")]
		public decimal resultatfinancier {
			get {
				return this.resultatfinancierField;
			}
			set {
				this.resultatfinancierField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool resultatfinancierSpecified {
			get {
				return this.resultatfinancierFieldSpecified;
			}
			set {
				this.resultatfinancierFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("resultat-exceptionnel")]
		public decimal resultatexceptionnel {
			get {
				return this.resultatexceptionnelField;
			}
			set {
				this.resultatexceptionnelField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool resultatexceptionnelSpecified {
			get {
				return this.resultatexceptionnelFieldSpecified;
			}
			set {
				this.resultatexceptionnelFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("participation-impot-sur-benefice")]
		public decimal participationimpotsurbenefice {
			get {
				return this.participationimpotsurbeneficeField;
			}
			set {
				this.participationimpotsurbeneficeField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool participationimpotsurbeneficeSpecified {
			get {
				return this.participationimpotsurbeneficeFieldSpecified;
			}
			set {
				this.participationimpotsurbeneficeFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("benefice-perte")]
		public decimal beneficeperte {
			get {
				return this.beneficeperteField;
			}
			set {
				this.beneficeperteField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool beneficeperteSpecified {
			get {
				return this.beneficeperteFieldSpecified;
			}
			set {
				this.beneficeperteFieldSpecified = value;
			}
		}
	}
	 
	[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
	[System.SerializableAttribute()]
	[System.Diagnostics.DebuggerStepThroughAttribute()]
	[System.ComponentModel.DesignerCategoryAttribute("code")]
	[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
	public class tableaudebordSyntheseCompteresultatcumulexercice {
		
		private decimal totalproduitsexploitationField;
		
		private bool totalproduitsexploitationFieldSpecified;
		
		private decimal salaireschargessocField;
		
		private bool salaireschargessocFieldSpecified;
		
		private decimal cotisationscrpcensurproduitsField;
		
		private bool cotisationscrpcensurproduitsFieldSpecified;
		
		private decimal remunerationchsocialesnotairesselField;
		
		private bool remunerationchsocialesnotairesselFieldSpecified;
		
		private decimal cotisationssocialesnotairesindscpField;
		
		private bool cotisationssocialesnotairesindscpFieldSpecified;
		
		private decimal autreschargesexploitField;
		
		private bool autreschargesexploitFieldSpecified;
		
		private decimal totalchargesexploitationField;
		
		private bool totalchargesexploitationFieldSpecified;
		
		private decimal resultatexploitationField;
		
		private bool resultatexploitationFieldSpecified;
		
		private decimal resultatfinancierField;
		
		private bool resultatfinancierFieldSpecified;
		
		private decimal resultatexceptionnelField;
		
		private bool resultatexceptionnelFieldSpecified;
		
		private decimal participationimpotsurbeneficeField;
		
		private bool participationimpotsurbeneficeFieldSpecified;
		
		private decimal beneficeperteField;
		
		private bool beneficeperteFieldSpecified;
		
		private decimal prelevementnotindassocscpField;
		
		private bool prelevementnotindassocscpFieldSpecified;
		
		private decimal situationnotindassocscpField;
		
		private bool situationnotindassocscpFieldSpecified;
		
		private int nombretaxesField;
		
		private bool nombretaxesFieldSpecified;
		
		[System.Xml.Serialization.XmlElementAttribute("total-produits-exploitation")]
		public decimal totalproduitsexploitation {
			get {
				return this.totalproduitsexploitationField;
			}
			set {
				this.totalproduitsexploitationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool totalproduitsexploitationSpecified {
			get {
				return this.totalproduitsexploitationFieldSpecified;
			}
			set {
				this.totalproduitsexploitationFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("salaires-charges-soc")]
		public decimal salaireschargessoc {
			get {
				return this.salaireschargessocField;
			}
			set {
				this.salaireschargessocField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool salaireschargessocSpecified {
			get {
				return this.salaireschargessocFieldSpecified;
			}
			set {
				this.salaireschargessocFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("cotisations-crpcen-sur-produits")]
		public decimal cotisationscrpcensurproduits {
			get {
				return this.cotisationscrpcensurproduitsField;
			}
			set {
				this.cotisationscrpcensurproduitsField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool cotisationscrpcensurproduitsSpecified {
			get {
				return this.cotisationscrpcensurproduitsFieldSpecified;
			}
			set {
				this.cotisationscrpcensurproduitsFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("remuneration-ch-sociales-notaires-sel")]
		public decimal remunerationchsocialesnotairessel {
			get {
				return this.remunerationchsocialesnotairesselField;
			}
			set {
				this.remunerationchsocialesnotairesselField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool remunerationchsocialesnotairesselSpecified {
			get {
				return this.remunerationchsocialesnotairesselFieldSpecified;
			}
			set {
				this.remunerationchsocialesnotairesselFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("cotisations-sociales-notaires-ind-scp")]
		public decimal cotisationssocialesnotairesindscp {
			get {
				return this.cotisationssocialesnotairesindscpField;
			}
			set {
				this.cotisationssocialesnotairesindscpField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool cotisationssocialesnotairesindscpSpecified {
			get {
				return this.cotisationssocialesnotairesindscpFieldSpecified;
			}
			set {
				this.cotisationssocialesnotairesindscpFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("autres-charges-exploit")]
		public decimal autreschargesexploit {
			get {
				return this.autreschargesexploitField;
			}
			set {
				this.autreschargesexploitField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool autreschargesexploitSpecified {
			get {
				return this.autreschargesexploitFieldSpecified;
			}
			set {
				this.autreschargesexploitFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("total-charges-exploitation")]
		public decimal totalchargesexploitation {
			get {
				return this.totalchargesexploitationField;
			}
			set {
				this.totalchargesexploitationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool totalchargesexploitationSpecified {
			get {
				return this.totalchargesexploitationFieldSpecified;
			}
			set {
				this.totalchargesexploitationFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("resultat-exploitation")]
		public decimal resultatexploitation {
			get {
				return this.resultatexploitationField;
			}
			set {
				this.resultatexploitationField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool resultatexploitationSpecified {
			get {
				return this.resultatexploitationFieldSpecified;
			}
			set {
				this.resultatexploitationFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("resultat-financier")]
		public decimal resultatfinancier {
			get {
				return this.resultatfinancierField;
			}
			set {
				this.resultatfinancierField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool resultatfinancierSpecified {
			get {
				return this.resultatfinancierFieldSpecified;
			}
			set {
				this.resultatfinancierFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("resultat-exceptionnel")]
		public decimal resultatexceptionnel {
			get {
				return this.resultatexceptionnelField;
			}
			set {
				this.resultatexceptionnelField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool resultatexceptionnelSpecified {
			get {
				return this.resultatexceptionnelFieldSpecified;
			}
			set {
				this.resultatexceptionnelFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("participation-impot-sur-benefice")]
		public decimal participationimpotsurbenefice {
			get {
				return this.participationimpotsurbeneficeField;
			}
			set {
				this.participationimpotsurbeneficeField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool participationimpotsurbeneficeSpecified {
			get {
				return this.participationimpotsurbeneficeFieldSpecified;
			}
			set {
				this.participationimpotsurbeneficeFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("benefice-perte")]
		public decimal beneficeperte {
			get {
				return this.beneficeperteField;
			}
			set {
				this.beneficeperteField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool beneficeperteSpecified {
			get {
				return this.beneficeperteFieldSpecified;
			}
			set {
				this.beneficeperteFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("prelevement-not-ind-assoc-scp")]
		public decimal prelevementnotindassocscp {
			get {
				return this.prelevementnotindassocscpField;
			}
			set {
				this.prelevementnotindassocscpField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool prelevementnotindassocscpSpecified {
			get {
				return this.prelevementnotindassocscpFieldSpecified;
			}
			set {
				this.prelevementnotindassocscpFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("situation-not-ind-assoc-scp")]
		public decimal situationnotindassocscp {
			get {
				return this.situationnotindassocscpField;
			}
			set {
				this.situationnotindassocscpField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool situationnotindassocscpSpecified {
			get {
				return this.situationnotindassocscpFieldSpecified;
			}
			set {
				this.situationnotindassocscpFieldSpecified = value;
			}
		}
		
		[System.Xml.Serialization.XmlElementAttribute("nombre-taxes")]
		public int nombretaxes {
			get {
				return this.nombretaxesField;
			}
			set {
				this.nombretaxesField = value;
			}
		}
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool nombretaxesSpecified {
			get {
				return this.nombretaxesFieldSpecified;
			}
			set {
				this.nombretaxesFieldSpecified = value;
			}
		}
	}
}
