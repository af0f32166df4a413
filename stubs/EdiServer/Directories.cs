// Stand-in for the directories that can't be had here: the IBAN directory (urn://#getIban,
// http://www.adsn.fr/rmn-iban/v1.0), the RIB directory (urn://#getRIB,
// http://www.adsn.fr/rmn-rib/v1.0) and the office directory (getOfficeCodesLORROZA,
// getOfficeInfo, http://ficen.lorroza.fr/wsdl/office/), answering from the offices of the data
// folder by the criteria sent.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml.Linq;
using static EdiServer.Program;

namespace EdiServer
{
    class Directories
    {
        static readonly XNamespace IbanNs = "http://www.adsn.fr/rmn-iban/v1.0";
        static readonly XNamespace RibNs = "http://www.adsn.fr/rmn-rib/v1.0";
        static readonly XNamespace Notariat = "http://www.adsn.fr/notariat/v1.0";
        static readonly XNamespace OfficeNs = "http://ficen.lorroza.fr/wsdl/office/";
        static readonly XNamespace OfficeTypes = "http://ficen.lorroza.fr/wsdl/office/types";

        readonly Bank bank;
        public Directories(Bank bank) { this.bank = bank; }

        /// <summary>Directory fault: errorMessage with the code and label, each declaring its own prefix.</summary>
        static SoapFault Refuse(XNamespace ns, int code, string label)
        {
            return new SoapFault(label, new XElement(ns + "errorMessage",
                new XAttribute(XNamespace.Xmlns + "ns1", ns.NamespaceName),
                new XElement(Notariat + "code", new XAttribute(XNamespace.Xmlns + "ns2", Notariat.NamespaceName), code.ToString("000")),
                new XElement(Notariat + "label", new XAttribute(XNamespace.Xmlns + "ns3", Notariat.NamespaceName), label)));
        }

        /// <summary>Office directory fault, in the plain TYPEMSG/IDMSG/LIBMSG form.</summary>
        static SoapFault OfficeRefuse(int id, string lib)
        {
            return new SoapFault(lib, new XElement(OfficeTypes + "erreur",
                new XElement(OfficeTypes + "TYPEMSG", "ERR"), new XElement(OfficeTypes + "IDMSG", id), new XElement(OfficeTypes + "LIBMSG", lib)));
        }

        static bool Like(string value, string criterion)
        {
            return criterion == null || (value ?? "").IndexOf(criterion, StringComparison.OrdinalIgnoreCase) >= 0;
        }

        public XElement GetIban(XElement request) { return Lookup(request, IbanNs, "getIbanResponse", true); }

        public XElement GetRib(XElement request) { return Lookup(request, RibNs, "getRIBResponse", false); }

        XElement Lookup(XElement q, XNamespace ns, string response, bool iban)
        {
            string crpcen = Val(q, "crpcen"), name = Val(q, "officeName"), type = Val(q, "accountType"),
                postalCode = Val(q, "postalCode"), city = Val(q, "city"), address = Val(q, "address");
            if (crpcen == null && name == null && postalCode == null && city == null && address == null)
                throw Refuse(ns, 100, "Aucun critère de recherche");
            if (type != null && type != "office" && type != (iban ? "client" : "DCN"))
                throw Refuse(ns, 101, "Type de compte inconnu : " + type);
            // The RIB directory calls the clients' account DCN; the IBAN directory inverts the office and
            // client types, in what it filters on and in what it answers.
            string accountType = type == "DCN" ? "client" : iban && type != null ? (type == "office" ? "client" : "office") : type;
            List<Office> found = bank.Offices.Where(o => (crpcen == null || o.Crpcen == crpcen) && Like(o.Name, name)
                && (postalCode == null || o.Attr("postalCode").StartsWith(postalCode)) && Like(o.Attr("city"), city)
                && Like(o.Attr("line3") + " " + o.Attr("line4") + " " + o.Attr("line5"), address)).ToList();
            if (found.Count == 0) throw Refuse(ns, 102, "Aucun office ne correspond aux critères");
            return new XElement(ns + response, new XElement(ns + "offices", found.Select(o => new XElement(ns + "office",
                new XElement(ns + "crpcen", o.Crpcen),
                new XElement(ns + "officeName", o.Name),
                new XElement(ns + "address",
                    new XElement(Notariat + "corporateName", o.Name),
                    new XElement(Notariat + "line3", o.Attr("line3")),
                    new XElement(Notariat + "line4", o.Attr("line4")),
                    new XElement(Notariat + "line5", o.Attr("line5")),
                    new XElement(Notariat + "postalCode", o.Attr("postalCode")),
                    new XElement(Notariat + "locality", o.Attr("city")),
                    new XElement(Notariat + "country", o.Attr("country"))),
                o.Accounts.Where(a => accountType == null || a.Type == accountType).Select(a => iban
                    ? new XElement(ns + "account",
                        new XElement(ns + "accountType", a.Type == "office" ? "client" : "office"),
                        new XElement(ns + "accountLabel", a.Label),
                        new XElement(ns + "accountBankCode", a.Bank),
                        new XElement(ns + "accountCounterCode", a.Counter),
                        new XElement(ns + "accountNumber", a.Number),
                        new XElement(ns + "accountRibKey", a.Key),
                        new XElement(ns + "accountCurrency", a.Currency),
                        new XElement(ns + "accountIbanDecomposition", string.Join(" ", Enumerable.Range(0, (a.Iban.Length + 3) / 4).Select(i => a.Iban.Substring(i * 4, Math.Min(4, a.Iban.Length - i * 4))))),
                        new XElement(ns + "accountIbanBic", a.Bic))
                    : new XElement(ns + "account",
                        new XElement(ns + "accountType", a.Type == "client" ? "DCN" : a.Type),
                        new XElement(ns + "accountLabel", a.Label),
                        new XElement(ns + "accountNumber", a.Number),
                        new XElement(ns + "accountCurrency", a.Currency),
                        new XElement(ns + "ribKey", a.Key)))))));
        }

