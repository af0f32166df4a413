// Stand-in for the notarial bank's and the directories' own records: the offices with their
// codes, notaries, users and accounts (data/offices.xml, read only), and the operations the
// stand-in EDI services have recorded (data/operations.xml, written after each change).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Numerics;
using System.Xml.Linq;

namespace EdiServer
{
    class Account
    {
        public Office Office;
        public string Type, Label, Bank, Counter, Number, Key, Currency, Bic, BankName, Holder;
        public decimal OpeningBalance;
        public string Bban { get { return Bank + Counter + Number + Key; } }
        public string Iban { get { return Rib.MakeIban("FR", Bban); } }
    }

    class Office
    {
        public XElement Data;
        public string Crpcen, Name;
        public List<Account> Accounts = new List<Account>();
        public string Attr(string name) { return (string)Data.Attribute(name) ?? ""; }
    }

    /// <summary>IBAN and RIB check digits.</summary>
    static class Rib
    {
        static BigInteger Digits(string s)
        {
            var sb = new System.Text.StringBuilder();
            foreach (char c in s.ToUpperInvariant())
            {
                if (char.IsDigit(c)) sb.Append(c);
                else if (c >= 'A' && c <= 'Z') sb.Append((c - 'A' + 10).ToString(CultureInfo.InvariantCulture));
                else return -1;
            }
            return sb.Length == 0 ? -1 : BigInteger.Parse(sb.ToString(), CultureInfo.InvariantCulture);
        }

        /// <summary>ISO 13616: the check digits are 98 less the rest mod 97 of BBAN + country + "00".</summary>
        public static string CheckDigits(string country, string bban)
        {
            BigInteger n = Digits(bban + country + "00");
            return n < 0 ? null : (98 - (int)(n % 97)).ToString("00", CultureInfo.InvariantCulture);
        }

        public static string MakeIban(string country, string bban) { return country + CheckDigits(country, bban) + bban; }

        public static bool IbanValid(string iban)
        {
            iban = Clean(iban);
            if (iban.Length < 15 || iban.Length > 34 || !char.IsLetter(iban[0]) || !char.IsLetter(iban[1])) return false;
            BigInteger n = Digits(iban.Substring(4) + iban.Substring(0, 4));
            return n >= 0 && n % 97 == 1;
        }

        /// <summary>French RIB key: 97 less (89 bank + 15 counter + 3 account) mod 97, letters of the account as digits.</summary>
        public static bool RibKeyValid(string bank, string counter, string number, string key)
        {
            const string map = "123456789123456789234567890";
            var acc = new System.Text.StringBuilder();
            foreach (char c in (number ?? "").ToUpperInvariant())
                acc.Append(c >= 'A' && c <= 'Z' ? map[c - 'A'] : c);
            long b, g, a, k;
            if (!long.TryParse(bank, out b) || !long.TryParse(counter, out g) || !long.TryParse(acc.ToString(), out a) || !long.TryParse(key, out k))
                return false;
            return 97 - ((89 * b + 15 * g + 3 * a) % 97) == k;
        }

        public static string Clean(string s) { return (s ?? "").Replace(" ", "").Replace("-", "").ToUpperInvariant(); }
    }

    class Bank
    {
        public readonly List<Office> Offices = new List<Office>();
        readonly string opsFile;
        public readonly XDocument Ops;

        public Bank(string folder)
        {
            XDocument data = XDocument.Load(Path.Combine(folder, "offices.xml"));
            foreach (XElement o in data.Root.Elements("office"))
            {
                var office = new Office { Data = o, Crpcen = (string)o.Attribute("crpcen"), Name = (string)o.Attribute("name") };
                foreach (XElement a in o.Elements("account"))
                    office.Accounts.Add(new Account
                    {
                        Office = office,
                        Type = (string)a.Attribute("type"),
                        Label = (string)a.Attribute("label"),
                        Bank = (string)a.Attribute("bank"),
                        Counter = (string)a.Attribute("counter"),
                        Number = (string)a.Attribute("number"),
                        Key = (string)a.Attribute("key"),
                        Currency = (string)a.Attribute("currency") ?? "EUR",
                        Bic = (string)a.Attribute("bic"),
                        BankName = (string)a.Attribute("bankName"),
                        Holder = (string)a.Attribute("holder") ?? office.Name,
                        OpeningBalance = decimal.Parse((string)a.Attribute("openingBalance") ?? "0", CultureInfo.InvariantCulture),
                    });
                Offices.Add(office);
            }
            opsFile = Path.Combine(folder, "operations.xml");
            Ops = File.Exists(opsFile) ? XDocument.Load(opsFile) : new XDocument(new XElement("operations", new XAttribute("last", 0)));
        }

        public IEnumerable<Account> Accounts { get { return Offices.SelectMany(o => o.Accounts); } }

        /// <summary>The account an EDI tCPT names: by IBAN or BBAN in BBAN, or by bank, counter and number.</summary>
        public Account FindAccount(XElement cpt)
        {
            if (cpt == null) return null;
            string bban = Rib.Clean(Program.Val(cpt, "BBAN"));
            Account byBban = bban == "" ? null : Accounts.FirstOrDefault(a => a.Bban == bban || a.Iban == bban
                || (Program.Val(cpt, "CPY") + Program.Val(cpt, "CTR") + bban) == a.Iban);
            if (byBban != null) return byBban;
            string cbq = Program.Val(cpt, "CBQ"), cgu = Program.Val(cpt, "CGU"), num = Program.Val(cpt, "CPT"), key = Program.Val(cpt, "CLERIB");
            return Accounts.FirstOrDefault(a => a.Bank == cbq && a.Counter == cgu && a.Number == num && (key == null || key == a.Key));
        }

        public Account FindAccount(string iban)
        {
            iban = Rib.Clean(iban);
            return Accounts.FirstOrDefault(a => a.Iban == iban || a.Bban == iban);
        }

        /// <summary>Next EDI reference of the given kind, e.g. VIR2026121800001.</summary>
        public string NextReference(string prefix)
        {
            int n = (int)Ops.Root.Attribute("last") + 1;
            Ops.Root.SetAttributeValue("last", n);
            return prefix + DateTime.Now.ToString("yyyyMMdd") + n.ToString("00000");
        }

        public void Save() { Ops.Save(opsFile); }
    }
}
