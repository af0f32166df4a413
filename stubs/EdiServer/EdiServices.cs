// Stand-in for the notarial bank's EDI SOAP services (body elements in
// elements.schema.notaire.edi.icdc.fr, their content in types.schema.notaire.edi.icdc.fr):
// Habilitation, ValidationVirement(Multi), AvisOpere, AvisReception, ExtraitCompte,
// ClotureAffaire, EtatClotAffaire and VerifIban, working on the offices' accounts and the
// operations recorded in the data folder. A refused request gets the fault the clients parse:
// faultstring fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo, detail edi-types:IDMSG/LIBMSG/CPLMSG
// (VerifIban: unprefixed TYPEMSG/IDMSG/LIBMSG/CPLMSG).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml.Linq;
using static EdiServer.Program;

namespace EdiServer
{
    class EdiServices
    {
        public static readonly XNamespace Elements = "elements.schema.notaire.edi.icdc.fr";
        public static readonly XNamespace Types = "types.schema.notaire.edi.icdc.fr";

        // Element order of the schema types that the services fill in.
        static readonly Dictionary<string, string[]> Order = new Dictionary<string, string[]>
        {
            { "VIREMENT", new[] { "DTCREAT", "DTEFFET", "DEVISE", "ORIGINE", "REFVIRT", "LIDEST", "LIBS" } },
            { "ORIGINE", new[] { "CPTO", "MNTO", "NOMDOINIT" } },
            { "REFVIRT", new[] { "VALIDS", "IDCLT", "NOMCLT", "TYPE", "ETAT", "CODE", "AFF", "CRE", "NATVIR", "CATVIR" } },
            { "CODE", new[] { "REFCLT", "REFEDI", "DTEDI", "REFTC", "DTTC", "REFEXT" } },
            { "CLOTURE", new[] { "DTCREAT", "DTEFFET", "DEVISE", "ORIGINE_CLOT", "REFCLOT", "DEST_CLOT", "LIBS" } },
            { "ORIGINE_CLOT", new[] { "CPTO", "MNTO" } },
            { "REFCLOT", new[] { "VALIDS", "IDCLT", "NOMCLT", "ETAT", "CODE", "AFF" } },
            { "DEST_CLOT", new[] { "CPTDEST", "MNTDEST" } },
        };

        static readonly Dictionary<string, int> EtatId = new Dictionary<string, int> { { "OK", 1500 }, { "KO", 1510 }, { "BA", 1520 }, { "AT", 1530 } };
        static readonly Dictionary<string, string> EtatLib = new Dictionary<string, string>
        {
            { "OK", "OK : Votre ordre a bien été pris en charge" },
            { "KO", "KO : Votre ordre a été refusé" },
            { "BA", "BA : Votre ordre est en base alerte" },
            { "AT", "AT : Votre ordre est en attente de traitement" },
        };

        readonly Bank bank;
        public EdiServices(Bank bank) { this.bank = bank; }

        /// <summary>bare: the detail's elements unprefixed, the form ServiceReal's CONTROLEIBAN parses.</summary>
        public static SoapFault Refuse(int id, string lib, string cpl, bool bare = false)
        {
            return new SoapFault("fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo",
                new XElement((bare ? Types : Elements) + "ERRMSG",
                    bare ? null : new XAttribute(XNamespace.Xmlns + "edi-elements", Elements.NamespaceName),
                    bare ? null : new XAttribute(XNamespace.Xmlns + "edi-types", Types.NamespaceName),
                    new XElement(Types + "TYPEMSG", "ERR"),
                    new XElement(Types + "IDMSG", id),
                    new XElement(Types + "LIBMSG", lib),
                    new XElement(Types + "CPLMSG", cpl ?? "")));
        }

        static XElement InfoMsg(string type, int id, string lib, string cpl)
        {
            return new XElement(Types + "INFOMSG", new XElement(Types + "TYPEMSG", type), new XElement(Types + "IDMSG", id),
                new XElement(Types + "LIBMSG", lib), new XElement(Types + "CPLMSG", cpl ?? ""));
        }