        Office OfficeByCode(string code)
        {
            if (code == null) throw OfficeRefuse(201, "Code office absent");
            Office o = bank.Offices.FirstOrDefault(x => x.Crpcen == code || x.Data.Elements("code").Any(c => (string)c.Attribute("value") == code));
            if (o == null) throw OfficeRefuse(200, "Office inconnu : " + code);
            return o;
        }

        /// <summary>The office code in force on a day, from the office's code history.</summary>
        static string CodeOn(Office o, DateTime day)
        {
            return o.Data.Elements("code").Where(c => Date((string)c.Attribute("from")) <= day && (Date((string)c.Attribute("to")) ?? DateTime.MaxValue) >= day)
                .Select(c => (string)c.Attribute("value")).FirstOrDefault();
        }

        public XElement GetOfficeCodes(XElement q)
        {
            Office o = OfficeByCode(Val(q, "codeCrpcen"));
            DateTime debut = Date(q, "dateDebut") ?? DateTime.Today, fin = Date(q, "dateFin") ?? DateTime.Today;
            if (debut.Year == 1) debut = DateTime.Today;
            if (fin.Year == 1) fin = DateTime.Today;
            if (debut > fin) throw OfficeRefuse(202, "Période invalide");
            return new XElement(OfficeNs + "CodesOfficeResponse",
                new XElement(OfficeTypes + "codeOfficeCrpcen", o.Crpcen),
                new XElement(OfficeTypes + "codeOfficeLorroza", CodeOn(o, DateTime.Today)),
                new XElement(OfficeTypes + "codeStonLorrozaActuel", CodeOn(o, DateTime.Today)),
                new XElement(OfficeTypes + "codeStonLorrozaDebut", CodeOn(o, debut)),
                new XElement(OfficeTypes + "codeStonLorrozaFin", CodeOn(o, fin)),
                o.Data.Elements("notaire")
                    .Where(n => Date((string)n.Attribute("from")) <= fin && (Date((string)n.Attribute("to")) ?? DateTime.MaxValue) >= debut)
                    .Select(n => new XElement(OfficeTypes + "notairesCodeLorroza",
                        new XElement(OfficeTypes + "codeLorroza", (string)n.Attribute("code")),
                        new XElement(OfficeTypes + "nom", (string)n.Attribute("nom")),
                        new XElement(OfficeTypes + "prenom", (string)n.Attribute("prenom")),
                        new XElement(OfficeTypes + "dateDebutPresence", (string)n.Attribute("from")),
                        n.Attribute("to") == null ? null : new XElement(OfficeTypes + "dateFinPresence", (string)n.Attribute("to")))));
        }

        public XElement GetOfficeInfo(XElement q)
        {
            Office o = OfficeByCode(q.Value.Trim() == "" ? null : q.Value.Trim());
            return new XElement(OfficeNs + "OfficeInfoResponse",
                new XElement(OfficeTypes + "codeCrpcen", o.Crpcen),
                new XElement(OfficeTypes + "nom", o.Name),
                new XElement(OfficeTypes + "adresseLigne1", o.Name),
                new XElement(OfficeTypes + "adresseLigne3", o.Attr("line3")),
                new XElement(OfficeTypes + "adresseLigne4", o.Attr("line4")),
                new XElement(OfficeTypes + "adresseLigne5", o.Attr("line5")),
                new XElement(OfficeTypes + "codePostal", o.Attr("postalCode")),
                new XElement(OfficeTypes + "ville", o.Attr("city")),
                new XElement(OfficeTypes + "telephone", o.Attr("phone")),
                new XElement(OfficeTypes + "telecopie", o.Attr("fax")),
                new XElement(OfficeTypes + "courriel", o.Attr("email")),
                o.Data.Elements("notaire").Where(n => (Date((string)n.Attribute("to")) ?? DateTime.MaxValue) >= DateTime.Today)
                    .Select(n => new XElement(OfficeTypes + "notaires",
                        new XElement(OfficeTypes + "nom", (string)n.Attribute("nom")),
                        new XElement(OfficeTypes + "prenom", (string)n.Attribute("prenom")),
                        new XElement(OfficeTypes + "telephone", (string)n.Attribute("telephone")),
                        new XElement(OfficeTypes + "courriel", (string)n.Attribute("courriel")))));
        }
    }
}
