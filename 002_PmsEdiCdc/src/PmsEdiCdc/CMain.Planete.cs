/*
 * Sends a document to a remote platform as directed by an INI-style settings file. The caller
 * passes the path of that file; its DEM section describes the job, and each entry point reports
 * back by writing EXERESULT, EXEERR and ERRCLASS into its EXE section. execPLANETE_SEND picks the
 * route from DEM/API_REST. With "1" it hands over to execPLANETE_SEND_REST, which copies the
 * source into an exchange folder, runs an external program and reads that program's reply file.
 * Otherwise it base64-encodes the source into a message and sends it through the ServiceMessageV4
 * client. execPLANETE_CONFIG only opens the configuration form.
 */
using System;
using System.Windows.Forms;
using MangustaLib;
using PlaneteMessageV4;
using PlaneteParametrageV4;
using System.Diagnostics;
using Mangusta.Tokens;
using System.IO;

namespace PmsEdiCdc
{
	public partial class CMain
	{
		/// <summary>
		/// Runs the exchange through an external program. Every step is gated on ok, so the first
		/// failure stops the rest, and its errMsg is what ends up in EXE/EXEERR. The progress
		/// window created here is closed at the end on every path that does not throw.
		/// </summary>
		public static void execPLANETE_SEND_REST(string fNameTxt)
		{
			string dirEchange = CGlobal.ReadIni("DEM", "DIR_ECHANGE", "C:\\tmp", fNameTxt).Trim();
			string exeFullname = CGlobal.ReadIni("DEM", "ENVOI_EXE", "C:\\MelteVel\\JCA\\Anx\\#DLL\\API-REST\\ServiceReal.exe", fNameTxt);
			string exeName = new System.IO.FileInfo(exeFullname).Name;
			frProcessing oProcessing = new frProcessing("API REST", "Exécution de '" + exeName + "' en cours...");
			string sourceFile = CGlobal.ReadIni("DEM", "SOURCE", "", fNameTxt);
			string sendFile = CGlobal.ReadIni("DEM", "ENVOI_ALLER", "WebAller.txt", fNameTxt);
			string recFile = CGlobal.ReadIni("DEM", "ENVOI_RETOUR", "WebRetour.txt", fNameTxt);
			// Any "not_" substring is removed before FROM becomes the third program argument, so
			// "not_X" is passed as "X".
			string from = CGlobal.ReadIni("DEM", "FROM", "", fNameTxt).Replace("not_", string.Empty);
			string manufacturerId = CGlobal.ReadIni("DEM", "MANUFACTURERID", "", fNameTxt);
			bool showExe = CGlobal.ReadIni("DEM", "SHOW_SERVICEREAL.EXE", "", fNameTxt).Trim() == "1";
			int topParent = CGlobal.StringToInt(CGlobal.ReadIni("DEM", "PARENT_TOP", "0", fNameTxt).Trim());
			int leftParent = CGlobal.StringToInt(CGlobal.ReadIni("DEM", "PARENT_LEFT", "0", fNameTxt).Trim());
			int heightParent = CGlobal.StringToInt(CGlobal.ReadIni("DEM", "PARENT_HEIGHT", "0", fNameTxt).Trim());
			int widthParent = CGlobal.StringToInt(CGlobal.ReadIni("DEM", "PARENT_WIDTH", "0", fNameTxt).Trim());
			// Appended only to failures that happen before the program is launched, to tell the
			// user that no execution was attempted.
			string msgCleanUp = "§§L'execution de " + exeName + " n'a dès lors pas été tentée.";
			// In the DEMO client version the configured manufacturer id is replaced, so the
			// program receives DEMO whatever the INI says.
			if (sIdVersionClient == "DEMO")
			{
				manufacturerId = "DEMO";
			}
			//-----------------------------------------------------------------------
			string urlFlowId = CGlobal.ReadIni("DEM", "FLOWID", "", fNameTxt);
			bool ok = true;
			string errMsg = string.Empty;
			string uniqueID = string.Empty;
			//-----------------------------------------------------------------------
			if (!dirEchange.EndsWith("\\"))
			{
				// Ensures the trailing backslash that the send and reply file names are
				// concatenated onto.
				dirEchange += "\\";
			}
			//-----------------------------------------------------------------------
			if (ok)
			{
				if (!Directory.Exists(dirEchange))
				{
					try
					{
						Directory.CreateDirectory(dirEchange);
					}
					catch (System.Exception ex)
					{
						ok = false;
						errMsg = "Création du répertoire d'échange impossible (" + dirEchange + ") - " + ex.Message + msgCleanUp;
					}
				}
			}
			// From here on, sendFile and recFile are full paths inside the exchange directory; in
			// the INI they were plain file names.
			sendFile = dirEchange + sendFile;
			recFile = dirEchange + recFile;
			if (ok)
			{
				if (!File.Exists(exeFullname))
				{
					ok = false;
					errMsg = exeFullname + " n'existe pas !" + msgCleanUp;
				}
			}
			//-----------------------------------------------------------------------
			if (ok)
			{
				// A reply left by an earlier run must go first. Otherwise the existence check
				// after the run could accept that stale file as this run's answer.
				if (File.Exists(recFile))
				{
					try
					{
						File.Delete(recFile);
					}
					catch (System.Exception ex)
					{
						ok = false;
						errMsg = "Impossible de supprimer '" + recFile + "' existant préalablement à l'envoi par " + new System.IO.FileInfo(exeFullname).Name + " - " + ex.Message + msgCleanUp;
					}
					// This check runs whether or not Delete threw. When the file is still there,
					// this message, which has no exception text, replaces the one set in the
					// catch.
					if (File.Exists(recFile))
					{
						ok = false;
						errMsg = "Impossible de supprimer '" + recFile + "' existant préalablement à l'envoi par " + new System.IO.FileInfo(exeFullname).Name + msgCleanUp;
					}
				}
			}
			//-----------------------------------------------------------------------
			if (ok)
			{
				try
				{
					// Copies the source byte for byte under the request file name the program
					// reads. An empty or unreadable SOURCE fails here and is reported through the
					// catch.
					File.WriteAllBytes(sendFile, File.ReadAllBytes(sourceFile));
				}
				catch (System.Exception ex)
				{
					ok = false;
					errMsg = ex.Message + msgCleanUp;
				}
				//-------------------------------------------------------------------
				if (ok)
				{
					string reqType = string.Empty;
					// Only these two flow ids map to a request type. Any other value fails without
					// launching the program and without the cleanup suffix.
					if (urlFlowId == "FICEN_TB_V2_REQ")
					{
						reqType = "TABLEAUDEBORD";
					}
					if (urlFlowId == "FICEN_ESTA_REQ")
					{
						reqType = "ETATSTAT";
					}
					if (reqType == string.Empty)
					{
						ok = false;
						errMsg = "La commande '" + urlFlowId + "' n'est pas prise en charge par 'execPLANETE_SEND_REST'.";
					}
					else
					{
						// Démarre le programme
						Process p = new Process();
						p.StartInfo.FileName = exeFullname;
						p.StartInfo.UseShellExecute = true;
						p.StartInfo.Verb = "OPEN";
						// The program receives one pipe-separated argument string. For example,
						// type ETATSTAT with manufacturer DEMO and sender X gives
						// "ETATSTAT|DEMO|X".
						p.StartInfo.Arguments = reqType + "|" + manufacturerId + "|" + from;
						p.StartInfo.CreateNoWindow = true;
						p.StartInfo.WindowStyle = ProcessWindowStyle.Hidden;
						// win position
						oProcessing.Top = topParent;
						oProcessing.Left = leftParent;
						oProcessing.Width = widthParent;
						// win display
						if (showExe)
						{
							oProcessing.Show();
						}
						oProcessing.Refresh();
						try
						{
							// start process && wait for it
							p.Start();
							// Polls for exit while pumping Windows messages, so the UI stays
							// responsive. This call blocks until the program ends and has no
							// timeout.
							while (!p.HasExited)
							{
								Application.DoEvents();
							}
						}
						catch (System.Exception ex)
						{
							ok = false;
							errMsg = exeName + " n'a pas pu être exécuté - Process.Start(" + p.StartInfo.FileName + ") a déclenché l'erreur suivante :  " + ex.Message;
						}
						// Runs whether the start succeeded or threw.
						p.Dispose();
					}
				}
			}
			//-----------------------------------------------------------------------
			if (ok)
			{
				if (!File.Exists(recFile))
				{
					ok = false;
					errMsg = "L'éxécution de " + exeName + " s'est achevée sans erreur, mais " + recFile + " n'existe pas.";
				}
				else
				{
					string[] rfl = new string[0];
					try
					{
						// The reply is decoded as UTF-7, so any change here must match the
						// encoding the program writes.
						rfl = File.ReadAllLines(recFile, System.Text.Encoding.UTF7);
					}
					catch (System.Exception ex)
					{
						ok = false;
						errMsg = "L'éxécution de " + exeName + " s'est achevée sans erreur, mais " + recFile + " ne peut pas être lu (" + ex.Message + ")";
					}
					if (ok)
					{
						if (rfl.Length > 0)
						{
							// A first line containing ERREUR, in any letter case, marks failure.
							// With a second line the message becomes an explanatory sentence plus
							// "first - second"; otherwise it is the first line alone. Any other
							// first line is kept as the identifier and later written to
							// DEM/uniqueID.
							if (rfl[0].ToUpper().Contains("ERREUR"))
							{
								ok = false;
								errMsg = rfl[0];
								if (rfl.Length > 1)
								{
									errMsg = "L'éxécution de " + exeName + " s'est correctement achevée mais a retourné l'erreur suivante :§§" + errMsg + " - " + rfl[1];
								}
							}
							else
							{
								// l'ident de l'import chez le client
								uniqueID = rfl[0];
							}
						}
						else
						{
							// An existing but empty reply counts as failure, because there is no
							// identifier to store.
							ok = false;
							errMsg = "L'éxécution de " + exeName + " s'est achevée sans erreur, mais " + recFile + " est vide.";
						}
					}
				}
			}
			//-----------------------------------------------------------------------
			if (!ok)
			{
				CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
				CGlobal.WriteIni("EXE", "EXEERR", errMsg, fNameTxt);
				CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
			}
			else
			{
				// uniqueID is written only on success; on failure the DEM section is left as it
				// was.
				CGlobal.WriteIni("DEM", "uniqueID", uniqueID, fNameTxt);
				CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
				CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
				CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
			}
			oProcessing.Close();
		}