        static XElement Avopere(XElement operation, string etat, string cpl)
        {
            return new XElement(Elements + "AVOPERE", operation,
                new XElement(Types + "MSG", InfoMsg("AO", EtatId[etat], EtatLib[etat], cpl)));
        }

        static XElement Ensure(XElement parent, string name)
        {
            XElement c = Child(parent, name);
            if (c != null) return c;
            c = new XElement(Types + name);
            string[] order;
            if (Order.TryGetValue(parent.Name.LocalName, out order))
            {
                int i = Array.IndexOf(order, name);
                XElement next = parent.Elements().FirstOrDefault(e => Array.IndexOf(order, e.Name.LocalName) > i);
                if (next != null) { next.AddBeforeSelf(c); return c; }
            }
            parent.Add(c);
            return c;
        }

        static void Set(XElement parent, string name, object value)
        {
            XElement c = Ensure(parent, name);
            c.RemoveAttributes();
            c.Value = value.ToString();
        }

        /// <summary>The validating user: the one whose DN the header gives, else the first user of the calling office.</summary>
        XElement Caller(XElement entete)
        {
            string dn = Val(entete, "DN");
            if (dn == null)
                return bank.Offices.Where(o => o.Attr("caller") == "true").Select(o => o.Data.Element("valideur")).FirstOrDefault();
            XElement user = bank.Offices.SelectMany(o => o.Data.Elements("valideur")).FirstOrDefault(u => (string)u.Attribute("DN") == dn);
            if (user == null) throw Refuse(110, "Utilisateur non habilité", "DN inconnu : " + dn);
            return user;
        }

        /// <summary>Null when the beneficiary's account has valid check digits, else the reason.</summary>
        static string CheckDestination(XElement cpt)
        {
            if (cpt == null) return "compte bénéficiaire absent";
            string bban = Rib.Clean(Val(cpt, "BBAN")), cpy = Val(cpt, "CPY"), ctr = Val(cpt, "CTR");
            string rib = Val(cpt, "CBQ") + Val(cpt, "CGU") + Val(cpt, "CPT") + Val(cpt, "CLERIB");
            string iban = null;
            if (cpy == null && bban.Length > 4 && char.IsLetter(bban[0]) && char.IsLetter(bban[1]) && char.IsDigit(bban[2]) && char.IsDigit(bban[3]))
                iban = bban;
            else if (cpy != null && ctr != null)
                iban = Rib.Clean(cpy + ctr + (bban != "" ? bban : rib));
            if (iban != null)
                return Rib.IbanValid(iban) ? null
                    : "IBAN " + iban + " : clé de contrôle invalide" + (iban.Length > 4 ? " (attendue " + Rib.CheckDigits(iban.Substring(0, 2), iban.Substring(4)) + ")" : "");
            if (Val(cpt, "CBQ") != null && Val(cpt, "CGU") != null && Val(cpt, "CPT") != null && Val(cpt, "CLERIB") != null)
                return Rib.RibKeyValid(Val(cpt, "CBQ"), Val(cpt, "CGU"), Val(cpt, "CPT"), Val(cpt, "CLERIB")) ? null : "RIB " + rib + " : clé RIB invalide";
            return "IBAN du bénéficiaire absent";
        }

        static string Describe(XElement cpt)
        {
            return cpt == null ? "compte absent" : string.Join(" ", cpt.Elements().Where(e => e.Value != "").Select(e => e.Name.LocalName + "=" + e.Value));
        }

        // ---- balances and recorded operations ----

        IEnumerable<XElement> Operations(string kind)
        {
            return bank.Ops.Root.Elements("operation").Where(o => (string)o.Attribute("kind") == kind);
        }

