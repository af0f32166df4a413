/*
 * Example host: stands in for the accounting package that loads TALDERA, doing the host's part
 * and no more. It creates AppDAP, hands it the office data and the trial balance read from its
 * own data file (data/office.txt), shows the declaration form, and prints to the console each
 * event that the form signals by clicking the host's message label. Its buttons make the host's
 * other calls, which no control of the form makes, each printing what comes back: the
 * revenue-account remapping (RenumCptCompta, then dataCompta.cptRenum), the reprint of the last
 * send (fDAP.PrintLastSent), the export (SaveToXmlLORROZA into DAP-EXPORT.XML of the data folder),
 * the card check (global.VerifCarteNotaire) and the update (global.RunSetup of a chosen program).
 * Usage: ExampleHost.exe [data file] [data folder]; by default data/office.txt beside the program
 * and the current folder, where the form keeps its files (DAP-FORM.XML, history...).
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Windows.Forms;
using TALDERA;

namespace ExampleHost
{
    public static class Program
    {
        [STAThread]
        static void Main(string[] args)
        {
            string sFileData = args.Length > 0 ? args[0] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "office.txt");
            string sPathData = args.Length > 1 ? args[1] : Directory.GetCurrentDirectory();

            Form fHost = new Form();
            fHost.Text = "Comptabilité (exemple)";
            Label lblMessage = new Label();
            lblMessage.Text = "Messages de la déclaration";
            lblMessage.Dock = DockStyle.Fill;
            fHost.Controls.Add(lblMessage);

            AppDAP app = Start(sFileData, sPathData);
            lblMessage.Click += delegate
            {
                for (cDAPEvent ev = app.GetEvent(); ev != null; ev = app.GetEvent())
                    Console.WriteLine("event: " + ev.eventType + (ev.eventArg != null ? " " + ev.eventArg : ""));
            };
            FlowLayoutPanel bar = new FlowLayoutPanel();
            bar.Dock = DockStyle.Top;
            bar.AutoSize = true;
            fHost.Controls.Add(bar);
            AddButton(bar, "Renuméroter les comptes", delegate
            {
                Console.WriteLine("RenumCptCompta: " + app.RenumCptCompta());
                foreach (cDAPCptRenum c in app.dataCompta.cptRenum.items)
                    Console.WriteLine("cptRenum: " + c.sOldNCPT + " " + c.sOldIntitule + " -> " + c.sNewNCPT + " " + c.sNewIntitule + " (" + c.pSolde.ToString("0.00") + ")");
            });
            AddButton(bar, "Réimprimer le dernier envoi", delegate
            {
                app.fDAP.PrintLastSent();
                Console.WriteLine("PrintLastSent: " + (app.fDAP.listView1.SelectedItems.Count > 0 ? app.fDAP.listView1.SelectedItems[0].Tag : "aucun envoi"));
            });
            AddButton(bar, "Exporter le XML", delegate
            {
                string sFile = Path.Combine(sPathData, "DAP-EXPORT.XML");
                app.SaveToXmlLORROZA(sFile);
                Console.WriteLine("SaveToXmlLORROZA: " + sFile);
            });
            AddButton(bar, "Vérifier la carte", delegate
            {
                Console.WriteLine("VerifCarteNotaire: " + global.VerifCarteNotaire(app.dataCompta.GetFieldValue("codeOfficeCRPCEN"), null));
            });
            AddButton(bar, "Mise à jour", delegate
            {
                OpenFileDialog dlg = new OpenFileDialog();
                dlg.Title = "Programme de mise à jour";
                if (dlg.ShowDialog() == DialogResult.OK)
                    Console.WriteLine("RunSetup: '" + global.RunSetup(dlg.FileName, enumLogicielCompta.JCA, "") + "'");
            });
            fHost.Load += delegate
            {
                app.fDAP.FormClosed += delegate { fHost.Close(); };
                app.Show(lblMessage.Handle.ToInt32());
                Console.WriteLine("form shown: " + app.fDAP.Text);
            };
            Application.Run(fHost);
        }

        static void AddButton(FlowLayoutPanel bar, string sText, EventHandler onClick)
        {
            Button bt = new Button();
            bt.Text = sText;
            bt.AutoSize = true;
            bt.Click += onClick;
            bar.Controls.Add(bt);
        }

        /// <summary>
        /// Creates AppDAP and hands it the office and the trial balance of the data file, as the
        /// accounting package does before showing the form.
        /// </summary>
        public static AppDAP Start(string sFileData, string sPathData)
        {
            Dictionary<string, List<string>> sections = new Dictionary<string, List<string>>();
            List<string> current = null;
            foreach (string sLine in File.ReadAllLines(sFileData))
            {
                string s = sLine.Trim();
                if (s == "" || s.StartsWith("#")) continue;
                if (s.StartsWith("[")) sections[s] = current = new List<string>();
                else current.Add(s);
            }
            Dictionary<string, string> param = new Dictionary<string, string>();
            foreach (string s in sections["[PARAM]"])
                param[s.Substring(0, s.IndexOf('='))] = s.Substring(s.IndexOf('=') + 1);

            if (!sPathData.EndsWith(Path.DirectorySeparatorChar.ToString())) sPathData += Path.DirectorySeparatorChar;
            AppDAP app = new AppDAP();
            app.Init(sPathData, int.Parse(param["versionSchema"]),
                (enumExercice)Enum.Parse(typeof(enumExercice), param["exercice"]),
                (enumExecutionMode)Enum.Parse(typeof(enumExecutionMode), param["executionMode"]));

            foreach (string s in sections["[OFFICE]"])
                app.dataCompta.SetFieldValueCompta(s.Substring(0, s.IndexOf('=')), s.Substring(s.IndexOf('=') + 1));
            app.dataCompta.SetVarValue("periodeFin_Ant", param["periodeFin_Ant"]);

            CultureInfo fr = CultureInfo.GetCultureInfo("fr-FR");
            foreach (string s in sections["[BALANCE]"])
            {
                string[] vt = s.Split(';');
                app.dataCompta.balance.CptAdd(vt[0], vt[1], double.Parse(vt[2], fr), double.Parse(vt[3], fr), false);
            }
            return app;
        }
    }
}
