using System;
using System.Text;
using System.Runtime.InteropServices;
using Microsoft.Win32;


using System.Windows.Forms;

using System.Threading;

using System.Xml.Serialization;



using System.Net.Security; //ValidationCallback
using System.Security.Cryptography.X509Certificates; //X509Certificate2UI

using System.Web.Services.Protocols;


using System.Web.Services;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Diagnostics;

using System.Xml;

# region for global functions that use relative paths
using PmsEdiCdc.WebReference;
using PmsEdiCdc.WebReference85;
using PmsEdiCdc.WebReference90;
using PmsEdiCdc.WebReference100;
using PmsEdiCdc.WebReference115;
using PmsEdiCdc.WebReference120;
# endregion

#region for M2N
#endregion

#region for TEST
#endregion

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
[System.Xml.Serialization.XmlRootAttribute("Erreur", Namespace = "interoperabilite.real.not/FR/2007", IsNullable = false)]
public class erreur_Type
{
    [System.Xml.Serialization.XmlAttributeAttribute(DataType = "nonNegativeInteger")]
    public string code;
    [System.Xml.Serialization.XmlTextAttribute()]
    public string Value;
}

namespace PmsEdiCdc
{
    public partial class CMain
    {
        static private void SetTxtToRefVirt115(string fNameIn, PmsEdiCdc.WebReference115.tREFVIRT refvrt)
        {
            string xmlTmp="";
            SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn));
            refvrt.NOMCLT = xmlTmp;

            switch (CGlobal.ReadIni("VIREMENT", "TYPE", "", fNameIn))
            {
                case "1":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item1;
                    break;
                case "2":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item2;
                    break;
                case "3":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item3;
                    break;
                case "4":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item4;
                    break;
                case "5":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item5;
                    break;
                case "6":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item6;
                    break;
                case "7":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item7;
                    break;
                case "8":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item8;
                    break;
                case "9":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item9;
                    break;
                case "10":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item10;
                    break;
                case "11":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item11;
                    break;
                case "12":
                    refvrt.TYPE = PmsEdiCdc.WebReference115.tTYPE.Item12;
                    break;
            }

            string sTmp = "000000" + CGlobal.ReadIni("VIREMENT", "IDCLT", "", fNameIn);
            sTmp = sTmp.Substring(sTmp.Length - 6, 6);

            refvrt.IDCLT = sTmp;

