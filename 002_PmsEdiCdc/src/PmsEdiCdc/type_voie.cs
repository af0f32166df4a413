/*
 * Maps XML with repeated unqualified "voie" elements, each holding id, code and lib text, onto
 * plain objects for XmlSerializer.
 */
using System.Xml.Serialization;

namespace PmsEdiCdc
{
    /// <summary>
    /// An empty namespace means the root element must carry no namespace to deserialize.
    /// </summary>
    [XmlRoot(Namespace = "", IsNullable = false)]
    public class type_voie
    {
        [XmlElement("voie", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public voie[] Items;
    }
    public class voie
    {
        [XmlElement(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string id;
        [XmlElement(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string code;
        [XmlElement(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string lib;
    }
}