        /// <summary>Amount of an operation on an account: negative when debited, positive when credited.</summary>
        static IEnumerable<decimal> Movements(XElement op, Account a)
        {
            if ((string)op.Attribute("etat") == "KO") yield break;
            if ((string)op.Attribute("account") == a.Bban) yield return -(decimal)op.Attribute("amount");
            foreach (XElement c in op.Elements("credit").Where(c => (string)c.Attribute("account") == a.Bban))
                yield return (decimal)c.Attribute("amount");
        }

        decimal Balance(Account a)
        {
            return a.OpeningBalance + bank.Ops.Root.Elements("operation").SelectMany(o => Movements(o, a)).Sum();
        }

        static DateTime Valeur(XElement operation)
        {
            DateTime? effet = Date(operation, "DTEFFET");
            return effet.HasValue && effet.Value.Date > DateTime.Today ? effet.Value.Date : DateTime.Today;
        }

        XElement Record(string kind, string reference, XElement operation, Account from, decimal amount, string etat, IEnumerable<XElement> credits, params object[] more)
        {
            var op = new XElement("operation",
                new XAttribute("kind", kind), new XAttribute("ref", reference),
                new XAttribute("refclt", Val(Find(operation, "CODE"), "REFCLT") ?? ""),
                new XAttribute("date", XmlDateTime(DateTime.Now)), new XAttribute("valeur", XmlDate(Valeur(operation))),
                new XAttribute("account", from.Bban), new XAttribute("amount", XmlDec(amount)),
                new XAttribute("etat", etat), new XAttribute("received", "false"), more, credits, operation);
            bank.Ops.Root.Add(op);
            bank.Save();
            return op;
        }

        /// <summary>
        /// The recorded operation that a REFVIRT or REFCLOT of the request names by its EDI or
        /// client reference (or affaire); named tells whether the request gave any reference.
        /// </summary>
        XElement FindOperation(XElement request, out bool named, params string[] kinds)
        {
            named = false;
            foreach (string kind in kinds)
                foreach (XElement reference in request.Descendants().Where(e => e.Name.LocalName == (kind == "VIREMENT" ? "REFVIRT" : "REFCLOT")))
                {
                    XElement code = Child(reference, "CODE");
                    string refedi = Val(code, "REFEDI"), refclt = Val(code, "REFCLT"), aff = Val(Child(reference, "AFF"), "IDAFF");
                    XElement op = refedi != null ? Operations(kind).LastOrDefault(o => (string)o.Attribute("ref") == refedi)
                        : refclt != null ? Operations(kind).LastOrDefault(o => (string)o.Attribute("refclt") == refclt)
                        : aff != null ? Operations(kind).LastOrDefault(o => (string)o.Attribute("aff") == aff) : null;
                    named |= refedi != null || refclt != null || aff != null;
                    if (op != null) return op;
                }
            return null;
        }

        /// <summary>A waiting closing is carried out once its effective date has come.</summary>
        void Refresh(XElement op)
        {
            if ((string)op.Attribute("etat") != "AT" || (DateTime)op.Attribute("valeur") > DateTime.Today) return;
            op.SetAttributeValue("etat", "OK");
            XElement refclot = Child(op.Elements().Last(), "REFCLOT");
            Set(refclot, "ETAT", "OK");
            XElement code = Child(refclot, "CODE");
            Set(code, "REFTC", "TC" + ((string)op.Attribute("ref")).Substring(3));
            Set(code, "DTTC", XmlDateTime(DateTime.Now));
            bank.Save();
        }

        // ---- operations ----

        public XElement Habilitation(XElement dem, XElement entete)
        {
            XElement user = Caller(entete);
            if (user == null) throw Refuse(110, "Utilisateur non habilité", "aucun utilisateur pour ce poste");
            XElement office = user.Parent;
            var keys = new List<XElement>
            {
                Cle("CRPCEN", (string)office.Attribute("crpcen")),
                Cle("DTTC", XmlDate(DateTime.Today)),
            };
            keys.AddRange(user.Attributes().Select(a => Cle(a.Name.LocalName, a.Value)));
            return new XElement(Elements + "MSG",
                InfoMsg("HAB", 1000, "Habilitation de " + (string)user.Attribute("PREVAL") + " " + (string)user.Attribute("NOMVAL"), (string)office.Attribute("name")),
                new XElement(Types + "REFMSG", keys));
        }