            //si le type de virement est 6 (garantis) ou 9 (AC offre pret) alors il faut tronquer le prenom et nom a 25 car
            //si le type de virement est 9 alors on tronque a 25 car, (le prenom et nom sont separe par un blanc, donc on tronque)
            string sTmpTrunc;
            if (refvrt.TYPE == PmsEdiCdc.WebReference115.tTYPE.Item6 | refvrt.TYPE == PmsEdiCdc.WebReference115.tTYPE.Item9)
            {
                sTmpTrunc = CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn);
                if (sTmpTrunc.Length > 25)
                {
                    sTmpTrunc = sTmpTrunc.Substring(0, 25);
                    refvrt.NOMCLT = sTmpTrunc;
                }
            }

            string sTmpUniqueId = "0000000" + CGlobal.ReadIni("VIREMENT", "UNIQUEID", "", fNameIn);
            sTmpUniqueId = sTmpUniqueId.Substring(sTmpUniqueId.Length - 7, 7);

            sTmp = sTmp + sTmpUniqueId;

            refvrt.CODE = new PmsEdiCdc.WebReference115.tCODE();
            refvrt.CODE.REFCLT = sTmp;

            if (CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn) != "")
            {
                refvrt.AFF = new PmsEdiCdc.WebReference115.tAFF();
                refvrt.AFF.IDAFF = CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn);
                SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VIREMENT", "NOMAFF", "", fNameIn));
                refvrt.AFF.NOMAFF = xmlTmp;
            }

            if (CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn) != "")
            {
                refvrt.CRE = new PmsEdiCdc.WebReference115.tREFVIRTCRE();
                refvrt.CRE.IDCRE = CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn);
                SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VIREMENT", "NOMCRE", "", fNameIn));
                refvrt.CRE.NOMCRE = xmlTmp;
            }

            int nTmpVALID = 0;
            int i = 0;
            for (i = 1; i <= 5; i++)
            {
                if (CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                    nTmpVALID += 1;
            }

            int k = 0;
            if (nTmpVALID > 0)
            {
                refvrt.VALIDS = new PmsEdiCdc.WebReference115.tVALIDSVALID[nTmpVALID];
                for (i = 1; i <= 5; i++)
                {
                    if (CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                    {
                        refvrt.VALIDS[k] = new PmsEdiCdc.WebReference115.tVALIDSVALID();
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "IDVAL", "", fNameIn));
                        refvrt.VALIDS[k].IDVAL = xmlTmp;
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "NOMVAL", "", fNameIn));
                        refvrt.VALIDS[k].NOMVAL = xmlTmp;
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "PREVAL", "", fNameIn));
                        refvrt.VALIDS[k].PREVAL = xmlTmp;
                        k += 1;
                    }
                }
            }

            int nTmpREFEXT = 0;
            for (i = 1; i <= 10; i++)
            {
                if (CGlobal.ReadIni("REFEXT" + System.Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                    nTmpREFEXT += 1;
            }

            int l = 0;
            if (nTmpREFEXT > 0)
            {
                refvrt.CODE.REFEXT = new PmsEdiCdc.WebReference115.tCODECLEEXT[nTmpREFEXT];
                for (i = 1; i <= 10; i++)
                {
                    if (CGlobal.ReadIni("REFEXT" + System.Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                    {
                        refvrt.CODE.REFEXT[l] = new PmsEdiCdc.WebReference115.tCODECLEEXT();
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("REFEXT" + System.Convert.ToString(i), "NOMCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[l].NOMCLEEXT = xmlTmp;
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("REFEXT" + System.Convert.ToString(i), "VCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[l].VCLEEXT = xmlTmp;
                        l += 1;
                    }
                }
            }
        }

        static private void SetTxtToRefVirt120(string fNameIn, PmsEdiCdc.WebReference120.tREFVIRT refvrt)
        {
            string xmlTmp = "";
            SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn));
            refvrt.NOMCLT = xmlTmp;

            switch (CGlobal.ReadIni("VIREMENT", "TYPE", "", fNameIn))
            {
                case "1":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item1;
                    break;
                case "2":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item2;
                    break;
                case "3":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item3;
                    break;
                case "4":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item4;
                    break;
                case "5":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item5;
                    break;
                case "6":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item6;
                    break;
                case "7":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item7;
                    break;
                case "8":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item8;
                    break;
                case "9":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item9;
                    break;
                case "10":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item10;
                    break;
                case "11":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item11;
                    break;
                case "12":
                    refvrt.TYPE = PmsEdiCdc.WebReference120.tTYPE.Item12;
                    break;
            }

            string sTmp = "000000" + CGlobal.ReadIni("VIREMENT", "IDCLT", "", fNameIn);
            sTmp = sTmp.Substring(sTmp.Length - 6, 6);

            refvrt.IDCLT = sTmp;

            //si le type de virement est 6 (garantis) ou 9 (AC offre pret) alors il faut tronquer le prenom et nom a 25 car
            //si le type de virement est 9 alors on tronque a 25 car, (le prenom et nom sont separe par un blanc, donc on tronque)
            string sTmpTrunc;
            if (refvrt.TYPE == PmsEdiCdc.WebReference120.tTYPE.Item6 | refvrt.TYPE == PmsEdiCdc.WebReference120.tTYPE.Item9)
            {
                sTmpTrunc = CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn);
                if (sTmpTrunc.Length > 25)
                {
                    sTmpTrunc = sTmpTrunc.Substring(0, 25);
                    refvrt.NOMCLT = sTmpTrunc;
                }
            }

            string sTmpUniqueId = "0000000" + CGlobal.ReadIni("VIREMENT", "UNIQUEID", "", fNameIn);
            sTmpUniqueId = sTmpUniqueId.Substring(sTmpUniqueId.Length - 7, 7);

            sTmp = sTmp + sTmpUniqueId;

            refvrt.CODE = new PmsEdiCdc.WebReference120.tCODE();
            refvrt.CODE.REFCLT = sTmp;

            if (CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn) != "")
            {
                refvrt.AFF = new PmsEdiCdc.WebReference120.tAFF();
                refvrt.AFF.IDAFF = CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn);
                SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VIREMENT", "NOMAFF", "", fNameIn));
                refvrt.AFF.NOMAFF = xmlTmp;
            }

            if (CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn) != "")
            {
                refvrt.CRE = new PmsEdiCdc.WebReference120.tREFVIRTCRE();
                refvrt.CRE.IDCRE = CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn);
                SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VIREMENT", "NOMCRE", "", fNameIn));
                refvrt.CRE.NOMCRE = xmlTmp;
            }

            int nTmpVALID = 0;
            int i = 0;
            for (i = 1; i <= 5; i++)
            {
                if (CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                    nTmpVALID += 1;
            }

            int k = 0;
            if (nTmpVALID > 0)
            {
                refvrt.VALIDS = new PmsEdiCdc.WebReference120.tVALIDSVALID[nTmpVALID];
                for (i = 1; i <= 5; i++)
                {
                    if (CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                    {
                        refvrt.VALIDS[k] = new PmsEdiCdc.WebReference120.tVALIDSVALID();
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "IDVAL", "", fNameIn));
                        refvrt.VALIDS[k].IDVAL = xmlTmp;
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "NOMVAL", "", fNameIn));
                        refvrt.VALIDS[k].NOMVAL = xmlTmp;
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("VALID" + System.Convert.ToString(i), "PREVAL", "", fNameIn));
                        refvrt.VALIDS[k].PREVAL = xmlTmp;
                        k += 1;
                    }
                }
            }

            int nTmpREFEXT = 0;
            for (i = 1; i <= 10; i++)
            {
                if (CGlobal.ReadIni("REFEXT" + System.Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                    nTmpREFEXT += 1;
            }

            int l = 0;
            if (nTmpREFEXT > 0)
            {
                refvrt.CODE.REFEXT = new PmsEdiCdc.WebReference120.tCODECLEEXT[nTmpREFEXT];
                for (i = 1; i <= 10; i++)
                {
                    if (CGlobal.ReadIni("REFEXT" + System.Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                    {
                        refvrt.CODE.REFEXT[l] = new PmsEdiCdc.WebReference120.tCODECLEEXT();
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("REFEXT" + System.Convert.ToString(i), "NOMCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[l].NOMCLEEXT = xmlTmp;
                        SetXmlValue(ref xmlTmp, CGlobal.ReadIni("REFEXT" + System.Convert.ToString(i), "VCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[l].VCLEEXT = xmlTmp;
                        l += 1;
                    }
                }
            }
        }
        static private void InitEntete84(PmsEdiCdc.WebReference.tENTETE unEntete)
        {
            unEntete.IdVersionClient = sIdVersionClient;
            return;
        }
        static private void InitEntete85(PmsEdiCdc.WebReference85.tENTETE unEntete)
        {
            unEntete.IdVersionClient = sIdVersionClient;
            return;
        }
        static private void InitEntete90(PmsEdiCdc.WebReference90.tENTETE unEntete)
        {
            unEntete.IdVersionClient = sIdVersionClient;
            return;
        }
        static private void InitEntete100(PmsEdiCdc.WebReference100.tENTETE unEntete)
        {
            unEntete.IdVersionClient = sIdVersionClient;
            return;
        }
        static private void InitEntete11(PmsEdiCdc.WebReference11.tENTETE unEntete)
        {
            unEntete.IdVersionClient = sIdVersionClient;
            return;
        }
        static private void InitEntete115(PmsEdiCdc.WebReference115.tENTETE unEntete)
        {
            unEntete.IdVersionClient = sIdVersionClient;
            return;
        }
        static private void InitEntete120(PmsEdiCdc.WebReference120.tENTETE unEntete)
        {
            unEntete.IdVersionClient = sIdVersionClient;
            return;
        }
        static private string extraitMes(string sBalise, string sMes)
        {
            string sRetour = sMes;
            if (sMes.IndexOf("<" + sBalise + ">") > -1 && sMes.IndexOf("<parameter>") > -1)
            {
                sRetour = sMes.Substring(sMes.IndexOf("<" + sBalise + ">") + 2 + sBalise.Length);
                if (sRetour.IndexOf("</" + sBalise + ">") > -1)
                {
                    sRetour = sRetour.Substring(0, sRetour.IndexOf("</" + sBalise + ">"));
                }
            }
            else
            {
                if (sMes.IndexOf("<parameter>") > -1)
                {
                    sRetour = "";
                }
            }
            return sRetour;
        }

        #region new mangusta
        static private string realAuthenticate(string fNameTxt, bool bOpenTrust)
        {
            return realAuthenticate201906(fNameTxt);
        }
        static private string realAuthenticate201906(string fNameTxt)
        {
            string erreur = "";
            string msg = "";
            string dn = "";
            string crpcen;

            crpcen = CGlobal.ReadIni("AUTHENTICATE", "CRPCEN", "", fNameTxt);

            MangustaLib.Configuration.OfficeInfo infoOffice;

            if (MangustaLib.Configuration.Session.Office == null)
            {
                infoOffice = new MangustaLib.Configuration.OfficeInfo();
                infoOffice.CRPCEN = crpcen;
                infoOffice.AddressCity = "EXEMPLEVILLE";
                infoOffice.AddressPostalCode = "99999";
                MangustaLib.Configuration.Session.Office = infoOffice;
            }

            using (Mangusta.Tokens.Common.ITokenManager tokenManager = Mangusta.Tokens.TokenManagerFactory.CreateTokenManager())
            {
                if (tokenManager != null)
                {
                    Mangusta.Tokens.Common.TokenInfo ti = tokenManager.GetTokenInfo();

                    if (ti == null)
                    {
                        msg = "Impossible de lire les informations de la carte.";
                    }
                    else if (ti.Cancelled)
                    {
                        msg = "L'opération a été annulée par l'utilisateur.";
                    }
                    else
                    {
                        dn = ti.DN;
                    }
                }
                else
                {
                    msg = "Impossible d'initialiser le gestionnaire de carte.";
                }
            }
            if (msg == "")
            {
                CGlobal.WriteIni("AUTHENTICATE", "DN", dn, fNameTxt);
                CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                erreur = "OK";
            }
            else
            {
                erreur = "ERR";
                CGlobal.WriteIni("EXE", "EXERESULT", erreur, fNameTxt);
                CGlobal.WriteIni("EXE", "EXEERR", "realAuthenticate201906 : " + msg, fNameTxt);
            }
            return erreur;
        }
        #endregion
        static private string sUrlHAB = "";
        static private string sUrlVRT = "";
        static private string sUrlVRTMULTI = "";
        static private string sUrlAO = "";
        static private string sUrlAVR = "";
        static private string sUrlEXTRAIT = "";
        static private string sUrlRMNIBAN = "";
        static private string sUrlCLOTURE = "";
        static private string sUrlETATCLOTURE = "";
        static private string sUrlVERIFIBAN = "";
        static private string sPmsIni = "";
        static private string sPmsLog = "";
        static private string sOperationLog = "";
        static private string sIdVersionClient = "";

        public static string sVersionCDC = "11.5";
        static private bool bVersionMIFADO = false;
        static private bool bOpenTrust = false;
    }
}
namespace PmsEdiCdc
{
    /// <summary>
    /// Classe de gestion DLL
    /// </summary>
    public class Win32API
    {
        #region for AUTHENTICATE
        [System.Runtime.InteropServices.DllImport("TShl_LORROZA.DLL")]
        internal static extern uint TS_Login(uint hSession);

        [DllImport("TShl_LORROZA.DLL", CharSet = CharSet.Ansi)]
        public static extern int Authenticate(System.Text.StringBuilder lpReturnedString, ref int nSize);

        [DllImport("TShl_LORROZA.DLL", CharSet = CharSet.Ansi)]
        public static extern uint TS_CreateSession(ref uint hSession);

        [DllImport("TShl_LORROZA.DLL", CharSet = CharSet.Ansi)]
        public static extern uint TS_GetDN(uint hSession, byte[] bufDN, ref uint sizebufDN);

        #endregion

        #region for GetPrivateProfileString or WritePrivateProfileString
        [DllImport("KERNEL32.DLL", EntryPoint = "GetPrivateProfileStringA", CharSet = CharSet.Ansi)]
        public static extern int GetPrivateProfileString(string lpApplicationName, string lpKeyName, string lpDefault, System.Text.StringBuilder lpReturnedString, int nSize, string lpFileName);

        [DllImport("KERNEL32.DLL", EntryPoint = "WritePrivateProfileStringA", CharSet = CharSet.Ansi)]
        public static extern int WritePrivateProfileString(string lpApplicationName, string lpKeyName, string lpszString, string lpFileName);
        #endregion

        #region for ShellExec
        [DllImport("shell32.DLL", EntryPoint = "ShellExecuteA", CharSet = CharSet.Ansi)]
        public static extern int ShellExecute(int hwnd, string lpOperation, string lpFile, string lpParameters, string lpDirectory, int nShowCmd);
        #endregion
    }//class  end
}
#region for WebReference85
namespace PmsEdiCdc.WebReference85
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name = "bAvisReceptionBind", Namespace = "webservices.notaire.edi.icdc.fr")]
    public class bAvisReceptionBind : System.Web.Services.Protocols.SoapHttpClientProtocol
    {

        private tENTETE eNTETEField;

        private System.Threading.SendOrPostCallback oAvisReceptionOperationCompleted;

        private bool useDefaultCredentialsSetExplicitly;

        /// <remarks/>
        public bAvisReceptionBind()
        {
            if ((this.IsLocalFileSystemWebService(this.Url)))
            {
                this.UseDefaultCredentials = true;
                this.useDefaultCredentialsSetExplicitly = false;
            }
            else
            {
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }

        /// <remarks/>
        public tENTETE ENTETE
        {
            get
            {
                return this.eNTETEField;
            }
            set
            {
                this.eNTETEField = value;
            }
        }

        /// <remarks/>
        public new string Url
        {
            get
            {
                return base.Url;
            }
            set
            {
                if ((((this.IsLocalFileSystemWebService(base.Url) == true)
                        && (this.useDefaultCredentialsSetExplicitly == false))
                        && (this.IsLocalFileSystemWebService(value) == false)))
                {
                    base.UseDefaultCredentials = false;
                }
                base.Url = value;
            }
        }

        public new bool UseDefaultCredentials
        {
            get
            {
                return base.UseDefaultCredentials;
            }
            set
            {
                base.UseDefaultCredentials = value;
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }

        /// <remarks/>
        public event oAvisReceptionCompletedEventHandler oAvisReceptionCompleted;

        /// <remarks/>
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE")]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#AvisReception", Use = System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle = System.Web.Services.Protocols.SoapParameterStyle.Bare, OneWay = true)]
        public void oAvisReception([System.Xml.Serialization.XmlElementAttribute(Namespace = "elements.schema.notaire.edi.icdc.fr")] tMSG MSG)
        {
            object[] results = this.Invoke("oAvisReception", new object[] {
                    MSG});
        }

        /// <remarks/>
        public System.IAsyncResult BeginoAvisReception(tMSG MSG, System.AsyncCallback callback, object asyncState)
        {
            return this.BeginInvoke("oAvisReception", new object[] {
                    MSG}, callback, asyncState);
        }

        /// <remarks/>
        public void EndoAvisReception(System.IAsyncResult asyncResult)
        {
            this.EndInvoke(asyncResult);
        }

        /// <remarks/>
        public void oAvisReceptionAsync(tMSG MSG)
        {
            this.oAvisReceptionAsync(MSG, null);
        }

        /// <remarks/>
        public void oAvisReceptionAsync(tMSG MSG, object userState)
        {
            if ((this.oAvisReceptionOperationCompleted == null))
            {
                this.oAvisReceptionOperationCompleted = new System.Threading.SendOrPostCallback(this.OnoAvisReceptionOperationCompleted);
            }
            this.InvokeAsync("oAvisReception", new object[] {
                    MSG}, this.oAvisReceptionOperationCompleted, userState);
        }

        private void OnoAvisReceptionOperationCompleted(object arg)
        {
            if ((this.oAvisReceptionCompleted != null))
            {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.oAvisReceptionCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }

        /// <remarks/>
        public new void CancelAsync(object userState)
        {
            base.CancelAsync(userState);
        }

        private bool IsLocalFileSystemWebService(string url)
        {
            if (((url == null)
                        || (url == string.Empty)))
            {
                return false;
            }
            System.Uri wsUri = new System.Uri(url);
            if (((wsUri.Port >= 1024)
                        && (string.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) == 0)))
            {
                return true;
            }
            return false;
        }
    }
}
#endregion


#region for WebReference85
namespace PmsEdiCdc.WebReference85
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name = "bExtraitCompteBind", Namespace = "webservices.notaire.edi.icdc.fr")]
    public class bExtraitCompteBind : System.Web.Services.Protocols.SoapHttpClientProtocol
    {

        private tENTETE eNTETEField;

        private System.Threading.SendOrPostCallback oExtraitCompteOperationCompleted;

        private bool useDefaultCredentialsSetExplicitly;

        /// <remarks/>
        public bExtraitCompteBind()
        {
            if ((this.IsLocalFileSystemWebService(this.Url)))
            {
                this.UseDefaultCredentials = true;
                this.useDefaultCredentialsSetExplicitly = false;
            }
            else
            {
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }

        /// <remarks/>
        public tENTETE ENTETE
        {
            get
            {
                return this.eNTETEField;
            }
            set
            {
                this.eNTETEField = value;
            }
        }

        /// <remarks/>
        public new string Url
        {
            get
            {
                return base.Url;
            }
            set
            {
                if ((((this.IsLocalFileSystemWebService(base.Url) == true)
                        && (this.useDefaultCredentialsSetExplicitly == false))
                        && (this.IsLocalFileSystemWebService(value) == false)))
                {
                    base.UseDefaultCredentials = false;
                }
                base.Url = value;
            }
        }

        public new bool UseDefaultCredentials
        {
            get
            {
                return base.UseDefaultCredentials;
            }
            set
            {
                base.UseDefaultCredentials = value;
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }

        /// <remarks/>
        public event oExtraitCompteCompletedEventHandler oExtraitCompteCompleted;

        /// <remarks/>
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction = System.Web.Services.Protocols.SoapHeaderDirection.InOut)]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ExtraitCompte", Use = System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle = System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        [return: System.Xml.Serialization.XmlElementAttribute("EXTRAIT", Namespace = "elements.schema.notaire.edi.icdc.fr")]
        public tEXTRAIT oExtraitCompte([System.Xml.Serialization.XmlElementAttribute(Namespace = "elements.schema.notaire.edi.icdc.fr")] tDEM DEM)
        {
            object[] results = this.Invoke("oExtraitCompte", new object[] {
                    DEM});
            return ((tEXTRAIT)(results[0]));
        }

        /// <remarks/>
        public System.IAsyncResult BeginoExtraitCompte(tDEM DEM, System.AsyncCallback callback, object asyncState)
        {
            return this.BeginInvoke("oExtraitCompte", new object[] {
                    DEM}, callback, asyncState);
        }

        /// <remarks/>
        public tEXTRAIT EndoExtraitCompte(System.IAsyncResult asyncResult)
        {
            object[] results = this.EndInvoke(asyncResult);
            return ((tEXTRAIT)(results[0]));
        }

        /// <remarks/>
        public void oExtraitCompteAsync(tDEM DEM)
        {
            this.oExtraitCompteAsync(DEM, null);
        }

        /// <remarks/>
        public void oExtraitCompteAsync(tDEM DEM, object userState)
        {
            if ((this.oExtraitCompteOperationCompleted == null))
            {
                this.oExtraitCompteOperationCompleted = new System.Threading.SendOrPostCallback(this.OnoExtraitCompteOperationCompleted);
            }
            this.InvokeAsync("oExtraitCompte", new object[] {
                    DEM}, this.oExtraitCompteOperationCompleted, userState);
        }

        private void OnoExtraitCompteOperationCompleted(object arg)
        {
            if ((this.oExtraitCompteCompleted != null))
            {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.oExtraitCompteCompleted(this, new oExtraitCompteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }

        /// <remarks/>
        public new void CancelAsync(object userState)
        {
            base.CancelAsync(userState);
        }

        private bool IsLocalFileSystemWebService(string url)
        {
            if (((url == null)
                        || (url == string.Empty)))
            {
                return false;
            }
            System.Uri wsUri = new System.Uri(url);
            if (((wsUri.Port >= 1024)
                        && (string.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) == 0)))
            {
                return true;
            }
            return false;
        }
    }

}
#endregion
