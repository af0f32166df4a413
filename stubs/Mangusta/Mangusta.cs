/*
 * Stand-in for the Mangusta smart-card and session libraries (namespaces Mangusta.Tokens and
 * MangustaLib), which can't be had. It holds only what PmsEdiCdc calls for AUTHENTICATE
 * (CMain.realAuthenticate201906): the office kept for the session, a token manager made by a
 * factory, and the information read from the card. No card reader is driven: the card is the
 * DN written under [MANGUSTA] DN= in the program's INI file beside the executable
 * (PmsEdiCdc.ini for PmsEdiCdc.exe, named as the program names it: folder + "\" + name).
 * With no DN there, no card can be read and GetTokenInfo returns null, so the authentication
 * is refused; nothing here grants more than a card would.
 */
using System;
using System.IO;
using System.Reflection;
using System.Text;

namespace MangustaLib.Configuration
{
    /// <summary>
    /// Office the session works for.
    /// </summary>
    public class OfficeInfo
    {
        public string CRPCEN;
        public string AddressCity;
        public string AddressPostalCode;
    }

    /// <summary>
    /// Process-wide session: the office set by the caller, null until then.
    /// </summary>
    public static class Session
    {
        public static OfficeInfo Office;
    }
}

namespace Mangusta.Tokens.Common
{
    /// <summary>
    /// What is read from the card; Cancelled when the holder gave up.
    /// </summary>
    public class TokenInfo
    {
        public string DN;
        public bool Cancelled;
    }

    /// <summary>
    /// Access to the card in the reader.
    /// </summary>
    public interface ITokenManager : IDisposable
    {
        /// <summary>
        /// The card's information, or null when no card can be read.
        /// </summary>
        TokenInfo GetTokenInfo();
    }
}

namespace Mangusta.Tokens
{
    using Mangusta.Tokens.Common;

    public static class TokenManagerFactory
    {
        public static ITokenManager CreateTokenManager()
        {
            return new SettingsTokenManager();
        }
    }

    /// <summary>
    /// The card is the DN kept in [MANGUSTA] DN= of the executable's INI file.
    /// </summary>
    internal class SettingsTokenManager : ITokenManager
    {
        public TokenInfo GetTokenInfo()
        {
            string dn = readSetting("MANGUSTA", "DN");
            if (dn == "")
                return null;
            TokenInfo ti = new TokenInfo();
            ti.DN = dn;
            return ti;
        }

        public void Dispose()
        {
        }

        /// <summary>
        /// Value of key in [section] of the INI file named after the executable, beside it; ""
        /// when missing.
        /// </summary>
        internal static string readSetting(string section, string key)
        {
            try
            {
                Assembly exe = Assembly.GetEntryAssembly();
                if (exe == null)
                    return "";
                string ini = Path.GetDirectoryName(exe.Location) + "\\" + Path.GetFileNameWithoutExtension(exe.Location) + ".ini";
                if (!File.Exists(ini))
                    return "";
                bool inSection = false;
                foreach (string line in File.ReadAllLines(ini, Encoding.GetEncoding(1252)))
                {
                    string s = line.Trim();
                    if (s.StartsWith("["))
                        inSection = string.Compare(s.Trim('[', ']').Trim(), section, true) == 0;
                    else if (inSection && s.IndexOf('=') > 0
                        && string.Compare(s.Substring(0, s.IndexOf('=')).Trim(), key, true) == 0)
                        return s.Substring(s.IndexOf('=') + 1).Trim();
                }
            }
            catch
            {
            }
            return "";
        }
    }
}