        static XElement Cle(string name, string value)
        {
            bool entier = value.Length > 0 && value.All(char.IsDigit);
            return new XElement(Types + "CLEMSG",
                new XElement(Types + "NOMCLEMSG", name),
                new XElement(Types + "TYPECLEMSG", entier ? "Integer" : "Alphanumerique"),
                new XElement(Types + "VCLEMSG", new XElement(Types + (entier ? "Entier" : "Chaine"), value)));
        }

        public XElement ValidationVirement(XElement body, XElement entete, bool multi)
        {
            XElement vir = Retype(body, Types);
            vir.Name = Types + "VIREMENT";
            XElement origine = Ensure(vir, "ORIGINE");
            Account from = bank.FindAccount(Child(origine, "CPTO"));
            if (from == null) throw Refuse(120, "Compte débiteur inconnu", Describe(Child(origine, "CPTO")));
            List<XElement> dests = Ensure(vir, "LIDEST").Elements().ToList();
            if (dests.Count == 0) throw Refuse(121, "Aucun bénéficiaire", "LIDEST est vide");
            if (!multi && dests.Count > 1) throw Refuse(127, "Plusieurs bénéficiaires", "un virement simple n'a qu'un bénéficiaire");
            decimal total = 0;
            var credits = new List<XElement>();
            foreach (XElement d in dests)
            {
                string err = CheckDestination(Child(d, "CPTDEST"));
                if (err != null) throw Refuse(121, "Compte bénéficiaire invalide", err);
                decimal m = Dec(d, "MNTDEST");
                if (m <= 0) throw Refuse(122, "Montant invalide", "montant du bénéficiaire : " + XmlDec(m));
                total += m;
                Account to = bank.FindAccount(Child(d, "CPTDEST"));
                if (to != null) credits.Add(new XElement("credit", new XAttribute("account", to.Bban), new XAttribute("amount", XmlDec(m))));
            }
            decimal mnto = Dec(origine, "MNTO");
            if (mnto != 0 && mnto != total) throw Refuse(125, "Montant incohérent", "montant débité " + XmlDec(mnto) + ", total des bénéficiaires " + XmlDec(total));
            string devise = Val(vir, "DEVISE");
            if (devise != null && devise != from.Currency) throw Refuse(124, "Devise incorrecte", devise + " au lieu de " + from.Currency);
            XElement user = Caller(entete);
            decimal limite;
            if (user != null && decimal.TryParse((string)user.Attribute("limiteMontant"), out limite) && total > limite)
                throw Refuse(123, "Montant supérieur à la limite autorisée", XmlDec(total) + " > " + XmlDec(limite));

            decimal solde = Balance(from);
            string etat = total <= solde ? "OK" : "KO";
            string reference = bank.NextReference("VIR");
            XElement refvirt = Ensure(vir, "REFVIRT");
            Ensure(refvirt, "VALIDS");
            Set(refvirt, "ETAT", etat);
            XElement code = Ensure(refvirt, "CODE");
            Set(code, "REFEDI", reference);
            Set(code, "DTEDI", XmlDateTime(DateTime.Now));
            if (etat == "OK")
            {
                Set(code, "REFTC", "TC" + reference.Substring(3));
                Set(code, "DTTC", XmlDateTime(DateTime.Now));
            }
            Ensure(origine, "CPTO");
            Ensure(vir, "LIBS");
            Record("VIREMENT", reference, vir, from, total, etat, credits);
            return Avopere(new XElement(vir), etat, etat == "OK" ? reference : "Provision insuffisante : solde disponible " + XmlDec(solde));
        }

