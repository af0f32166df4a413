using System.Xml.Serialization;


/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlRootAttribute("tableau-de-bord", Namespace="http://xmlschema.ok-demat.com/TDB", IsNullable=false)]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class tableaudebord {
    
    private tableaudebordEntete enteteField;
    
    private Fonds_Dispo_Type fondsdetenusetdisposField;
    
    private Analyse_Fonds_Roulement_Type analysefondsroulementField;
    
    private Origine_FondsRoulement_Type originefondsroulementField;
    
    private Tableau_Bord_Synthese_Type syntheseField;
    
    private Tableau_Bord_Synthese_Type syntheserappelanneeprecedenteField;
    
    private Info_Complementaire_Type informationscomplementairesField;
    
    private string codecsnField;
    
    private System.DateTime datecomptableField;
    
    private string numeroderniereecritureField;
    
    /// <remarks/>
    public tableaudebordEntete entete {
        get {
            return this.enteteField;
        }
        set {
            this.enteteField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("fonds-detenus-et-dispos")]
    public Fonds_Dispo_Type fondsdetenusetdispos {
        get {
            return this.fondsdetenusetdisposField;
        }
        set {
            this.fondsdetenusetdisposField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("analyse-fonds-roulement")]
    public Analyse_Fonds_Roulement_Type analysefondsroulement {
        get {
            return this.analysefondsroulementField;
        }
        set {
            this.analysefondsroulementField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("origine-fonds-roulement")]
    public Origine_FondsRoulement_Type originefondsroulement {
        get {
            return this.originefondsroulementField;
        }
        set {
            this.originefondsroulementField = value;
        }
    }
    
    /// <remarks/>
    public Tableau_Bord_Synthese_Type synthese {
        get {
            return this.syntheseField;
        }
        set {
            this.syntheseField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("synthese-rappel-annee-precedente")]
    public Tableau_Bord_Synthese_Type syntheserappelanneeprecedente {
        get {
            return this.syntheserappelanneeprecedenteField;
        }
        set {
            this.syntheserappelanneeprecedenteField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("informations-complementaires")]
    public Info_Complementaire_Type informationscomplementaires {
        get {
            return this.informationscomplementairesField;
        }
        set {
            this.informationscomplementairesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlAttributeAttribute("code-lorroza", DataType="token")]
    public string codecsn {
        get {
            return this.codecsnField;
        }
        set {
            this.codecsnField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlAttributeAttribute("date-comptable", DataType="date")]
    public System.DateTime datecomptable {
        get {
            return this.datecomptableField;
        }
        set {
            this.datecomptableField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlAttributeAttribute("numero-derniere-ecriture", DataType="token")]
    public string numeroderniereecriture {
        get {
            return this.numeroderniereecritureField;
        }
        set {
            this.numeroderniereecritureField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class tableaudebordEntete {
    
    private System.DateTime dategenerationField;
    
    private string codecrpcenField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("date-generation")]
    public System.DateTime dategeneration {
        get {
            return this.dategenerationField;
        }
        set {
            this.dategenerationField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("code-crpcen", DataType="token")]
    public string codecrpcen {
        get {
            return this.codecrpcenField;
        }
        set {
            this.codecrpcenField = value;
        }
    }
}
