using System;
using System.Text;
using System.IO;
using System.Xml;
using System.Xml.Schema;
using System.Xml.Serialization;

namespace PmsEdiCdc
{
    /// <summary>
    /// Serialise un objet en xml non structuré puis le sauvegarde dans fName
    /// </summary>
    /// <param name="fNameXml">Nom du fichier XML</param>
    /// <param name="obj">Document à serialiser</param>
    public class serializer
    {
        public void serialize(string fNameXml, object obj)
        {
            XmlSerializer xs = new XmlSerializer(obj.GetType());
            if (fNameXml.ToUpper().EndsWith(".TXT")) fNameXml = fNameXml.Substring(0, fNameXml.Length - 4);
            if (!fNameXml.ToUpper().EndsWith(".XML")) fNameXml += ".xml";
            Stream filestream = new FileStream(fNameXml, System.IO.FileMode.Create);
            XmlWriter writer = new XmlTextWriter(filestream, new UTF8Encoding());
            try
            {
                xs.Serialize(writer, obj);
            }
            finally
            {
                writer.Close();
            }
        }
    }
}