        public XElement AvisOpere(XElement dem)
        {
            bool named;
            XElement op = FindOperation(dem, out named, "VIREMENT", "CLOTURE");
            if (op == null && !named)
            {
                // No reference: the oldest notice not yet acknowledged since DTDEB.
                DateTime since = Date(Find(dem, "DTDEB")?.Value) ?? DateTime.MinValue;
                op = bank.Ops.Root.Elements("operation").FirstOrDefault(o => (string)o.Attribute("received") == "false" && ((DateTime)o.Attribute("date")).Date >= since.Date);
                if (op == null) throw Refuse(131, "Aucun avis d'opéré en attente", "depuis le " + XmlDate(since));
            }
            if (op == null) throw Refuse(130, "Opération inconnue", Describe(Find(dem, "CODE")));
            Refresh(op);
            string etat = (string)op.Attribute("etat");
            return Avopere(new XElement(op.Elements().Last()), etat, (string)op.Attribute("ref"));
        }

        public void AvisReception(XElement msg)
        {
            bool named;
            XElement op = FindOperation(msg, out named, "VIREMENT", "CLOTURE");
            if (op == null) { Console.WriteLine("  avis de réception sans opération connue"); return; }
            XElement reponse = msg.Descendants().Where(e => e.Name.LocalName == "CLEMSG")
                .FirstOrDefault(c => string.Equals(Val(c, "NOMCLEMSG"), "reponse", StringComparison.OrdinalIgnoreCase));
            op.SetAttributeValue("received", "true");
            op.SetAttributeValue("reception", XmlDateTime(DateTime.Now));
            op.SetAttributeValue("reponse", reponse == null ? "" : Find(reponse, "VCLEMSG").Value);
            bank.Save();
        }

        public XElement ExtraitCompte(XElement dem)
        {
            Account a = bank.FindAccount(Find(dem, "CPTE"));
            if (a == null) throw Refuse(140, "Compte inconnu", Describe(Find(dem, "CPTE")));
            DateTime fin = (Date(Find(dem, "DTFIN")?.Value) ?? DateTime.Today).Date;
            DateTime deb = (Date(Find(dem, "DTDEB")?.Value) ?? fin.AddMonths(-1)).Date;
            if (deb > fin) throw Refuse(141, "Période invalide", XmlDate(deb) + " > " + XmlDate(fin));
            string devise = dem.Descendants().Where(e => e.Name.LocalName == "DEVISE").Select(e => e.Value.Trim()).FirstOrDefault(v => v != "");
            if (devise != null && devise != a.Currency) throw Refuse(142, "Devise incorrecte", devise + " au lieu de " + a.Currency);

            decimal soldeDeb = a.OpeningBalance, mouvements = 0;
            var lignes = new List<XElement>();
            foreach (XElement op in bank.Ops.Root.Elements("operation"))
            {
                DateTime date = ((DateTime)op.Attribute("date")).Date;
                foreach (decimal m in Movements(op, a))
                {
                    if (date < deb) soldeDeb += m;
                    else if (date <= fin) { mouvements += m; lignes.Add(Ligne(op, m, a)); }
                }
            }
            return new XElement(Elements + "EXTRAIT",
                new XElement(Types + "TIMESTAMP", XmlDateTime(DateTime.Now)),
                new XElement(Types + "DTDEB", XmlDate(deb)),
                new XElement(Types + "DTFIN", XmlDate(fin)),
                new XElement(Types + "DEVISE", a.Currency),
                new XElement(Types + "SOLDEDEB", XmlDec(soldeDeb)),
                new XElement(Types + "SOLDEFIN", XmlDec(soldeDeb + mouvements)),
                new XElement(Types + "NBOPE", lignes.Count),
                Cpt(Types + "CPTREL", a),
                new XElement(Types + "LIGNES", lignes));
        }

