// Stand-in for the servers that can't be had here: the notarial bank's EDI SOAP services
// (Habilitation, ValidationVirement, ValidationVirementMulti, AvisOpere, AvisReception,
// ExtraitCompte, ClotureAffaire, EtatClotAffaire, VerifIban), the IBAN and RIB directories
// (getIban, getRIB) and the office directory (getOfficeCodes, getOfficeInfo).
// SOAP 1.1 document/literal on http://127.0.0.1:<port>/ (any path), the operation chosen by the
// SOAPAction header. Start: mono EdiServer.exe <port> [dataFolder]
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Xml;
using System.Xml.Linq;

namespace EdiServer
{
    /// <summary>A refusal sent back as a SOAP fault (HTTP 500).</summary>
    class SoapFault : Exception
    {
        public readonly XElement Detail;
        public SoapFault(string faultString, XElement detail) : base(faultString) { Detail = detail; }
    }

    static class Program
    {
        public static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        public static readonly XNamespace Xsi = "http://www.w3.org/2001/XMLSchema-instance";

        static int Main(string[] args)
        {
            int port;
            if (args.Length < 1 || !int.TryParse(args[0], out port))
            {
                Console.Error.WriteLine("usage: mono EdiServer.exe <port> [dataFolder]");
                return 2;
            }
            string dataFolder = args.Length > 1 ? args[1] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data");
            var bank = new Bank(dataFolder);
            var edi = new EdiServices(bank);
            var dir = new Directories(bank);

            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            Console.WriteLine("EdiServer listening on http://127.0.0.1:" + port + "/ (data: " + Path.GetFullPath(dataFolder) + ")");
            while (true)
            {
                HttpListenerContext ctx = listener.GetContext();
                try { Handle(ctx, edi, dir); }
                catch (Exception ex) { Console.Error.WriteLine(ex); }
                finally { try { ctx.Response.Close(); } catch { } }
            }
        }

        static void Handle(HttpListenerContext ctx, EdiServices edi, Directories dir)
        {
            string action = (ctx.Request.Headers["SOAPAction"] ?? "").Trim().Trim('"');
            string op = action.Substring(action.LastIndexOfAny(new[] { '#', '/' }) + 1);
            XElement header = null, body = null;
            XDocument reply;
            try
            {
                XDocument doc = XDocument.Load(ctx.Request.InputStream);
                XElement env = doc.Root;
                header = Child(Child(env, "Header"), "ENTETE");
                body = Child(env, "Body")?.Elements().FirstOrDefault();
                if (body == null) throw EdiServices.Refuse(100, "Requête vide", "Le corps SOAP ne contient aucun élément");
                Console.WriteLine(DateTime.Now.ToString("HH:mm:ss") + " " + op + " <" + body.Name.LocalName + ">");
                XElement result;
                switch (op)
                {
                    case "Habilitation": result = edi.Habilitation(body, header); break;
                    case "ValidationVirement":
                    case "ValidationVirementMulti": result = edi.ValidationVirement(body, header, op == "ValidationVirementMulti"); break;
                    case "AvisOpere": result = edi.AvisOpere(body); break;
                    case "AvisReception":
                        edi.AvisReception(body);
                        ctx.Response.StatusCode = 202;
                        return;
                    case "ExtraitCompte": result = edi.ExtraitCompte(body); break;
                    case "ClotureAffaire": result = edi.ClotureAffaire(body, header); break;
                    case "EtatClotAffaire": result = edi.EtatClotAffaire(body); break;
                    case "VerifIban": result = edi.VerifIban(body); break;
                    case "getIban": result = dir.GetIban(body); break;
                    case "getRIB": result = dir.GetRib(body); break;
                    case "getOfficeCodesLORROZA": result = dir.GetOfficeCodes(body); break;
                    case "getOfficeInfo": result = dir.GetOfficeInfo(body); break;
                    default: throw EdiServices.Refuse(101, "Opération inconnue", "SOAPAction '" + action + "'");
                }
                reply = Envelope(EchoHeader(header), result);
                ctx.Response.StatusCode = 200;
            }
            catch (SoapFault f)
            {
                Console.WriteLine("  fault: " + f.Detail.Value);
                reply = Envelope(null, new XElement(Soap + "Fault",
                    new XElement("faultcode", "soap:Server"),
                    new XElement("faultstring", f.Message),
                    new XElement("detail", f.Detail)));
                ctx.Response.StatusCode = 500;
            }
            catch (XmlException ex)
            {
                reply = Envelope(null, new XElement(Soap + "Fault",
                    new XElement("faultcode", "soap:Client"),
                    new XElement("faultstring", "Requête XML illisible : " + ex.Message)));
                ctx.Response.StatusCode = 500;
            }
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            var settings = new XmlWriterSettings { Encoding = new UTF8Encoding(false) };
            using (var ms = new MemoryStream())
            {
                using (var w = XmlWriter.Create(ms, settings)) reply.Save(w);
                ctx.Response.ContentLength64 = ms.Length;
                ctx.Response.OutputStream.Write(ms.ToArray(), 0, (int)ms.Length);
            }
        }

