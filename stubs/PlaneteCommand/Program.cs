/*
 * Stand-in for PlaneteCommand.exe, the signing and sending tool that TALDERA runs (global.cs:
 * myShellExecute) and that can't be had. It answers the commands TALDERA sends it, one per run:
 *   GETOFFICECODESCSN crpcen "start" "end" "url"   office code and notaries of the office
 *   TRUSTY_VERIF_CARTE_NOTAIRE crpcen                the notary card of the office is present
 *   TRUSTY_SIGN crpcen "file.xml"                    signs the file into file_sig.xml
 *   PLANETE_SEND crpcen "file.xml" "flow" "form" "version" "form"   delivers it, gives its number
 *   SETUP "setup" "pid" "option" "file to delete"    runs an update program
 * As TALDERA reads it: the status file (this program's path + ".status") leaves "_start" while the
 * command runs and ends as "_exited"; the result file (path + ".result") holds the answer, empty
 * for success or the message to show.
 * No card reader is driven: the card is the holder written under [CARTE] in PlaneteCommand.ini
 * beside this program, for the office given there. With no holder, or for another office, signing,
 * sending and the card check are refused, so nothing here grants more than the card would.
 * Signing is an XML signature made with a key kept beside the program (PlaneteCommand.key,
 * created on first use); a send needs a file whose signature checks. Sent files go to a local
 * outbox folder, numbered there. The office codes come from a small data file (PlaneteOffices.txt)
 * instead of the office directory service.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Reflection;
using System.Security.Cryptography;
using System.Security.Cryptography.Xml;
using System.Text;
using System.Xml;

namespace PlaneteCommand
{
    public static class Program
    {
        static string sExe = Assembly.GetExecutingAssembly().Location;
        /// <summary>
        /// Prefix of the files beside the program, built as TALDERA builds the program's own path
        /// (up to its last separator), so that both name the same files.
        /// </summary>
        static string sBase = sExe.Substring(0, sExe.LastIndexOfAny(new char[] { '/', '\\' }) + 1);
        static string sIni = Path.ChangeExtension(sExe, ".ini");

        public static int Main(string[] args)
        {
            string sRes;
            SetStatus("Traitement en cours...");
            try
            {
                string sCmd = args.Length > 0 ? args[0].ToUpper() : "";
                switch (sCmd)
                {
                    case "GETOFFICECODESCSN": sRes = GetOfficeCodes(Arg(args, 1), Arg(args, 2), Arg(args, 3)); break;
                    case "TRUSTY_VERIF_CARTE_NOTAIRE": sRes = CardRefusal(Arg(args, 1)); break;
                    case "TRUSTY_SIGN": sRes = Sign(Arg(args, 1), Arg(args, 2)); break;
                    case "PLANETE_SEND": sRes = Send(Arg(args, 1), Arg(args, 2), Arg(args, 3), Arg(args, 5), Arg(args, 4)); break;
                    case "SETUP": sRes = Setup(Arg(args, 1), Arg(args, 4)); break;
                    default: sRes = "Commande inconnue de PlaneteCommand : '" + sCmd + "'."; break;
                }
            }
            catch (Exception e)
            {
                sRes = "Erreur de PlaneteCommand : " + e.Message;
            }
            File.WriteAllText(sExe + ".result", sRes);
            SetStatus("_exited");
            // The caller checks that the tool is running before it reads the status, so a quick
            // answer stays visible for a moment.
            System.Threading.Thread.Sleep(1000);
            return sRes == "" || sRes.StartsWith("ID_PLANETE=") || sRes.StartsWith("LORROZA_LIST") ? 0 : 1;
        }

        static string Arg(string[] args, int i)
        {
            return i < args.Length ? args[i] : "";
        }

        static void SetStatus(string s)
        {
            File.WriteAllText(sExe + ".status", s);
        }

        /// <summary>
        /// Empty when the card in the reader is that of the office; otherwise why it is refused.
        /// </summary>
        static string CardRefusal(string sCRPCEN)
        {
            SetStatus("Lecture de la carte...");
            string sHolder = ReadIni("CARTE", "TITULAIRE");
            if (sHolder == "")
                return "Aucune carte de notaire n'est présente dans le lecteur.";
            if (ReadIni("CARTE", "CRPCEN").TrimStart('0') != sCRPCEN.Trim().TrimStart('0') || sCRPCEN.Trim() == "")
                return "La carte de " + sHolder + " n'est pas une carte de l'office " + sCRPCEN + ".";
            return "";
        }

        /// <summary>
        /// Office code and notaries of the office for the period, as
        /// LORROZA_LIST(crpcen)=(office code);(notary)... where each notary is
        /// code@name@first name@start@end, his dates within the period (dd/MM/yyyy). A notary
        /// counts when his dates overlap the period.
        /// </summary>
        static string GetOfficeCodes(string sCRPCEN, string sDeb, string sFin)
        {
            SetStatus("Interrogation de l'annuaire des offices...");
            string sData = ReadIni("OFFICES", "DATA");
            if (sData == "") sData = sBase + "PlaneteOffices.txt";
            if (!File.Exists(sData))
                return "L'annuaire des offices " + sData + " est introuvable.";

            DateTime dDeb = ParseDate(sDeb, DateTime.MinValue), dFin = ParseDate(sFin, DateTime.MaxValue);
            string sOffice = "";
            List<string> lst = new List<string>();
            foreach (string sLine in File.ReadAllLines(sData, Encoding.UTF8))
            {
                if (sLine.Trim() == "" || sLine.StartsWith("#")) continue;
                string[] f = sLine.Split(';');
                if (f.Length < 7 || f[0].Trim().TrimStart('0') != sCRPCEN.Trim().TrimStart('0')) continue;
                sOffice = f[1].Trim();
                DateTime dStart = ParseDate(f[5], DateTime.MinValue);
                DateTime dEnd = ParseDate(f[6], DateTime.MaxValue);
                if (f[2].Trim() == "" || dStart > dFin || dEnd < dDeb) continue;
                if (dStart < dDeb) dStart = dDeb;
                if (dEnd > dFin) dEnd = dFin;
                lst.Add(f[2].Trim() + "@" + f[3].Trim() + "@" + f[4].Trim() + "@" + Text(dStart) + "@" + Text(dEnd));
            }
            if (sOffice == "")
                return "L'office CRPCEN " + sCRPCEN + " est inconnu de l'annuaire des offices.";
            return "LORROZA_LIST" + sCRPCEN + "=" + sOffice + ";" + string.Join(";", lst.ToArray());
        }

        static string Text(DateTime d)
        {
            return d == DateTime.MinValue || d == DateTime.MaxValue ? "" : d.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture);
        }

        static DateTime ParseDate(string s, DateTime dDefault)
        {
            DateTime d;
            if (DateTime.TryParseExact(s.Trim(), "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, out d))
                return d;
            return dDefault;
        }

        /// <summary>
        /// Signs the file with the card's key into the name TALDERA expects: dap.xml (or .XML)
        /// gives dap_sig.xml.
        /// </summary>
        static string Sign(string sCRPCEN, string sFileXML)
        {
            string sErr = CardRefusal(sCRPCEN);
            if (sErr != "") return sErr;
            if (!File.Exists(sFileXML))
                return "Le fichier à signer " + sFileXML + " est introuvable.";

            SetStatus("Signature en cours...");
            XmlDocument doc = new XmlDocument();
            doc.PreserveWhitespace = true;
            doc.Load(sFileXML);

            RSA key = CardKey();
            SignedXml signed = new SignedXml(doc);
            signed.SigningKey = key;
            Reference reference = new Reference("");
            reference.AddTransform(new XmlDsigEnvelopedSignatureTransform());
            signed.AddReference(reference);
            KeyInfo keyInfo = new KeyInfo();
            keyInfo.AddClause(new KeyInfoName(ReadIni("CARTE", "TITULAIRE") + " (" + ReadIni("CARTE", "CRPCEN") + ")"));
            keyInfo.AddClause(new RSAKeyValue(key));
            signed.KeyInfo = keyInfo;
            signed.ComputeSignature();
            doc.DocumentElement.AppendChild(doc.ImportNode(signed.GetXml(), true));

            string sSigned = sFileXML.Replace(".XML", ".xml").Replace(".xml", "") + "_sig.xml";
            doc.Save(sSigned);
            return "";
        }

        /// <summary>
        /// The key of the card, made on first use and kept beside the program.
        /// </summary>
        static RSA CardKey()
        {
            string sKey = sBase + "PlaneteCommand.key";
            RSACryptoServiceProvider rsa = new RSACryptoServiceProvider(2048);
            if (File.Exists(sKey))
                rsa.FromXmlString(File.ReadAllText(sKey));
            else
                File.WriteAllText(sKey, rsa.ToXmlString(true));
            return rsa;
        }

        /// <summary>
        /// Delivers a signed file to the outbox and answers ID_PLANETE=(message number). The
        /// number is the office, the day and a counter kept in the outbox.
        /// </summary>
        static string Send(string sCRPCEN, string sFileXML, string sFlowId, string sFlowVersion, string sFormalisme)
        {
            string sErr = CardRefusal(sCRPCEN);
            if (sErr != "") return sErr;
            if (!File.Exists(sFileXML))
                return "Le fichier à envoyer " + sFileXML + " est introuvable.";

            SetStatus("Envoi en cours...");
            XmlDocument doc = new XmlDocument();
            doc.PreserveWhitespace = true;
            doc.Load(sFileXML);
            XmlNodeList sigs = doc.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl);
            SignedXml signed = new SignedXml(doc);
            if (sigs.Count == 0)
                return "Le fichier " + sFileXML + " n'est pas signé : l'envoi est refusé.";
            signed.LoadXml((XmlElement)sigs[0]);
            if (!signed.CheckSignature())
                return "La signature du fichier " + sFileXML + " n'est pas valide : l'envoi est refusé.";

            string sOutbox = ReadIni("PLANETE", "OUTBOX");
            if (sOutbox == "") sOutbox = sBase + "PlaneteOutbox";
            Directory.CreateDirectory(sOutbox);
            string sCounter = Path.Combine(sOutbox, "compteur.txt");
            int n = 0;
            if (File.Exists(sCounter)) int.TryParse(File.ReadAllText(sCounter).Trim(), out n);
            n++;
            File.WriteAllText(sCounter, n.ToString());

            string sId = sCRPCEN.Trim() + "-" + DateTime.Now.ToString("yyyyMMdd") + "-" + n.ToString("000000");
            File.Copy(sFileXML, Path.Combine(sOutbox, sId + ".xml"), true);
            File.WriteAllText(Path.Combine(sOutbox, sId + ".txt"),
                "flux=" + sFlowId + "\r\nformalisme=" + sFormalisme + "\r\nversion=" + sFlowVersion +
                "\r\nfichier=" + sFileXML + "\r\ndate=" + DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss") + "\r\n");
            return "ID_PLANETE=" + sId;
        }

        /// <summary>
        /// Runs the update program and waits for it, then deletes the file named for deletion.
        /// </summary>
        static string Setup(string sFileSetup, string sFileToDel)
        {
            if (!File.Exists(sFileSetup))
                return "Le programme d'installation " + sFileSetup + " est introuvable.";
            SetStatus("Installation en cours...");
            Process p = Process.Start(new ProcessStartInfo(sFileSetup) { UseShellExecute = false });
            p.WaitForExit();
            if (p.ExitCode != 0)
                return "L'installation par " + sFileSetup + " a échoué (code " + p.ExitCode + ").";
            if (sFileToDel != "" && File.Exists(sFileToDel))
                File.Delete(sFileToDel);
            return "";
        }

        /// <summary>
        /// One key of the settings file; sections and keys without regard to case, "" when absent.
        /// </summary>
        static string ReadIni(string sSection, string sKey)
        {
            if (!File.Exists(sIni)) return "";
            string sCurrent = "";
            foreach (string sLine in File.ReadAllLines(sIni, Encoding.UTF8))
            {
                string s = sLine.Trim();
                if (s.StartsWith("[") && s.EndsWith("]")) sCurrent = s.Substring(1, s.Length - 2);
                else if (s.Contains("=") && !s.StartsWith(";") && string.Equals(sCurrent, sSection, StringComparison.OrdinalIgnoreCase)
                    && string.Equals(s.Substring(0, s.IndexOf('=')).Trim(), sKey, StringComparison.OrdinalIgnoreCase))
                    return s.Substring(s.IndexOf('=') + 1).Trim();
            }
            return "";
        }
    }
}