        static XElement Ligne(XElement op, decimal m, Account a)
        {
            XElement operation = op.Elements().Last();
            bool virement = (string)op.Attribute("kind") == "VIREMENT";
            XElement origine = Child(operation, virement ? "ORIGINE" : "ORIGINE_CLOT");
            XElement dest = virement ? Child(operation, "LIDEST")?.Elements().FirstOrDefault() : Child(operation, "DEST_CLOT");
            XElement refvirt = Child(operation, "REFVIRT");
            string nomDo = Val(origine, "NOMDOINIT") ?? Val(Child(origine, "CPTO"), "Titulaire") ?? Val(Child(origine, "CPTO"), "Nom");
            string benef = Val(dest, "NOMBENEFULT") ?? Val(Child(dest, "CPTDEST"), "Titulaire") ?? Val(Child(dest, "CPTDEST"), "Nom");
            XElement libs = Child(operation, "LIBS");
            return new XElement(Types + "LIGNE",
                new XElement(Types + "COPI", virement ? "VIR" : "CLO"),
                new XElement(Types + "NUMECR", (string)op.Attribute("ref")),
                new XElement(Types + "IEXOCPT", 0),
                new XElement(Types + "IINDISP", 0),
                new XElement(Types + "DTECR", XmlDate((DateTime)op.Attribute("date"))),
                new XElement(Types + "DTVAL", (string)op.Attribute("valeur")),
                new XElement(Types + "SENS", m < 0 ? "D" : "C"),
                new XElement(Types + "MNT", XmlDec(Math.Abs(m))),
                new XElement(Types + "DEVISE", a.Currency),
                libs != null && libs.HasElements ? new XElement(libs) : null,
                new XElement(Types + "NOMCTP", (m < 0 ? benef : nomDo) ?? ""),
                nomDo == null ? null : new XElement(Types + "NOMDOINIT", nomDo),
                benef == null ? null : new XElement(Types + "NOMBENEFULT", benef),
                refvirt == null || Child(refvirt, "NATVIR") == null ? null : new XElement(Child(refvirt, "NATVIR")),
                refvirt == null || Child(refvirt, "CATVIR") == null ? null : new XElement(Child(refvirt, "CATVIR")));
        }

        static XElement Cpt(XName name, Account a)
        {
            string adresse = string.Join(" ", new[] { a.Office.Attr("line3"), a.Office.Attr("postalCode"), a.Office.Attr("city") }.Where(s => s != ""));
            return new XElement(name,
                new XElement(Types + "CPY", "FR"),
                new XElement(Types + "CTR", a.Iban.Substring(2, 2)),
                new XElement(Types + "BBAN", a.Bban),
                new XElement(Types + "CBQ", a.Bank),
                new XElement(Types + "CGU", a.Counter),
                new XElement(Types + "CPT", a.Number),
                new XElement(Types + "CLERIB", a.Key),
                new XElement(Types + "Nom", a.Holder),
                new XElement(Types + "Adresse", adresse),
                new XElement(Types + "CodePays", "FR"),
                a.BankName == null ? null : new XElement(Types + "NomBq", a.BankName),
                a.Bic == null ? null : new XElement(Types + "CodeBic", a.Bic),
                new XElement(Types + "Titulaire", a.Holder));
        }