        static XDocument Envelope(XElement header, XElement body)
        {
            return new XDocument(new XElement(Soap + "Envelope",
                new XAttribute(XNamespace.Xmlns + "soap", Soap.NamespaceName),
                new XAttribute(XNamespace.Xmlns + "xsi", Xsi.NamespaceName),
                header == null ? null : new XElement(Soap + "Header", header),
                new XElement(Soap + "Body", body)));
        }

        /// <summary>The EDI services send the client's ENTETE back with the bank's time stamp.</summary>
        static XElement EchoHeader(XElement entete)
        {
            if (entete == null) return null;
            XElement copy = Retype(entete, EdiServices.Types);
            copy.Name = EdiServices.Elements + "ENTETE";
            copy.Elements().Where(e => e.Name.LocalName == "TimeStampCDC").Remove();
            copy.Add(new XElement(EdiServices.Types + "TimeStampCDC", XmlConvert.ToString(DateTime.Now, XmlDateTimeSerializationMode.Local)));
            return copy;
        }

        // ---- namespace-tolerant reading (by local name) ----

        public static XElement Child(XElement parent, string name)
        {
            return parent?.Elements().FirstOrDefault(e => e.Name.LocalName == name);
        }

        public static XElement Find(XElement parent, string name)
        {
            return parent?.Descendants().FirstOrDefault(e => e.Name.LocalName == name);
        }

        public static string Val(XElement parent, string name)
        {
            string s = Child(parent, name)?.Value.Trim();
            return string.IsNullOrEmpty(s) ? null : s;
        }

        public static decimal Dec(XElement parent, string name)
        {
            string s = Val(parent, name);
            return s == null ? 0m : XmlConvert.ToDecimal(s);
        }

        public static DateTime? Date(XElement parent, string name) { return Date(Val(parent, name)); }

        public static DateTime? Date(string s)
        {
            if (string.IsNullOrWhiteSpace(s)) return null;
            try { return XmlConvert.ToDateTime(s.Trim(), XmlDateTimeSerializationMode.Local); }
            catch (FormatException) { return null; }
        }

        /// <summary>A copy of an element whose elements all stand in the given namespace.</summary>
        public static XElement Retype(XElement e, XNamespace ns)
        {
            return new XElement(ns + e.Name.LocalName,
                e.Attributes().Where(a => !a.IsNamespaceDeclaration),
                e.Nodes().Select(n => n is XElement ? (object)Retype((XElement)n, ns) : n is XText ? new XText(((XText)n).Value) : null));
        }

        public static string XmlDate(DateTime d) { return d.ToString("yyyy-MM-dd"); }
        public static string XmlDateTime(DateTime d) { return XmlConvert.ToString(d, XmlDateTimeSerializationMode.Local); }
        public static string XmlDec(decimal d) { return XmlConvert.ToString(decimal.Round(d, 2)); }
    }
}
