/*
 * Binds the form's ucChamp controls to named data fields and computes their values from formulas
 * over the trial balance, form variables and other fields. fieldListInit walks the panels and
 * builds one cDAPDataField per field code; CalculTout then evaluates formula fields through
 * CalculeFormule and CalculVar. SetFieldValue writes values and highlights controls whose value
 * differs from the stored original. FormDataGet packs fields, variables, balance and renumbered
 * accounts into a cDAPFormData for XML saving, and FormDataSet reloads one. The status, the
 * balance and global.bIgnoreCptAdd must be settled before the fields are filled, because
 * highlighting and account loading depend on them.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Serialization;
using System.IO;
using System.Runtime.InteropServices;
using System.Drawing;

namespace TALDERA
    {
    public partial class fDAP : Form
    {
        /// <summary>
        /// Sequential layout keeps the fields in declaration order when the object is marshalled to
        /// unmanaged code, so their order and types must not change.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public class MapiMessage
        {
            public int reserved;
            public String subject;
            public string noteText;

            /// <summary>
            /// The fields from here on are given explicit defaults, so a new message starts with no
            /// type, date, conversation, flags, recipients or files.
            /// </summary>
            public String messageType = null;
            public String dateReceived = null;
            public String conversationID = null;
            public Int32 flags = 0;
            public IntPtr originator;
            public Int32 recipCount = 0;
            public IntPtr recips;
            public Int32 fileCount = 0;
            public IntPtr files;
        } //End Class MapiMessage


    }

    /// <summary>
    /// Orders accounts by their number as a string, so "401" sorts before "4011" and "4011" before
    /// "402".
    /// </summary>
    public class cCompteComparer : System.Collections.Generic.IComparer<cCompte>
    {
        #region -- IComparer methods --

        /// <summary>
        /// comparaison de 2 cCompte, 0 if obj1 = obj2, -1 if obj1 < obj2, 1 if obj1 > obj2
        /// </summary>
        public int Compare(cCompte elem1, cCompte elem2)
        {
            string sElem1 = elem1.numero;
            string sElem2 = elem2.numero;

            return sElem1.CompareTo(sElem2);

        }

        #endregion
    }

    /// <summary>
    /// Orders ucChamp controls by a string key: a repeat-block prefix, then screen Y, then screen
    /// X. Controls therefore sort by block, then top to bottom, then left to right.
    /// </summary>
    public class ucChampComparer : System.Collections.Generic.IComparer<ucChamp>
    {
        #region -- IComparer methods --

        /// <summary>
        /// comparaison de 2 ucChamp, 0 if obj1 = obj2, -1 if obj1 < obj2, 1 if obj1 > obj2
        /// </summary>
        public int Compare(ucChamp uc1, ucChamp uc2)
        {
            Point posUc1 = uc1.Location;
            Point posUc2 = uc2.Location;

            // The key uses positions converted to screen coordinates, so controls held in
            // different containers are compared on one common basis.
            posUc1 = uc1.Parent.PointToScreen (posUc1);
            posUc2 = uc2.Parent.PointToScreen (posUc2);

            // Adding 10000 gives each coordinate five digits across the usual screen range, so the
            // string comparison follows the numeric order. For example, Y=120 and X=45 give
            // "1012010045".
            string sCle1 = GetPrefixe(uc1) + (posUc1.Y + 10000).ToString() + (posUc1.X + 10000).ToString ();
            string sCle2 = GetPrefixe(uc2) + (posUc2.Y + 10000).ToString () + (posUc2.X + 10000).ToString ();

            return sCle1.CompareTo(sCle2);

        }
        /// <summary>
        /// Builds a prefix only for codes of the form "d1[n]." or "d2[n].". For example,
        /// "d2[3].nom" gives nD=2 and nNum=4, so the prefix is "20000" + "40000". Every other code
        /// gets an empty prefix.
        /// </summary>
        private string GetPrefixe(ucChamp uc)
        {
            int nNum = 1;
            string sPrefixe = "";
            string sCodeChamp;

            sCodeChamp = uc.codeChamp;

            if (sCodeChamp.StartsWith("d1[") || sCodeChamp.StartsWith("d2["))
            {
                int nD = 1;
                if (sCodeChamp.StartsWith("d2[")) nD = 2;

                sCodeChamp = sCodeChamp.Substring(3);
                int nPos = sCodeChamp.IndexOf("].");
                // With no "]." after the index, nNum stays 1 and the prefix is built as if the
                // index were 0.
                if (nPos >= 0)
                {
                    sCodeChamp = sCodeChamp.Substring(0, nPos);
                    nNum = Convert.ToInt32(sCodeChamp) + 1;
                    
                }
                sPrefixe = (nD * 10000).ToString ();
                sPrefixe += (nNum * 10000).ToString();
            }
            return sPrefixe;
        }
        #endregion
    }
    /// <summary>
    /// Holds the general ledger accounts, each with debit and credit, that the NUM terms of the
    /// formulas add up.
    /// </summary>
    public class cBalance
    {
        private List<cCompte> _lstCpt = new List<cCompte>();

        public cBalance() //constructeur
        {
        }
        public List<cCompte> lstCpt
        {
            get { return _lstCpt; }
            set { _lstCpt = value; }
        }
        /// <summary>
        /// The list is set to null after clearing, so lstCpt returns null afterwards and the object
        /// must not be used again.
        /// </summary>
        public void Dispose()
        {
            _lstCpt.Clear();
            _lstCpt = null;
        }
        /// <summary>
        /// Recherche du sNumero à partir du début
        /// </summary>
        /// <param name="sNumero"></param>
        /// <returns></returns>
        public cCompte CptFind(string sNumero)
        {
            // Compares the exact, case-sensitive number in list order and returns the first match,
            // or null when no account has that number.
            for (int nI = 0; nI < lstCpt.Count; nI++)
            {
                if (lstCpt[nI].numero == sNumero) return lstCpt[nI];
            }

            return null;
        }
        /// <summary>
        /// Ajout d'un cpt dans la liste
        /// </summary>
        /// <param name="numero"></param>
        /// <param name="credit"></param>
        /// <param name="debit"></param>
        /// <returns></returns>
        public void CptAdd (string numero /* compte */, string sLib, double debit, double credit, bool bCloSaisie)
        {
            // When global.bIgnoreCptAdd is set, the call adds nothing. FormDataSet sets this flag
            // for a sent form, so the balance loaded from the file stays unchanged. The double
            // amounts are converted to decimal for storage.
            if (!global.bIgnoreCptAdd ) _lstCpt.Add (new cCompte (numero, sLib, (decimal) debit, (decimal) credit, bCloSaisie));
        }

    }

  

    [Guid("6C2ED6F9-F94D-47fa-9D5F-2E374413D807")]
    [ClassInterface(ClassInterfaceType.None)]
    public class cDataPMS
    {
        /// <summary>
        /// Carries the renumbered accounts between load and save. FormDataSet replaces it with the
        /// list read from the file.
        /// </summary>
        private cDAPCptRenumList _cptRenum = new cDAPCptRenumList(); //cDAPCptRenum à renvoyer au PMS à la fin de la saisie du DAP
        private cBalance _balance = new cBalance();//Balance générale à récupérer sur CGL

        private List<cDAPDataField> _fieldList = new List<cDAPDataField>();
        public DateTime lastModif = DateTime.Now;
        /// <summary>
        /// CalculTout runs only while this is true and clears it before computing, so callers must
        /// set it again to force a new calculation.
        /// </summary>
        public bool bNeedCalculTout = true;
        /// <summary>
        /// Named values loaded from and saved to the XML. CalculVar looks here first, before the
        /// fields.
        /// </summary>
        private List<cDAPVar> lstDapVar = new List<cDAPVar>(); //List de cDAPVar
        private enumStatusDAP _status = enumStatusDAP.newDAP;
        private int _numDAP = 0;
        public string sPathData = "";
        /// <summary>
        /// While true, SetFieldValue writes only fieldOriginalValue. Only SetFieldValueCompta
        /// raises it, for the length of one call.
        /// </summary>
        private bool bSetOriginalValueOnly = false;
        public AppDAP  AppDAP = null;

        /// <summary>
        /// Keeps the AppDAP reference passed in. Dispose sets it back to null.
        /// </summary>
        public cDataPMS(AppDAP AppDAP) //constructeur
        {
            this.AppDAP = AppDAP;
        }
        /// <summary>
        /// Clears and drops the renumbering list, balance, fields and variables. The object cannot
        /// be used afterwards.
        /// </summary>
        public void Dispose()
        {
            _cptRenum.Dispose();
            _balance.Dispose();

            _fieldList.Clear ();
            _fieldList = null;

            lstDapVar.Clear();
            lstDapVar = null;
            this.AppDAP = null;
        }
        public enumStatusDAP status
        {
            get { return _status; }
            set { _status = value; }
        }
        public int numDAP
        {
            get { return _numDAP; }
            set { _numDAP = value; }
        }
        public cDAPCptRenumList cptRenum
        {
            get { return _cptRenum; }
            set { _cptRenum = value; }
        }
        public cBalance balance
        {
            get { return _balance; }
            set { _balance = value; }
        }
        public List<cDAPDataField> fieldList
        {
            get { return _fieldList; }
            set { _fieldList = value; }

        }
  
        /// <summary>
        /// initialise la liste fieldList
        /// </summary>
        public void fieldListInit(List<Control> lstVolet)
        {
            // Each call starts a fresh list, so fields and their control bindings are rebuilt from
            // the panels given. Null panels are skipped.
            fieldList = new List<cDAPDataField>();

            for (int nVolet = 0; nVolet < lstVolet.Count; nVolet++)
            {
                if (lstVolet[nVolet] != null)
                {
                    fieldListFill(lstVolet[nVolet]);
                }
            }
        }
        /// <summary>
        /// Walks the control tree recursively. Only containers that are not ucChamp are searched
        /// further, so controls placed inside a ucChamp are never bound.
        /// </summary>
        private void fieldListFill(Control aContainer)
        {
            for (int nCtrl = 0; nCtrl < aContainer.Controls.Count; nCtrl++)
            {
                if (aContainer.Controls[nCtrl] is ucChamp)
                {
                    if (((ucChamp)aContainer.Controls[nCtrl]).codeChamp != null && ((ucChamp)aContainer.Controls[nCtrl]).codeChamp.Trim() != "")
                    {
                        // Two controls with the same code share one field, so setting the value
                        // fills both. A new field is created instead when both the field and the
                        // control carry XML names and the names differ, ignoring case.
                        cDAPDataField field = find(((ucChamp)aContainer.Controls[nCtrl]).codeChamp);
                        if (field == null || (field.fieldNameXML != null && field.fieldNameXML != "" && ((ucChamp)aContainer.Controls[nCtrl]).codeChampXML != null && field.fieldNameXML.ToLower () != ((ucChamp)aContainer.Controls[nCtrl]).codeChampXML.ToLower ()))
                        {
                            field = new cDAPDataField ();
                            field.fieldName = ((ucChamp)aContainer.Controls[nCtrl]).codeChamp;
                            // A field is exported by FormDataGet only if its first control asks
                            // for it and is not hidden. Controls added later do not change this.
                            field.includeToGetData = (((ucChamp)aContainer.Controls[nCtrl]).includeToGetFormData && !((ucChamp)aContainer.Controls[nCtrl]).hidden);
                            fieldList.Add(field);
                        }
                        else
                        {
                            // fieldContext collects the names of the containers holding the field,
                            // separated by ";". For example, a second control in "pnl2" turns
                            // "pnl1" into "pnl1;pnl2".
                            field.fieldContext = field.fieldContext + ";";
                        }
                        if (((ucChamp)aContainer.Controls[nCtrl]).codeChampXML != null && ((ucChamp)aContainer.Controls[nCtrl]).codeChampXML != "") field.fieldNameXML = ((ucChamp)aContainer.Controls[nCtrl]).codeChampXML;

                        //ajout la zone de saime à la liste des controles liés au nom de champ (codeChamp)

                        field.fieldControls.Add(aContainer.Controls[nCtrl]);
                        field.fieldContext = field.fieldContext + aContainer.Name;
                    }
                }
                else
                {
                    fieldListFill(aContainer.Controls[nCtrl]);
                }
            }
        }
        /// <summary>
        /// Matches ignoring case, either on the whole field name or on a name ending in "="
        /// followed by the code. For example, the name "a=b" is found by "a=b" and by "b". Returns
        /// the first match, or null.
        /// </summary>
        private cDAPDataField find(string codeChamp)
        {
            if (fieldList == null) return null;

            for (int nI = 0; nI < fieldList.Count; nI++)
            {
                if (codeChamp != null && (fieldList[nI].fieldName.ToLower() == codeChamp.ToLower() || fieldList[nI].fieldName.ToLower().EndsWith("=" + codeChamp.ToLower())))
                {

                    return fieldList[nI];

                }
            }
            return null;
        }
        /// <summary>
        /// Looks a field up by its XML name, ignoring case. Returns the first match, or null.
        /// Fields without an XML name never match.
        /// </summary>
        private cDAPDataField findOnCodeChampXML(string codeChampXML)
        {

            for (int nI = 0; nI < fieldList.Count; nI++)
            {
                if (codeChampXML != null && fieldList[nI].fieldNameXML != null && fieldList[nI].fieldNameXML.ToLower () == codeChampXML.ToLower())
                {

                    return fieldList[nI];

                }
            }
            return null;
        }

        /// <summary>
        /// Resolves one operand to a number. A "NUM" prefix, in any case, adds credit minus debit
        /// over every account whose number starts with the rest. For example, "NUM70" with 701
        /// (credit 1000) and 706 (credit 500, debit 50) gives 1450. Any other operand is looked up
        /// as a name, so a bare number is resolved like a name too.
        /// </summary>
        private double CalculVar(string sVar)
        {
            decimal pdVar = 0;
            if (sVar.ToUpper().StartsWith("NUM"))
            {
                for (int nI = 0; nI < balance.lstCpt.Count; nI++)
                {
                    if (balance.lstCpt[nI].numero.StartsWith(sVar.Substring(3))) pdVar += (balance.lstCpt[nI].credit - balance.lstCpt[nI].debit);
                }
            }
            else
            {
                bool bFlag;

                bFlag = false;
                // Variables come before fields. The variable name is uppercased but the operand is
                // not, so only an operand written in upper case can match a variable.
                for (int nI = 0; nI < lstDapVar.Count && !bFlag; nI++)
                {
                    if (lstDapVar[nI].name.ToUpper () == sVar)
                    {
                        pdVar = global.StringToDecimal(lstDapVar[nI].value);
                        bFlag = true;
                    }

                }

                // A field matches when its uppercased name equals the operand or starts with the
                // operand followed by "=". If neither a variable nor a field is found, the result
                // is 0.
                for (int nI = 0; nI < fieldList.Count && !bFlag; nI++)
                {

                    if (fieldList[nI].fieldName.ToUpper().StartsWith(sVar + "=") || fieldList[nI].fieldName.ToUpper () == sVar)
                    {
                        pdVar = global.StringToDecimal (fieldList[nI].fieldValue);
                        bFlag = true;
                    }
                }

            }
            return (double)pdVar;
        }
        public double CalculeFormule(string sFormule)
        {

            return CalculeFormule(sFormule, false);


        }
        /// <summary>
        /// Evaluates the text after the first "=" strictly from left to right, with no operator
        /// precedence, so "A+B*C" gives (A+B)*C. Parentheses are handled by recursion. The result
        /// is rounded to two decimals at each level. For example, "X=NUM70-(NUM60+NUM61)" with
        /// 1450, 200 and 100 gives 1450 - 300 = 1150.
        /// </summary>
        public double CalculeFormule(string sFormule, bool bbDetail)
        {
            double pdPoste = 0;
            bool bEcritureDetail = false;


            string sFormuleTmp;

            // Without "=", IndexOf returns -1 and the whole string is used as the formula. This is
            // how the recursive call for a parenthesised group works.
            sFormuleTmp = sFormule.Substring(sFormule.IndexOf("=") + 1);

            if (sFormuleTmp != null)
            {
                string sSigne = "+";

                // A formula made of a single operand gets a leading "+" so the loop adds it to the
                // zero start value.
                if (!sFormuleTmp.Contains("+")
                   && !sFormuleTmp.Contains("-")
                   && !sFormuleTmp.Contains("*")
                   && !sFormuleTmp.Contains("/")) sFormuleTmp = sSigne + sFormuleTmp;//c'est juste un num


                string sTmp = "";

                while (sFormuleTmp != null && sFormuleTmp != "")
                {

                    sTmp = "";
                    // Collects characters up to the next operator or "(". This text is the operand
                    // name, and it is trimmed of spaces before it is resolved.
                    while (sFormuleTmp != "" && !sFormuleTmp.StartsWith("(") && !sFormuleTmp.StartsWith("+") && !sFormuleTmp.StartsWith("-") && !sFormuleTmp.StartsWith("*") && !sFormuleTmp.StartsWith("/"))
                    {
                        sTmp += sFormuleTmp[0];
                        sFormuleTmp = sFormuleTmp.Substring(1);
                    }

                    if (sTmp != "")
                    {
                        sTmp = sTmp.Trim();
                        double pdTmp1 = 0;

                        pdTmp1 = CalculVar(sTmp);
                        switch (sSigne)
                        {
                            case "+":
                                pdPoste += pdTmp1;
                                break;
                            case "-":
                                pdPoste -= pdTmp1;
                                break;
                            case "*":
                                pdPoste *= pdTmp1;
                                break;
                            // Dividing by an operand that resolves to 0 sets the running total to
                            // 0 instead of failing.
                            case "/":
                                if (pdTmp1 != 0)
                                    pdPoste /= pdTmp1;
                                else
                                    pdPoste = 0;

                                break;
                        }

                        if (bEcritureDetail) MessageBox.Show(sSigne + sTmp + " (" + pdTmp1.ToString() + ") = " + pdPoste.ToString());

                    }


                    // Finds the matching ")" by counting opening and closing brackets. The group
                    // between them is evaluated by a recursive call and then combined with the
                    // current sign.
                    if (sFormuleTmp.StartsWith("("))
                    {
                        sFormuleTmp = sFormuleTmp.Substring(1);
                        int nNbPar1 = 1;
                        int nNbPar2 = 0;
                        int nI = 0;
                        while (nNbPar2 != nNbPar1 && nI + 1 <= sFormuleTmp.Length)
                        {
                            if (sFormuleTmp.Substring(nI, 1) ==  "(") nNbPar1 += 1;
                            if (sFormuleTmp.Substring(nI, 1) == ")") nNbPar2 += 1;
                            nI += 1;
                        }

                        string sFormuleCalcul;
                        double pdTmp1;

                        // nI has moved past the closing bracket, so nI - 1 leaves the ")" out of
                        // the inner formula.
                        sFormuleCalcul = sFormuleTmp.Substring(0, nI - 1);
                        //appel de la 2eme fonction
                        pdTmp1 = CalculeFormule(sFormuleCalcul);
                        switch (sSigne)
                        {
                            case "+":
                                pdPoste += pdTmp1;
                                break;
                            case "-":
                                pdPoste -= pdTmp1;
                                break;
                            case "*":
                                pdPoste *= pdTmp1;
                                break;
                            case "/":
                                if (pdTmp1 != 0)
                                    pdPoste /= pdTmp1;
                                else
                                    pdPoste = 0;
                                break;
                        }

                        if (nI < sFormuleTmp.Length)
                            sFormuleTmp = sFormuleTmp.Substring(nI);
                        else
                            sFormuleTmp = "";
                    }

                    // A leading operator becomes the sign for the next operand or group. If two
                    // operators follow each other, the later one wins.
                    if (sFormuleTmp.StartsWith("+") || sFormuleTmp.StartsWith("-") || sFormuleTmp.StartsWith("*") || sFormuleTmp.StartsWith("/"))
                    {
                        sSigne = sFormuleTmp[0].ToString();
                        sFormuleTmp = sFormuleTmp.Substring(1);
                    }



                }
            }
            pdPoste = Math.Round(pdPoste, 2);
            return pdPoste;

        }
        /// <summary>
        /// Recomputes every field whose name equals the code or starts with the code followed by
        /// "=", ignoring case. The result is written with space-separated thousand groups and two
        /// decimals.
        /// </summary>
        public void CalculChamp(string sCodeChamp)
        {
            if (fieldList != null)
            {
                for (int nI = 0; nI < fieldList.Count; nI++)
                {
                    if (fieldList[nI].fieldName.ToLower() == sCodeChamp.ToLower() || fieldList[nI].fieldName.ToLower().StartsWith(sCodeChamp.ToLower () + "="))
                    {
                        double pVal = CalculeFormule(fieldList[nI].fieldName);
                        fieldList[nI].fieldValue = pVal.ToString("### ### ### ##0.00");
                        lastModif = DateTime.Now;
                    }
                }
            }
        }
        /// <summary>
        /// Changes whether FormDataGet exports the field. A null or unknown code does nothing.
        /// </summary>
        public void fieldIncludeToGetData (string sCodeChamp, bool bBool)
        {
            if (sCodeChamp == null) return;

            cDAPDataField field;
            field = find(sCodeChamp);

            if (field != null)  field.includeToGetData  = bBool;
        }

        public void fieldEnable(string sCodeChamp, bool bEnable)
        {
            fieldEnableAndEmpty(sCodeChamp, bEnable, false);
        }
        /// <summary>
        /// Enables or disables every control bound to the code. Disabling also removes the border.
        /// With bEmpty, the value is cleared through SetFieldValue, so highlighting is refreshed as
        /// well.
        /// </summary>
        public void fieldEnableAndEmpty(string sCodeChamp, bool bEnable, bool bEmpty)
        {

            cDAPDataField field;
            field = find(sCodeChamp);

            if (field != null)
            {
                for (int nCtrl = 0; nCtrl < field.fieldControls.Count; nCtrl++)
                {
                    ((ucChamp)field.fieldControls[nCtrl]).Enabled = bEnable;
                    if (!bEnable) ((ucChamp)field.fieldControls[nCtrl]).BorderStyle = BorderStyle.None;
                    
                  
                }
                if (!bEnable && bEmpty)
                {
                    SetFieldValue(sCodeChamp, "");
                }
               
            }
        }

        /// <summary>
        /// Returns the first control bound to the code, or null when the code is unknown.
        /// </summary>
        public ucChamp fieldGetUcChamp(string sCodeChamp)
        {
            cDAPDataField field;
            field = find(sCodeChamp);

            if (field != null)
            {
    
                return (ucChamp)(field.fieldControls[0]);
            }
            else
                return null;
        }


        /// <summary>
        /// calcul de tout les postes
        /// </summary>
        public void CalculTout()
        {

            if (!bNeedCalculTout) return;

            #region -- particularité du 1.300 --
            //particularité du 1.300
            string titulaire_nom;
            // titulaire_nom and raisonSociale_ligne1 exclude each other: filling one disables the
            // other. A filled company name also empties titulaire_nom. Once the form is sent, the
            // company lines stay disabled. A missing field reads as null, which counts as filled.
            string raisonSociale_ligne1;

            titulaire_nom = GetFieldValue("titulaire_nom");
            raisonSociale_ligne1 = GetFieldValue("raisonSociale_ligne1");
            fieldEnableAndEmpty("titulaire_nom", false, raisonSociale_ligne1 != "");
            fieldEnable("titulaire_nom", raisonSociale_ligne1 == ""); 
            fieldEnable("raisonSociale_ligne1", titulaire_nom == "" && status != enumStatusDAP.sentDAP);
            fieldEnable("raisonSociale_ligne2", titulaire_nom == "" && status != enumStatusDAP.sentDAP);
            #endregion -- particularité du 1.300 --

            bNeedCalculTout = false;

            // First pass: every formula field that is not a total, meaning its name holds "=" and
            // NUM, BIL or an operator and does not start with "TOT". Blank originals are set to ""
            // so the later comparisons do not meet null.
            for (int nI = 0; nI < fieldList.Count; nI++)
            {
                if(fieldList [nI].fieldOriginalValue == null) fieldList [nI].fieldOriginalValue = "";

                if (fieldList[nI].fieldName.ToLower().Contains("=")
                    && (fieldList[nI].fieldName.ToUpper().Contains("NUM") || fieldList[nI].fieldName.Contains("BIL") ||
                    fieldList[nI].fieldName.ToLower().Contains("+") || fieldList[nI].fieldName.ToLower().Contains("-") || fieldList[nI].fieldName.ToLower().Contains("*") || fieldList[nI].fieldName.ToLower().Contains("/"))
                    && !fieldList[nI].fieldName.ToUpper().StartsWith("TOT") )
                {
                    double pVal = CalculeFormule(fieldList[nI].fieldName);
                    fieldList[nI].fieldValue = pVal.ToString("### ### ### ##0.00");
                    lastModif = DateTime.Now;
                }
            }
            // Second pass: TOT and STOT fields with an operator are computed after the first pass,
            // so they add up values that are already current. STOT names can match both passes.
            for (int nI = 0; nI < fieldList.Count; nI++)
            {
            
                if (fieldList[nI].fieldName.ToLower().Contains("=") && (fieldList[nI].fieldName.ToLower().Contains("+") || fieldList[nI].fieldName.ToLower().Contains("-") || fieldList[nI].fieldName.ToLower().Contains("*") || fieldList[nI].fieldName.ToLower().Contains("/"))
                    && (fieldList[nI].fieldName.ToUpper().StartsWith("TOT") || fieldList[nI].fieldName.ToUpper().StartsWith("STOT")))
                {
                    double pVal = CalculeFormule(fieldList[nI].fieldName);
                    fieldList[nI].fieldValue = pVal.ToString("### ### ### ##0.00");
                    lastModif = DateTime.Now;
                }
            }
        }

        /// <summary>
        /// For an existing form, a field with one enabled control that has a warning receives the
        /// ledger value only as its original. The value saved by the user stays visible and is
        /// highlighted if it differs. The flag is reset after the single write.
        /// </summary>
        public void SetFieldValueCompta (string sCodeChamp, string sValue)
        {
            cDAPDataField field = find(sCodeChamp);

            if (field != null)
            {
                if (field.fieldControls.Count == 1 && ((ucChamp)field.fieldControls[0]).ucWarning != null && ((ucChamp)field.fieldControls[0]).Enabled && status ==  enumStatusDAP.existingDAP) bSetOriginalValueOnly = true;

            };
            SetFieldValue(sCodeChamp, sValue);
            bSetOriginalValueOnly = false;
        }
        public void SetFieldValueCompta(string sCodeChamp, double pValue)
        {
            SetFieldValueCompta(sCodeChamp, pValue.ToString());
        }
        /// <summary>
        /// Copies the stored highlighted state onto every bound control. An unknown code does
        /// nothing.
        /// </summary>
        public void SetFieldWasHilited(string sCodeChamp, bool bValue)
        {
            cDAPDataField field = find(sCodeChamp);

            if (field != null)
            {
                for (int nCtrl = 0; nCtrl < field.fieldControls.Count; nCtrl++)
                {
                    ((ucChamp)field.fieldControls[nCtrl]).wasHilited = bValue;
                }

            };
        }
        /// <summary>
        /// Unknown codes are ignored. A "periodeDebut" value that is not a date is dropped. The
        /// first value written to a field also becomes its original, unless an original is already
        /// set.
        /// </summary>
        public void SetFieldValue(string sCodeChamp, string sValue)
        {
            cDAPDataField field = find(sCodeChamp);

            if (field != null)
            {
                if (sCodeChamp == "periodeDebut")
                {
                    if (!global.isDate(sValue)) return;
                }
                if (bSetOriginalValueOnly)
                    field.fieldOriginalValue = sValue;
                else
                {
                    field.fieldValue = sValue;
                    if (field.fieldOriginalValue == null) field.fieldOriginalValue = sValue;
                }
                lastModif = DateTime.Now;

                // New forms are never highlighted. For other statuses, each control that has a
                // warning is highlighted when the value differs from the original.
                if (status != enumStatusDAP.newDAP)
                {          
                    for (int nI = 0; nI < field.fieldControls.Count; nI++)
                    {
                        if (field.fieldControls[nI] is ucChamp && ((ucChamp)field.fieldControls[nI]).ucWarning != null) //je n'ai pas réussi à trouver un moyen d'imposer qu'un uc soit associé à un UCWarning
                        {
                            bool bHilite = HiliteNeeded(field, nI);

                            ((ucChamp)field.fieldControls[nI]).warningHilite(bHilite);
                        }
                        
                    }
                }
            }
        }

        /// <summary>
        /// For phone and fax, dots are removed before comparing, so "01.23.45" and "012345" count
        /// as equal. For amount fields, the two values are compared as decimals, and this result
        /// replaces the text comparison.
        /// </summary>
        private bool HiliteNeeded (cDAPDataField field, int ucChampIndex)
        {
            bool bHilite = field.fieldOriginalValue != field.fieldValue;
            if (bHilite)
            {
                //exception tel et fax ne sont pas comparé entièrement mais en reformant un nubér sans "." car les forms n'entrent pas toujours le tel sous le meme format d'une saisie à l'autre
                if (((ucChamp)field.fieldControls[ucChampIndex]).codeChamp == "office_tel" || ((ucChamp)field.fieldControls[ucChampIndex]).codeChamp == "office_fax")
                {
                    bHilite = field.fieldOriginalValue.Replace(@".", "") != field.fieldValue.Replace(@".", "");
                }
            }

            if (((ucChamp)field.fieldControls[ucChampIndex]).typeChamp == ucChamp.typeChampEnum.Montant)
            {
                bHilite = global.StringToDecimal(field.fieldOriginalValue) != global.StringToDecimal(field.fieldValue);
            }

            return bHilite;
        }
        /// <summary>
        /// Exports only the fields marked includeToGetData, with their name, XML name and current
        /// value. The variable list, renumbering list and balance are the same objects this
        /// instance holds.
        /// </summary>
        public cDAPFormData FormDataGet()
        {
            cDAPFormData DAPResult = new cDAPFormData();
            
            DAPResult.formStatus = status;
            DAPResult.numDAP = numDAP;

            for (int nI = 0; nI < fieldList.Count; nI++)
            {
                if (fieldList[nI].includeToGetData) DAPResult.Add(new cDAPFormDataItem(fieldList[nI].fieldName, fieldList[nI].fieldNameXML, fieldList[nI].fieldValue));
            }

            DAPResult.DAPVarItems = lstDapVar;
            DAPResult.DAPCptRenumList = cptRenum;
            DAPResult.DAPBalance = balance;

            return DAPResult;
        }

        /// <summary>
        /// Reads a saved form only to get the nNotaireD1 and nNotaireD2 counts and the nStatut[n]
        /// entries. For example, "nStatut[3]" keeps "3" after Substring(8) and the "]" is removed,
        /// so it writes nStatut[3]. The array must cover every index found in the file.
        /// </summary>
        public  void FormDataGetD1andD2(string sFileNameXML, ref int nD1, ref int nD2, ref int [] nStatut )
        {

            cDAPFormData tmp = new cDAPFormData();
            tmp = tmp.LoadFromXML(sFileNameXML);

            for (int nI = 0; nI < tmp.DAPVarItems.Count; nI++)
            {
                if (tmp.DAPVarItems[nI].name == "nNotaireD1") nD1 = global.StringToLong(tmp.DAPVarItems[nI].value );
                if (tmp.DAPVarItems[nI].name == "nNotaireD2") nD2 = global.StringToLong(tmp.DAPVarItems[nI].value );
                if (tmp.DAPVarItems[nI].name.StartsWith ("nStatut["))
                {
                    int nNumStatut = global.StringToLong (tmp.DAPVarItems[nI].name.Substring (8).Replace ("]", ""));
                    nStatut[nNumStatut] = global.StringToLong(tmp.DAPVarItems[nI].value );
               }
            }

        }
        /// <summary>
        /// The order matters. Status and balance come first, so the highlight checks and the
        /// handling of later account additions are already decided. Variables come next, then
        /// fields, then the renumbering list.
        /// </summary>
        public void FormDataSet(string sFileNameXML)
        {

            cDAPFormData tmp = new cDAPFormData();
            tmp = tmp.LoadFromXML(sFileNameXML);

            numDAP = tmp.numDAP;

            // A sent form keeps the balance saved in the file and blocks later CptAdd calls. Any
            // other saved form starts with an empty balance, accepts new accounts and becomes
            // existingDAP.
            if (tmp.formStatus == enumStatusDAP.sentDAP)
            {
                balance = tmp.DAPBalance;
                global.bIgnoreCptAdd = true;
                _status  = tmp.formStatus;
            }
            else
            {
                _balance  = new cBalance();
                global.bIgnoreCptAdd = false;
                _status  = enumStatusDAP.existingDAP;
            }

            //réinitialisations
            lstDapVar = new List<cDAPVar>();

            //variables d'initialisation
            for (int nI = 0; nI < tmp.DAPVarItems.Count; nI++)
            {
                SetVarValue(tmp.DAPVarItems[nI].name, tmp.DAPVarItems[nI].value);
            }
            //messages écran
            for (int nI = 0; nI < tmp.DAPFormDataItems.Count; nI++)
            {
                // Line breaks stored as "\n" are turned into "\r\n" so multi-line controls show
                // them as separate lines.
                string sValue = tmp.DAPFormDataItems[nI].value.Replace("\n", "\r\n");

                SetFieldValue(tmp.DAPFormDataItems[nI].name, sValue);
                SetFieldWasHilited (tmp.DAPFormDataItems[nI].name, tmp.DAPFormDataItems[nI].hilited);
            }

            cptRenum = tmp.DAPCptRenumList;
        }
        /// <summary>
        /// Updates the first variable with the exact name, or appends a new one. Setting nI to
        /// Count stops the loop after the first match.
        /// </summary>
        public void SetVarValue(string sVarName, string sValue)
        {
            cDAPVar dapVar = null;

            for (int nI = 0; nI < lstDapVar.Count; nI++)
            {
                if (lstDapVar[nI].name == sVarName)
                {
                    dapVar = lstDapVar[nI];
                    nI = lstDapVar.Count;
                }
            }
            if (dapVar == null)
            {
                lstDapVar.Add(new cDAPVar(sVarName,sValue));
            }
            else
            {
                dapVar.value = sValue;
            }
        }
        /// <summary>
        /// Returns "" for an unknown variable. GetFieldValue returns null for an unknown field.
        /// </summary>
        public string GetVarValue(string sVarName)
        {
            for (int nI = 0; nI < lstDapVar.Count; nI++)
            {
                if (lstDapVar[nI].name == sVarName)
                {
                    return lstDapVar[nI].value;
                }
            }
            return "";

        }

        public void SetFieldValue(string sCodeChamp, double pValue)
        {
            SetFieldValue(sCodeChamp, pValue.ToString());
        }

        public string GetFieldValue (string sCodeChamp)
        {
            string sValue = null;

            cDAPDataField field = find(sCodeChamp);

            if (field != null)
            {
                sValue = field.fieldValue;
            }
            return sValue;
        }
        public string GetFieldOriginalValue(string sCodeChamp)
        {
            string sValue = null;

            cDAPDataField field = find(sCodeChamp);

            if (field != null)
            {
                sValue = field.fieldOriginalValue;
            }
            return sValue;
        }
        /// <summary>
        /// When no field has this XML name, a message box names it and null is returned.
        /// </summary>
        public string GetFieldValueOnCodeChampXML(string sCodeChampXML)
        {
            string sValue = null;

            cDAPDataField field = findOnCodeChampXML(sCodeChampXML);

            if (field != null)
            {
                sValue = field.fieldValue;
            }
            else
            {
                MessageBox.Show(sCodeChampXML + " non défini !");
            }
            return sValue;
        }

        /// <summary>
        /// Returns the first control's libLORROZA when it is not blank. Otherwise it returns the XML
        /// code itself. An unknown code also shows a message box.
        /// </summary>
        public string GetFieldLibLORROZAOnCodeChampXML(string sCodeChampXML)
        {
            string sValue = sCodeChampXML;

            cDAPDataField field = findOnCodeChampXML(sCodeChampXML);

            if (field != null)
            {
                if (field.fieldControls.Count > 0 && ((ucChamp)field.fieldControls[0]).libLORROZA.Trim () != "") sValue = ((ucChamp)field.fieldControls[0]).libLORROZA;
                
            }
            else
            {
                MessageBox.Show(sCodeChampXML + " non défini !");
            }
            return sValue;
        }

    }

    public class cCompte
    {
        private string _numero;
        private decimal _debit;
        private decimal _credit;
        private string _sLib;
        private bool _bCloSaisie;
        private object _Tag = null;

		/// <summary>
		/// The parameterless constructor lets the XML serializer rebuild accounts saved with the
		/// balance.
		/// </summary>
		public cCompte() {}
        public cCompte(string numero, string sLib, decimal debit, decimal credit, bool bCloSaisie)//constructeur
        {
            this.numero = numero;
            this.debit = debit;
            this.credit = credit;
            _sLib = sLib;
            _bCloSaisie = bCloSaisie;
        }
        public string numero
        {
            get { return _numero; }
            set { _numero = value; }
        }
        public bool bCloSaisie
        {
            get { return _bCloSaisie; }
            set { _bCloSaisie = value; }
        }
        public string libelle
        {
            get { return _sLib; }
            set { _sLib = value; }
        }
        public decimal debit
        {
            get { return _debit; }
            set { _debit = value; }
        }
        public decimal credit
        {
            get { return _credit; }
            set { _credit = value; }
        }
        /// <summary>
        /// Tag holds any object the caller wants to attach. Nothing in this class reads it.
        /// </summary>
        public object Tag
        {
            get { return _Tag; }
            set { _Tag = value; }
        }
    }

    /// <summary>
    /// A name and value pair saved in the XML. Names are matched exactly by SetVarValue and
    /// GetVarValue.
    /// </summary>
    public class cDAPVar
    {
        public string name;
        public string value;

		public cDAPVar() {}
        public cDAPVar(string name, string value)
        {
            this.name = name;
            this.value = value;
        }
    }
    

    /// <summary>
    /// The saved form: status, number, field values, variables, balance and renumbered accounts,
    /// serialized together as one XML document.
    /// </summary>
    public class cDAPFormData
    {
        private cDAPCptRenumList _cptRenum = new cDAPCptRenumList();
        private List<cDAPFormDataItem> _itemList = new List<cDAPFormDataItem>();
        private List<cDAPVar> _itemVarList = new List<cDAPVar>();
        private cBalance _balance = new cBalance();
        private enumStatusDAP _formStatus = enumStatusDAP.newDAP;
        private int _numDAP = 0;

        public cDAPFormData()
        {
        }
        public enumStatusDAP formStatus
        {
            get { return _formStatus; }
            set { _formStatus = value; }
        }
        public int numDAP
        {
            get { return _numDAP; }
            set { _numDAP = value; }
        }
        /// <summary>
        /// There is no setter. Deserialization adds items to the existing list through the getter.
        /// </summary>
        public List<cDAPFormDataItem> DAPFormDataItems
        {
            get { return _itemList; }
        }
        public List<cDAPVar> DAPVarItems
        {
            get { return _itemVarList; }
            set { _itemVarList = value; }
        }

        public cBalance DAPBalance
        {
            get { return _balance; }
            set { _balance = value; }
        }
        public cDAPCptRenumList DAPCptRenumList
        {
            get { return _cptRenum; }
            set { _cptRenum = value; }
        }
        public void Add(cDAPFormDataItem dataElem)
        {
            DAPFormDataItems.Add(dataElem);
        }

        /// <summary>
        /// Returns a new object built from the file and leaves this one unchanged, so callers must
        /// use the return value.
        /// </summary>
        public cDAPFormData LoadFromXML(string sFileName)
        {
            cDAPFormData tmp = null;

            string sLoadXml = File.ReadAllText(sFileName);
        
            tmp = (cDAPFormData)global.Deserialize(sLoadXml, this.GetType());

            return tmp;
        }
        public void SaveToXML(string sFileName)
        {
            try
            {
                string sSaveXml = global.Serialize(this);
                System.IO.File.WriteAllText(sFileName, sSaveXml);
            }
            catch (Exception)
            {
            }
        }
    }
    public class cDAPFormDataItem
    {
        public string name;
        public string value;
        public string xmlName;
        public bool hilited;
        public cDAPFormDataItem()
        {
        }
        public cDAPFormDataItem(string name, string xmlName, string value)
        {
            this.name = name;
            this.value = value;
            this.xmlName = xmlName;
            this.hilited = false;
        }
        public void SetHilited (bool bBool)
        {
            hilited = bBool;
        }
    }
    /// <summary>
    /// One form field: a name that may carry a formula after "=", an XML name, the controls it
    /// drives and the original value used for highlighting.
    /// </summary>
    public class cDAPDataField
    {
        private string _fieldName;
        private string _fieldNameXML;
        private string _fieldContext;
        private string _fieldOriginalValue;
        private bool _includeToGetData;

        List<Control> _fieldControls = new List<Control>();

        public List<Control> fieldControls
        {
            get { return _fieldControls; }
            set { _fieldControls = value; }

        }
        public string fieldName
        {
            get { return _fieldName; }
            set { _fieldName = value; }

        }
        public string fieldNameXML
        {
            get { return _fieldNameXML; }
            set { _fieldNameXML = value; }

        }
        public string fieldOriginalValue
        {
            get { return _fieldOriginalValue; }
            set { _fieldOriginalValue = value; }
        
        }
        /// <summary>
        /// Reading uses only the first bound control and gives "" when there is none. Writing sets
        /// every bound control.
        /// </summary>
        public string fieldValue
        {
            get
            {
                string sValue = "";
                Control ctrl = null;
                if (fieldControls.Count > 0) ctrl = fieldControls[0];

                if (ctrl != null)
                {
                    if (ctrl is ucChamp)
                    {
                        sValue = ((ucChamp)ctrl).getValue();
                    }
                }
                return sValue;
            }
            set
            {
                for (int nCtrl = 0; nCtrl < fieldControls.Count; nCtrl++)
                {
                    Control ctrl = fieldControls[nCtrl];

                    if (ctrl != null)
                    {
                        if (ctrl is ucChamp)
                        {
                            // value is reassigned when it is truncated, so later controls receive
                            // the cut text as well. For example, with limits 5 and then 10,
                            // "ABCDEFGH" becomes "ABCDE" in both.
                            if (((ucChamp)ctrl).maxLength > 0 && value != null && value.Length > ((ucChamp)ctrl).maxLength)
                            {
                                value = value.Substring(0, ((ucChamp)ctrl).maxLength); //tronquer les données
                            }

                            ((ucChamp)ctrl).setValue(value);

                        }
                    }
                }
            }
        }
        public string fieldContext
        {
            get { return _fieldContext; }
            set { _fieldContext = value; }

        }
        public bool includeToGetData
        {
            get { return _includeToGetData; }
            set { _includeToGetData = value; }
        }
    }


    /// <summary>
    /// Records one account renumbering: the old and new number and title, with the balance amount.
    /// The balance is stored as a double.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("2AAB0856-783F-4d40-A515-AD22E9177AF0")]
    public class cDAPCptRenum : IcDAPCptRenum

    {
        public string sOldNCPT;
        public string sOldIntitule;
        public string sNewNCPT;
        public string sNewIntitule;
        public double pSolde;

        //DESCRIPTION ACCESSEURS DES MODELES----------------------------------
        //PROPRIETE -----------------------------  PROPRIETE   -----------------------
        public cDAPCptRenum() //constructeur
        {

        }
        public cDAPCptRenum(string sOldNCPT, string sOldIntitule, string sNewNCPT, string sNewIntitule, decimal solde)
        {
            this.sOldIntitule = sOldIntitule;
            this.sOldNCPT = sOldNCPT;
            this.sNewIntitule = sNewIntitule;
            this.sNewNCPT = sNewNCPT;
            pSolde = (double)solde;
        }
        /// <summary>
        /// Only the new title can be changed through a property. The other values are read-only
        /// here and are set by the constructor or the public fields.
        /// </summary>
        public string newNCPT
        {
            get { return sNewNCPT; }
        }
        public string newIntitule
        {
            get { return sNewIntitule; }
            set { sNewIntitule = value; }
        }
        public string oldNCPT
        {
            get { return sOldNCPT; }
        }

        public string oldIntitule
        {
            get { return sOldIntitule; }
        }
        public double solde
        {
            get { return pSolde; }
        }

    }

    [Guid("41063A46-6B5D-404d-B0D0-C67F733353C0")]
    [ClassInterface(ClassInterfaceType.None)]
    public class cDAPCptRenumList : IcDAPCptRenumList

    {

        List<cDAPCptRenum> _lst = null; //list contenant les objets cDAPCptRenum

        public cDAPCptRenumList() //constructeur
        {
            _lst = new List<cDAPCptRenum>();
        }
        public int itemsCount
        {
            get { return _lst.Count; }
        }

        public List<cDAPCptRenum> items
        {
            get { return _lst; }
        }
        public void Dispose ()
        {
            _lst.Clear();
            _lst  = null;
        }

        public void SaveToXml(string sFileNameXML)
        {

            File.WriteAllText(sFileNameXML, global.Serialize(this));
        }
        /// <summary>
        /// Replaces the current items with those read from the file, then sorts them with
        /// cDAPCptRenumComparer.
        /// </summary>
        public void LoadFromXml(string sFileNameXML)
        {
            cDAPCptRenumList tmp = new cDAPCptRenumList();
            tmp = (cDAPCptRenumList)(global.Deserialize(File.ReadAllText(sFileNameXML), tmp.GetType()));

            _lst.Clear();
            int nI=0;
            for ( ; nI < tmp.itemsCount; nI++)
            {
                this.items.Add(tmp.items[nI]);
            }

            cDAPCptRenumComparer comparer = new cDAPCptRenumComparer();
            this.items.Sort(comparer);
        }

        public void SortOnNewNCPT()
        {
            cDAPCptRenumComparer comparer = new cDAPCptRenumComparer();
            this.items.Sort(comparer);
        }

        public void AddItem(cDAPCptRenum item)
        {
            _lst.Add(item);
        }

        /// <summary>
        /// An index outside the list returns a new empty item with balance 0 instead of throwing.
        /// </summary>
        public cDAPCptRenum GetItem(int index)
        {
            if (index >= 0 && index < _lst.Count)
                return _lst[index];
            else
                return new cDAPCptRenum("","","","",0);
        }
    }
}