        public XElement ClotureAffaire(XElement body, XElement entete)
        {
            XElement clo = Retype(body, Types);
            clo.Name = Types + "CLOTURE";
            XElement origine = Ensure(clo, "ORIGINE_CLOT");
            Account from = bank.FindAccount(Child(origine, "CPTO"));
            if (from == null) throw Refuse(150, "Compte inconnu", Describe(Child(origine, "CPTO")));
            XElement refclot = Child(clo, "REFCLOT");
            string aff = Val(Child(refclot, "AFF"), "IDAFF");
            if (aff == null) throw Refuse(151, "Affaire absente", "REFCLOT/AFF/IDAFF n'est pas renseigné");
            XElement user = Caller(entete);
            if (user != null && (string)user.Attribute("clotureAff") == "Non")
                throw Refuse(153, "Utilisateur non habilité à clôturer une affaire", (string)user.Attribute("NOMVAL"));
            XElement before = Operations("CLOTURE").FirstOrDefault(o => (string)o.Attribute("aff") == aff && (string)o.Attribute("account") == from.Bban && (string)o.Attribute("etat") != "KO");
            if (before != null) throw Refuse(152, "Affaire déjà clôturée", aff + " : " + (string)before.Attribute("ref"));
            XElement dest = Ensure(clo, "DEST_CLOT");
            XElement cptDest = Child(dest, "CPTDEST");
            var credits = new List<XElement>();
            if (cptDest != null && cptDest.Elements().Any(e => e.Value != ""))
            {
                string err = CheckDestination(cptDest);
                if (err != null) throw Refuse(121, "Compte bénéficiaire invalide", err);
            }
            decimal amount = Val(origine, "MNTO") != null ? Dec(origine, "MNTO") : Dec(dest, "MNTDEST");
            if (amount < 0) throw Refuse(122, "Montant invalide", XmlDec(amount));
            Account to = bank.FindAccount(cptDest);
            if (to != null && amount > 0) credits.Add(new XElement("credit", new XAttribute("account", to.Bban), new XAttribute("amount", XmlDec(amount))));

            decimal solde = Balance(from);
            string etat = amount > solde ? "KO" : Valeur(clo) > DateTime.Today ? "AT" : "OK";
            string reference = bank.NextReference("CLO");
            Ensure(refclot, "VALIDS");
            Set(refclot, "ETAT", etat);
            XElement code = Ensure(refclot, "CODE");
            Set(code, "REFEDI", reference);
            Set(code, "DTEDI", XmlDateTime(DateTime.Now));
            if (etat == "OK")
            {
                Set(code, "REFTC", "TC" + reference.Substring(3));
                Set(code, "DTTC", XmlDateTime(DateTime.Now));
            }
            Ensure(refclot, "AFF");
            Ensure(dest, "CPTDEST");
            Record("CLOTURE", reference, clo, from, amount, etat, credits, new XAttribute("aff", aff));
            return Avopere(new XElement(clo), etat, etat == "KO" ? "Provision insuffisante : solde disponible " + XmlDec(solde) : reference);
        }

        public XElement EtatClotAffaire(XElement dem)
        {
            bool named;
            XElement op = FindOperation(dem, out named, "CLOTURE");
            if (op == null)
                throw Refuse(160, "Clôture inconnue", Describe(Find(dem, "REFCLOT")));
            Refresh(op);
            return Avopere(new XElement(op.Elements().Last()), (string)op.Attribute("etat"), (string)op.Attribute("ref"));
        }

        public XElement VerifIban(XElement dem)
        {
            XElement cpte = Find(dem, "CPTE");
            string iban = Rib.Clean(Val(cpte, "BBAN"));
            if (iban == "") throw Refuse(170, "IBAN absent", "CPTE/BBAN n'est pas renseigné", true);
            string bic = Rib.Clean(Val(cpte, "CodeBic"));
            if (!Rib.IbanValid(iban))
                throw Refuse(171, "IBAN invalide", iban.Length > 4 && char.IsLetter(iban[0]) && char.IsLetter(iban[1])
                    ? "clé de contrôle attendue " + Rib.CheckDigits(iban.Substring(0, 2), iban.Substring(4)) : "format incorrect", true);
            if (bic != "" && ((bic.Length != 8 && bic.Length != 11) || bic.Substring(4, 2) != iban.Substring(0, 2)))
                throw Refuse(172, "BIC incohérent avec l'IBAN", bic, true);
            return new XElement(Elements + "MSG", InfoMsg("RET", 0, "IBAN valide", bank.FindAccount(iban)?.Holder));
        }
    }
}