		/// <summary>
		/// Reports through the same EXE keys as the REST route. When DEM/API_REST is "1", the whole
		/// job is delegated and nothing below runs.
		/// </summary>
		public static void execPLANETE_SEND(string fNameTxt)
		{
			if (CGlobal.ReadIni("DEM", "API_REST", "", fNameTxt) == "1")
			{
				execPLANETE_SEND_REST(fNameTxt);
				return;
			}
			string source = CGlobal.ReadIni("DEM", "SOURCE", "", fNameTxt);
			string flowId = CGlobal.ReadIni("DEM", "FLOWID", "", fNameTxt);
			string uniqueID = CGlobal.ReadIni("DEM", "UNIQUEID", "", fNameTxt);
			string id = CGlobal.ReadIni("DEM", "ID", "", fNameTxt);
			string manufacturerId = CGlobal.ReadIni("DEM", "MANUFACTURERID", "", fNameTxt);
			string from = CGlobal.ReadIni("DEM", "FROM", "", fNameTxt);
			string to = CGlobal.ReadIni("DEM", "TO", "", fNameTxt);
			string res = string.Empty;
			FluxEntity leFlux = new FluxEntity();
			leFlux.id = id;
			leFlux.contentType = "text/xml; charset=UTF-8";
			if (!File.Exists(source))
			{
				CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
				CGlobal.WriteIni("EXE", "EXEERR", "Le fichier source " + source + " est introuvable !", fNameTxt);
				CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
			}
			else
			{
				// Encoding failure returns at once, before any service object is created.
				bool bok = leFlux.ficEncodeBase64(source);
				if (!bok)
				{
					CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
					CGlobal.WriteIni("EXE", "EXEERR", "Echec d'encodage du fichier source " + source, fNameTxt);
					CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
					return;
				}
				MessageEntity myMessage = new MessageEntity();
				myMessage.id = uniqueID;
				myMessage.to = to;
				myMessage.from = from;
				myMessage.fluxId = flowId;
				int res2 = myMessage.LesFlux.Add(leFlux);
				ServiceMessageV4 myService = null;
				// If construction throws, the error is recorded here and myService stays null, so
				// neither branch below writes anything more.
				try
				{
					myService = new ServiceMessageV4();
				}
				catch (System.Exception ex)
				{
					CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
					CGlobal.WriteIni("EXE", "EXEERR", "Echec d'instanciation du service 'ServiceMessageV4'.", fNameTxt);
					CGlobal.WriteIni("EXE", "ERRCLASS", ex.Message, fNameTxt);
				}
				if (myService != null && myService.EstConnecte)
				{
					string cErreur = string.Empty;
					myMessage.manufacturerId = manufacturerId;
					// GetNewConversationID may rewrite manufacturerId through ref. Comparing it
					// with the copy stored in the message just before detects such a change, and a
					// change is reported as an error. A conversation id of "-1" signals failure,
					// with the reason in cErreur.
					myMessage.conversationId = myService.GetNewConversationID(ref manufacturerId, ref cErreur);
					if (myMessage.manufacturerId == manufacturerId)
					{
						if (myMessage.conversationId != "-1")
						{
							res = myService.send(myMessage);
							// An empty reply means success. A non-empty reply is copied to EXEERR
							// in every case, but it counts as ERR only when it contains ERREURWS;
							// any other text still yields OK.
							if (res == string.Empty)
							{
								CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
								CGlobal.WriteIni("EXE", "EXEERR", "", fNameTxt);
								CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
							}
							else
							{
								if (res.Contains("ERREURWS"))
								{
									CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
								}
								else
								{
									CGlobal.WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
								}
								CGlobal.WriteIni("EXE", "EXEERR", res, fNameTxt);
								CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
							}
						}
						else
						{
							CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
							CGlobal.WriteIni("EXE", "EXEERR", cErreur, fNameTxt);
							CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
						}
					}
					else
					{
						CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
						CGlobal.WriteIni("EXE", "EXEERR", "myMessage.manufacturerId<>" + manufacturerId + " suite à GetNewConversationID()", fNameTxt);
						CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
					}
				}
				else if (myService != null)
				{
					// Reached when the client exists but is not connected; the detail is built
					// from the service's own error fields.
					string wsLastErr = string.Empty;
					if (myService != null)
					{
						wsLastErr = myService.Strerreur + " - errCode : " + myService.erreur.Code + " - errMessage : " + myService.erreur.message + " - errMethod : " + myService.erreur.methode + " - errType : " + myService.erreur.Type;
					}
					CGlobal.WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
					CGlobal.WriteIni("EXE", "EXEERR", "Echec de connexion à Planète. " + wsLastErr, fNameTxt);
					CGlobal.WriteIni("EXE", "ERRCLASS", "", fNameTxt);
				}
			}
		}

		/// <summary>
		/// Opens the configuration form above other windows via its affiche method; nothing is
		/// written to the settings file here.
		/// </summary>
		public static void execPLANETE_CONFIG(string fNameTxt)
		{
			Config frmConfig = new Config();
			frmConfig.TopMost = true;
			frmConfig.affiche();
		}
	}
}
