/*
 * Static helpers shared by every job of PmsEdiCdc: the INI exchange files (read and answered in
 * place, in the GetPrivateProfileString / WritePrivateProfileString format), the lenient number
 * conversions, and the plain-text logs. The INI pair is managed code, so that it runs where
 * kernel32 does not; like the ANSI functions on the office machines, it reads and writes the
 * files in the Western Windows code page (1252), whatever the machine's own default.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;

namespace PmsEdiCdc
{
    public static class CGlobal
    {
        private static readonly Encoding ansi = Encoding.GetEncoding(1252);

        #region "INI"

        /// <summary>
        /// Value of sEntry in [sSection] of sFileName (section and key compared without case),
        /// trimmed, without its enclosing quotes and cut to 254 characters as with a 255-character
        /// buffer; sDefault when the file, the section or the key is missing.
        /// </summary>
        public static string ReadIni(string sSection, string sEntry, string sDefault, string sFileName)
        {
            int nSize = 255;
            string sValue = null;

            List<string> lines = iniReadLines(sFileName);
            int nSection = iniFindSection(lines, sSection);
            if (nSection >= 0)
            {
                int nKey = iniFindKey(lines, nSection, sEntry);
                if (nKey >= 0)
                {
                    string sLine = lines[nKey];
                    sValue = sLine.Substring(sLine.IndexOf('=') + 1).Trim();
                    if (sValue.Length > 1 && (sValue[0] == '"' || sValue[0] == '\'') && sValue[sValue.Length - 1] == sValue[0])
                        sValue = sValue.Substring(1, sValue.Length - 2);
                }
            }
            if (sValue == null)
                sValue = (sDefault == null) ? "" : sDefault;
            if (sValue.Length > nSize - 1)
                sValue = sValue.Substring(0, nSize - 1);

            return sValue.Trim();
        }

        /// <summary>
        /// Writes or replaces sEntry in [sSection], creating the section and the file as needed;
        /// a null value removes the key. A failed write goes unnoticed.
        /// </summary>
        public static void WriteIni(string sSection, string sEntry, string sValue, string sFileName)
        {
            try
            {
                List<string> lines = iniReadLines(sFileName);
                int nSection = iniFindSection(lines, sSection);
                if (nSection < 0)
                {
                    if (sValue == null)
                        return;
                    if (lines.Count > 0 && lines[lines.Count - 1].Trim() != "")
                        lines.Add("");
                    lines.Add("[" + sSection + "]");
                    nSection = lines.Count - 1;
                }
                int nKey = iniFindKey(lines, nSection, sEntry);
                if (sValue == null)
                {
                    if (nKey >= 0)
                        lines.RemoveAt(nKey);
                }
                else if (nKey >= 0)
                {
                    lines[nKey] = lines[nKey].Substring(0, lines[nKey].IndexOf('=')).Trim() + "=" + sValue;
                }
                else
                {
                    int nInsert = nSection + 1;
                    for (int i = nSection + 1; i < lines.Count && !iniIsSection(lines[i]); i++)
                    {
                        if (lines[i].Trim() != "")
                            nInsert = i + 1;
                    }
                    lines.Insert(nInsert, sEntry + "=" + sValue);
                }
                File.WriteAllText(sFileName, string.Join("\r\n", lines.ToArray()) + "\r\n", ansi);
            }
            catch
            {
            }
        }

        private static List<string> iniReadLines(string sFileName)
        {
            List<string> lines = new List<string>();
            try
            {
                if (File.Exists(sFileName))
                    lines.AddRange(File.ReadAllLines(sFileName, ansi));
            }
            catch
            {
            }
            return lines;
        }

        private static bool iniIsSection(string sLine)
        {
            string s = sLine.Trim();
            return s.StartsWith("[") && s.IndexOf(']') > 0;
        }

        private static int iniFindSection(List<string> lines, string sSection)
        {
            for (int i = 0; i < lines.Count; i++)
            {
                if (iniIsSection(lines[i]))
                {
                    string s = lines[i].Trim();
                    s = s.Substring(1, s.IndexOf(']') - 1).Trim();
                    if (string.Compare(s, sSection.Trim(), true, CultureInfo.InvariantCulture) == 0)
                        return i;
                }
            }
            return -1;
        }

        private static int iniFindKey(List<string> lines, int nSection, string sEntry)
        {
            for (int i = nSection + 1; i < lines.Count && !iniIsSection(lines[i]); i++)
            {
                string s = lines[i].Trim();
                int nEq = s.IndexOf('=');
                if (s.StartsWith(";") || nEq < 0)
                    continue;
                if (string.Compare(s.Substring(0, nEq).Trim(), sEntry.Trim(), true, CultureInfo.InvariantCulture) == 0)
                    return i;
            }
            return -1;
        }

        #endregion

        #region "Conversions"

        /// <summary>
        /// Lenient amount parser: null, empty or blank gives 0. The euro sign and spaces are
        /// removed, then the text is parsed with commas turned into the culture's decimal
        /// separator, then with dots turned into it, then as it is; 0 if all fail.
        /// </summary>
        public static decimal StringToDecimal(string sParam)
        {
            decimal d = 0m;

            if (sParam == null || sParam.Trim() == "")
                return d;

            bool bError = false;

            sParam = sParam.Replace("€", "");
            sParam = sParam.Replace(" ", "");

            string sSepDec = CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator;

            try
            {
                d = Convert.ToDecimal(sParam.Replace(",", sSepDec));
            }
            catch
            {
                bError = true;
            }

            if (bError)
            {
                try
                {
                    d = Convert.ToDecimal(sParam.Replace(".", sSepDec));
                }
                catch
                {
                    bError = true;
                }
            }

            if (bError)
            {
                try
                {
                    d = Convert.ToDecimal(sParam);
                }
                catch
                {
                    bError = true;
                }
            }

            return d;
        }

        /// <summary>
        /// Spaces are removed, then Convert.ToInt32 parses; null, empty, non-numeric or
        /// out-of-range text all give 0.
        /// </summary>
        public static int StringToInt(string sParam)
        {
            int d = 0;

            if (sParam != null)
            {
                sParam = sParam.Replace(" ", "");

                try
                {
                    d = Convert.ToInt32(sParam);
                }
                catch
                {
                }
            }

            return d;
        }

        /// <summary>
        /// As StringToInt, for 0 to 65535.
        /// </summary>
        public static ushort StringToUShort(string sParam)
        {
            ushort d = 0;

            if (sParam != null)
            {
                sParam = sParam.Replace(" ", "");

                try
                {
                    d = Convert.ToUInt16(sParam);
                }
                catch
                {
                }
            }

            return d;
        }

        #endregion

        #region "Log"

        /// <summary>
        /// Adds one line to the log file, creating it; a log that can't be written is skipped.
        /// </summary>
        public static void logAppend(string sFileName, string sText)
        {
            try
            {
                File.AppendAllText(sFileName, sText + "\r\n", ansi);
            }
            catch
            {
            }
        }

        /// <summary>
        /// Empties the log file (creates it empty).
        /// </summary>
        public static void logClear(string sFileName)
        {
            try
            {
                File.WriteAllText(sFileName, "", ansi);
            }
            catch
            {
            }
        }

        #endregion
    }
}
