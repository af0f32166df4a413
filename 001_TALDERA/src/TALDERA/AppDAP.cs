/*
 * The object the accounting package creates to run the declaration. Init sets the schema year,
 * the exercise, the run mode and the data folder, builds the form and its cDataPMS and reloads
 * the form saved in the data folder (DAP-FORM.XML) when there is one. The host then hands over
 * its trial balance through dataCompta.balance.CptAdd and the office data through
 * dataCompta.SetFieldValueCompta (and dataCompta.SetVarValue("periodeFin_Ant", ...) when it knows
 * the end of the previous declaration's period), and calls Show, which computes the fields, loads
 * the rule texts, asks for the office's LORROZA codes and opens the form. Events raised by the form
 * are signalled by a click on the host's label and read back with GetEvent.
 */
using System;
using System.IO;
using System.Runtime.InteropServices;

namespace TALDERA
{
    [Guid("EC8B4693-039D-407C-B882-E96EC5594F71")]
    [ClassInterface(ClassInterfaceType.None)]
    public class AppDAP
    {
        public fDAP fDAP = null;
        public cDataPMS dataCompta = null;
        public cPrintImage printImage = null;

        public AppDAP() //constructeur
        {
        }

        /// <summary>
        /// sPathData ends with a folder separator, since the form appends file names to it.
        /// </summary>
        public void Init(string sPathData, int versionSchema, enumExercice exercice, enumExecutionMode executionMode)
        {
            global.versionSchema = versionSchema;
            global.enumExercice = exercice;
            global.executionMode = executionMode;
            global.bIgnoreCptAdd = false;

            dataCompta = new cDataPMS(this);
            dataCompta.sPathData = sPathData;
            global.setDataPMS(dataCompta);

            fDAP = new fDAP(dataCompta);
            printImage = new cPrintImage(fDAP);

            // The saved form gives the number of notaries and of status lines first, so that their
            // fields exist when the field list is built and the values are set.
            string sFileForm = sPathData + "DAP-FORM.XML";
            if (File.Exists(sFileForm))
            {
                int nD1 = 1, nD2 = 0;
                int[] nStatut = new int[100];
                dataCompta.FormDataGetD1andD2(sFileForm, ref nD1, ref nD2, ref nStatut);
                ucPageDeuxItemsContainer container = fDAP.ucPageDeux1.ucPageDeuxItemsContainer1;
                container.D1Count = nD1;
                container.D2Count = nD2;
                for (int i = 0; i < container.ucD1List.Count; i++)
                    container.ucD1List[i].ucStatut1.nStatut = nStatut[i + 1];
            }
            dataCompta.fieldListInit(fDAP.lstVolet);
            if (File.Exists(sFileForm))
                dataCompta.FormDataSet(sFileForm);
        }

        /// <summary>
        /// Runs once the host's figures are in, then shows the form. lblMessageHandle is the window
        /// handle of the host's label that is clicked when an event waits in GetEvent.
        /// </summary>
        public void Show(int lblMessageHandle)
        {
            fDAP.lblMessageHandle = lblMessageHandle;

            dataCompta.CalculTout();
            global.RG_LoadTxt();
            global.AddMousewheelCapture();

            // The office's LORROZA codes: its own code and the notaries listed for the period.
            string sListLORROZA = "";
            string sLORROZAOffice = "";
            global.lstNoLORROZA.Clear();
            global.wsGetOfficeOK = global.getOfficeCodesLORROZA(dataCompta.GetFieldValue("codeOfficeCRPCEN") ?? "", dataCompta.GetFieldValue("periodeDebut"), dataCompta.GetFieldValue("periodeFin"), ref sListLORROZA, ref sLORROZAOffice) == "";
            if (global.wsGetOfficeOK)
            {
                if (sLORROZAOffice.Trim() != "") dataCompta.SetFieldValue("codeOfficeLORROZA", sLORROZAOffice);
                foreach (string s in sListLORROZA.Split(';'))
                    if (s.Trim() != "") global.lstNoLORROZA.Add(s);
            }

            fDAP.EnableContent(dataCompta.status, dataCompta.numDAP);
            fDAP.Show();
        }

        /// <summary>
        /// The revenue-account remapping: one row per revenue account of the trial balance; the
        /// result is kept in dataCompta.cptRenum, which the host reads back.
        /// </summary>
        public bool RenumCptCompta()
        {
            return ucCptComptaList.Edit(dataCompta);
        }

        public cDAPEvent GetEvent()
        {
            return fDAP.GetEvent();
        }

        /// <summary>
        /// Writes the declaration in the XML of the schema year.
        /// </summary>
        public void SaveToXmlLORROZA(string sFileNameXML)
        {
            new cDataLORROZA(dataCompta, global.versionSchema).SaveToXML(sFileNameXML);
        }
    }
}
