/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Tableau_Bord_Info_Comp_Type {
    
    private int nombrecomptesField;
    
    private decimal soldecomptableField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
    public int nombrecomptes {
        get {
            return this.nombrecomptesField;
        }
        set {
            this.nombrecomptesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
    public decimal soldecomptable {
        get {
            return this.soldecomptableField;
        }
        set {
            this.soldecomptableField = value;
        }
    }
}
