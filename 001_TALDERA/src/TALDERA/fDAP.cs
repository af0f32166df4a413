/*
 * Checks and applies edits made in the form's field controls, keeps dependent fields and totals in
 * step, lists anomalies, and includes a few developer tools. When a field is validated,
 * ucPage_valueValidateEvent calls validatingError and turns its message into either a blocking
 * error or, if the message starts with '?', a question the user may accept. When a field changes,
 * ucPage_valueChangedEvent first writes the value into dataCompta, then applies the owner/company
 * and office-type rules and recomputes totals through calculTotVolet2 and montantVolet2. Events
 * for the host are queued in lstEvent and signalled by a simulated click on the message label; the
 * host reads them back with GetEvent. TIFGen splits the blank multi-page TIFF form into page files
 * and resized copies, then crops page sections with FractionImage.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Resources;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace TALDERA
{
	public partial class fDAP : System.Windows.Forms.Form
	{
		/// <summary>
		/// Returns "" when the value is accepted. Otherwise it returns one message, and a leading
		/// '?' marks it as a warning that ucPage_valueValidateEvent asks the user to confirm.
		/// Checks tied to the field code run first. The rule codes listed in RG_Validation are only
		/// tried when those checks found nothing.
		/// </summary>
		private string validatingError(ucChamp ucChamp)
		{
			// renvoie un message ou une chaine vide si pas d'erreur
			string msg = "";
			string sValue = ucChamp.getValue();
			string RG_CAC = ucChamp.RG_Validation;
			string[] vt;
			int i, j;
			string sSIRET;
			string sType;
			int n;
			string s;
			int fullTe;

			switch (ucChamp.codeChamp)
			{
				case "commentaires":
					// A comment is only required once the declaration has a number greater than
					// zero; for a new one an empty comment is accepted.
					if (dataCompta.numDAP > 0)
					{
						if (!(sValue.Trim() != ""))
						{
							msg = "Ce champ est obligatoire !";
						}
					}
					break;

				case "office_mailreferant":
					i = 0;
					// The address passes only if it holds exactly one '@': "a@b" passes, while
					// "ab" and "a@@b" fail. Nothing else about the address is checked.
					for (j = 0; j < sValue.Length; j++)
					{
						if (sValue[j] == '@') i++;
					}
					if (i != 1)
					{
						msg = "Cette adresse e-mail n'est pas valide !";
					}
					break;

				case "office_siretsiren":
					sSIRET = ucChamp.getValue();
					// A 9-digit value gets a '?' warning, so the user may keep it. Any length
					// other than 9 or 14 is a hard error, and the message reports the actual
					// length.
					if (sSIRET.Length == 9)
					{
						// on autorise un numero de SIREN a 9 chiffres mais alors par defaut on initialise le NIC a 00000
						msg = "?Le SIRET a 9 chiffres correspond a un SIREN, le numéro de NIC va être initialisé par défaut à 5 zéros...";
					}
					else
					{
						if (sSIRET.Length != 14)
						{
							msg = "Le SIRET doit contenir 14 chiffres, actuellement SIRET a " + sSIRET.Length.ToString() + " chiffres...";
						}
					}
					break;

				case "dateEmission":
					DateTime maxDate = new DateTime();
					s = ucChamp.getValue();
					string sPeriodeDateDebut = dataCompta.GetFieldValue("periodeFin");

					// Both dates start at DateTime.MinValue and keep it when missing or
					// unparsable. If the period end cannot be read, no entered date is earlier
					// than it and no error is raised. If only the entered date fails to parse, it
					// stays MinValue and is reported as too early.
					DateTime datePeriodeFin = new DateTime();
					if (sPeriodeDateDebut != null)
					{
						try
						{
							datePeriodeFin = Convert.ToDateTime(sPeriodeDateDebut);
						}
						catch
						{ }
					}

					if (s != null)
					{
						try
						{
							DateTime temp = Convert.ToDateTime(s);
							maxDate = temp;
						}
						catch
						{ }
					}

					// Equality is allowed: an emission date equal to the period end passes.
					if (maxDate < datePeriodeFin)
					{
						msg = "La date d'émission doit être postérieure ou égale à la date de fin de période qui est " + sPeriodeDateDebut + " !";
					}
					break;
				
				case "siege_cp":
					if (sValue.Length != 5)
					{
						msg = "Le code postal doit contenir 5 chiffres !";
					}
					break;
			}
			if (msg == "")
			{
				if (RG_CAC != null)
				{
					sValue = ucChamp.getValue();
					sType = "";
					s = dataCompta.GetFieldValue("office_type");
					if (s != null) sType = s.ToLower();
					// The office type is lowercased so later comparisons ignore case. The total
					// head count is read once here because RG10 and RG12 both compare against it.
					fullTe = @global.StringToLong(dataCompta.GetFieldValue("EffectifTotal"));
					vt = RG_CAC.Split(';');
					// Several rules may be listed, separated by ';' and matched without regard to
					// case, such as "rg1;RG8". The loop stops at the first rule that produces a
					// message, so only one message is ever returned.
					for (n = 0; n < vt.GetLength(0) && msg == ""; n++)
					{
						s = vt[n].ToUpper();
						switch(s)
						{
							case "RG1":
							case "RG2":
								// RG1 and RG2 both reject negatives first. A zero then only asks
								// for confirmation. RG2 also warns when the value exceeds
								// nbre_actes: with nbre_actes 40, an entry of 55 asks to confirm a
								// value above 40.
								int nVal = @global.StringToLong(sValue);
								if (nVal < 0)
								{
									msg = "Ce champ doit être positif ou nul !";
								}
								else
								{
									if (s == "RG1")
									{
										if (nVal == 0) msg = "?Veuillez confirmer la saisie d'une valeur nulle...";
									}
									if (s == "RG2")
									{
										string sNbActes = dataCompta.GetFieldValue("nbre_actes");
										if (nVal == 0)
										{
											msg = "?Veuillez confirmer la saisie d'une valeur nulle...";
										}
										else
										{
											if (nVal > @global.StringToLong(sNbActes))
											{
												msg = "?Veuillez confirmer la saisie d'une valeur supérieure au nombre d'actes valant " + @global.StringToLong(sNbActes).ToString() + "...";
											}
										}
									}
									
								}
								break;

							case "RG3":
								break;

							case "RG4":
								break;

							case "RG5":
								// Values 0 and 1 are rejected, so the minimum accepted is 2.
								nVal = @global.StringToLong(sValue);
								if (nVal < 2)
								{
									msg = "Ce champ doit être supérieur à 1 !";
								}
								break;

							case "RG6":
								break;

							case "RG7":
								// Order matters here. The negative check runs after the
								// individual-office check and replaces its message. The zero
								// confirmation is only set when no error was found. For an
								// individual office, 3 gives the "≤ 1" error, 1 passes, and 0 asks
								// for confirmation.
								nVal = @global.StringToLong(sValue);
								if (sType == "office individuel")
								{
									if (nVal > 1)
									{
										msg = "Ce champ doit être inférieur ou égal à 1 !";
									}
								}
								if (nVal < 0)
								{
									msg = "Ce champ doit être supérieur ou égal à 0 !";
								}
								if (nVal == 0 && msg == "") msg = "?Veuillez confirmer la saisie d'une valeur nulle...";
								break;

							case "RG8":
								nVal = @global.StringToLong(sValue);
								// The comparison uses the notary count already stored in
								// dataCompta, so that field must be filled before this one to be
								// meaningful.
								int nbNotaires = @global.StringToLong(dataCompta.GetFieldValue("nbre_notaires"));
								if (nVal > nbNotaires)
								{
									msg = "Ce champ doit être inférieur ou égal au nombre de notaires, hors notaires salariés (valeur saisie : " + nbNotaires.ToString() + ") !";
								}
								break;

							case "RG9":
								break;

							case "RG10":
								nVal = @global.StringToLong(sValue);
								if (nVal > fullTe)
								{
									msg = "Ce champ doit être inférieur ou égal à l'effectif CRPCEN (valeur saisie : " + fullTe.ToString() + ") !";
								}
								break;

							case "RG11":
								break;

							case "RG12":
								decimal dTeTotalEnEquivalentTempsPlein = @global.StringToDecimal(sValue);

								// Adds up the six full-time counts. For example, 2+1+0+1+3+4 = 11
								// gives an error if the entered full-time equivalent is 10, or if
								// the total head count is below 11.
								int nTotalEtp = @global.StringToLong(dataCompta.GetFieldValue("notSal_plein")) + @global.StringToLong(dataCompta.GetFieldValue("notAssist_plein"));
								nTotalEtp = nTotalEtp + @global.StringToLong(dataCompta.GetFieldValue("notStag_plein")) + @global.StringToLong(dataCompta.GetFieldValue("cadre_plein")) + @global.StringToLong(dataCompta.GetFieldValue("tech_plein")) + @global.StringToLong(dataCompta.GetFieldValue("employe_plein"));

								if (nTotalEtp > dTeTotalEnEquivalentTempsPlein || nTotalEtp > fullTe)
								{
									msg = "Le nombre total de 'temps plein' doit être inférieur ou égal à l'équivalent 'temps plein' en fin d'exercice et inférieur ou égal à l'effectif CRPCEN !";
								}
								break;

							case "RG13":
								break;

							case "RG14":
								break;

							case "RG15":
								break;

							case "RG16":
							case "RG17":
								break;

							case "RG18":
								nVal = @global.StringToLong(sValue);
								// Only individual offices are limited, to at most 2. Other office
								// types accept any value under this rule.
								if (sType == "office individuel")
								{
									if (nVal > 2)
									{
										msg = "Ce champ ne peut pas être supérieur à 2 si le type d'office est '" + sType + "' !";
									}
								}
								break;

							case "RG19":
								break;
						}
					}
				}
			}
			return msg;
		}

		/// <summary>
		/// Setting cancel to true keeps the entry rejected. A '?' message is shown without its
		/// prefix, and the entry is kept only if the user confirms. Any other message is shown as
		/// an error and always cancels.
		/// </summary>
		private void ucPage_valueValidateEvent(ucChamp ucChamp, string RG_Validation, ref bool cancel)
		{
			string msg = validatingError(ucChamp);
			if (msg != "")
			{
				if (msg.StartsWith("?"))
				{
					// oui pour continuer malgre l'anomalie
					msg = msg.Substring(1);
					cancel = !@global.ConfirmeSaisie(msg, ucChamp);
				}
				else
				{
					@global.ErreurSaisie(msg, ucChamp);
					cancel = true;
				}
			}

			// This runs whether or not the comment was accepted. Editing a comment on a sent
			// declaration switches it back to an existing one and re-enables the form's content,
			// so corrections can be made after sending.
			if (ucChamp.codeChamp == "commentaires")
			{
				if (dataCompta.status == enumStatusDAP.sentDAP)
				{
					// lors de la saisie d'un commentaire on rend à nouveau modifiable le DAP envoye
					// ( sinon pas de justification a rajouter pour apporter des corrections après envoi )
					dataCompta.status = enumStatusDAP.existingDAP;
					EnableContent(dataCompta.status, dataCompta.numDAP);
				}
			}
		}

		//Cette fonction gere les actions liees aux modifications dans les ucChamp : par exemple activation correspondance forme des titulaires, ecrans conditionnant valeurs suivantes, etc...
		public void ucPage_valueChangedEvent(ucChamp ucChamp)
		{
			string value;
			string val1, val2;
			ucD1 ucpgd1;

			// Status fields sit three parent levels below a ucD1 item. If that chain is broken or
			// of another type, the failed cast is swallowed and the step is skipped.
			if (ucChamp.Parent is ucStatut)
			{
				ucpgd1 = null;
				try
				{
					ucpgd1 = (ucD1)ucChamp.Parent.Parent.Parent;
				}
				catch
				{ }
				if (ucpgd1 != null)
				{
					ucpgd1.EnableNbAction();
				}
			}

			// pour toute modification on repercute sur le contenu data XML
			value = ucChamp.getValue();
			// The value is stored first because every rule below reads fields back from
			// dataCompta, and they must see the new value.
			dataCompta.SetFieldValue(ucChamp.codeChamp, value);

			// Owner name and company name exclude each other, and the field just edited wins.
			// Typing an owner name while a company name is set empties both company lines and
			// leaves only the owner field enabled. When both are empty, the company lines stay
			// enabled. Company lines are never enabled on a sent declaration.
			if (ucChamp.codeChamp == "titulaire_nom" || ucChamp.codeChamp == "raisonSociale_ligne1")
			{
				val1 = dataCompta.GetFieldValue("titulaire_nom");
				val2 = dataCompta.GetFieldValue("raisonSociale_ligne1");
				// titulaire prioritaire sur societe
				if (ucChamp.codeChamp == "titulaire_nom" && val2 != "") val2 = "";
				if (ucChamp.codeChamp == "raisonSociale_ligne1" && val1 != "") val1 = "";

				if (val1 != "")
				{
					dataCompta.fieldEnableAndEmpty("titulaire_nom", false, false);
					dataCompta.fieldEnable("titulaire_nom", true);
					dataCompta.SetFieldValue("raisonSociale_ligne1", "");
					dataCompta.SetFieldValue("raisonSociale_ligne2", "");
				}
				else
				{
					dataCompta.fieldEnableAndEmpty("titulaire_nom", false, true);
					dataCompta.fieldEnable("titulaire_nom", false);
					dataCompta.SetFieldValue("titulaire_nom", "");
					dataCompta.SetFieldValue("titulaire_nom", "");
				}
				dataCompta.fieldEnable("raisonSociale_ligne1", (val2 != "" || (val2 == "" && val1 == "")) && dataCompta.status != enumStatusDAP.sentDAP);
				dataCompta.fieldEnable("raisonSociale_ligne2", (val2 != "" || (val2 == "" && val1 == "")) && dataCompta.status != enumStatusDAP.sentDAP);
			}
			if (ucChamp.codeChamp == "office_regimeFiscal")
			{
				ucPageDeux1.ucPageDeuxItemsContainer1.InitSuivantRegime();
			}
			if (ucChamp.codeChamp == "office_type") // on dechoit office_type d'une indication de forme juridique
			{
				val1 = dataCompta.GetFieldValue("titulaire_nom");
				val2 = dataCompta.GetFieldValue("raisonSociale_ligne1");
				// This text comparison is case-sensitive. An individual office is forced to the IR
				// regime with zero parts, and an existing company name is moved into the owner
				// name. Any other type moves an existing owner name into the company name instead.
				if (value == "Office Individuel")
				{
					dataCompta.SetFieldValue("office_regimeFiscal", "IR");
					dataCompta.SetFieldValue("nbre_parts", "0");
					if (val2 != "")
					{
						dataCompta.SetFieldValue("titulaire_nom", val2);
						dataCompta.fieldEnable("titulaire_nom", true);
						dataCompta.SetFieldValue("raisonSociale_ligne1", "");
						dataCompta.fieldEnable("raisonSociale_ligne1", false);
					}
				}
				else
				{
					if (val1 != "")
					{
						dataCompta.SetFieldValue("raisonSociale_ligne1", val1);
						dataCompta.fieldEnable("raisonSociale_ligne1", true);
						dataCompta.SetFieldValue("titulaire_nom", "");
						dataCompta.fieldEnable("titulaire_nom", false);
					}
				}
				ucPageUn1.ucChamp19.Enabled = (value != "Office Individuel");
				if (value != "SDN")
				{
					dataCompta.SetFieldValue("nbre_sdn", "");
				}
			}
			// Field codes with these prefixes feed a computed total, so that total is recomputed
			// by dataCompta on every change of one of them.
			if (ucChamp.codeChamp.StartsWith("E01=") || ucChamp.codeChamp.StartsWith("E02=")) dataCompta.CalculChamp("TOT_E");
			if (ucChamp.codeChamp.StartsWith("J01=") || ucChamp.codeChamp.StartsWith("J02=") || ucChamp.codeChamp.StartsWith("J03=") || ucChamp.codeChamp.StartsWith("J04=")) dataCompta.CalculChamp("TOT_J");
			if (ucChamp.codeChamp == "P96") dataCompta.CalculChamp("TOT_F3_13");

			//totaux suites a modification des champs des volets 2a/2b
			string[] vett = { ".benefperte", ".cotisationssocialesnotaire", ".capitalrembourse", ".interetsdesemprunts", ".beneficedistribuable",
			                  ".remunerationnotairesel", ".remunerationnotairesal", ".nbcapital", ".nbindustrie", ".nbparts"};
			int i;
			for (i = 0; i < vett.GetLength(0); i++)
			{
				if (ucChamp.codeChamp.EndsWith(vett[i]))
				{
					calculTotVolet2(ucChamp.codeChamp);
					// cas particulier
					if (ucChamp.codeChamp.EndsWith(".interetsdesemprunts"))
					{
						// The interest total is written as a negative amount into P95, and
						// TOT_F3_13 is recomputed so it includes it. For example, a total of 1200
						// stores -1200.
						dataCompta.SetFieldValue("P95", (double)-@global.StringToDecimal(dataCompta.GetFieldValue("totalinteretsdesemprunts")));
						dataCompta.CalculChamp("TOT_F3_13");
					}
					break;
				}
			}
		}

		/// <summary>
		/// Returns one notary's amount for a total. Index i is zero-based while the field keys are
		/// one-based, so i = 0 reads "d1[1]…". The parts total uses .nbcapital for d1 entries and
		/// .nbparts for d2 entries. Every other total reads the edited suffix sChamp.
		/// </summary>
		private decimal montantVolet2(string sCodeChampTotal, string sPrefixe, int i, string sChamp)
		{
			decimal dTotalCurrentPrefixe = 0;
			if (sCodeChampTotal == "totalparts")
			{
				if (sPrefixe == "d1")
				{
					dTotalCurrentPrefixe += @global.StringToDecimal(dataCompta.GetFieldValue(sPrefixe + "[" + (i + 1).ToString() + "].nbcapital"));
				}
				else
				{
					dTotalCurrentPrefixe += @global.StringToDecimal(dataCompta.GetFieldValue(sPrefixe + "[" + (i + 1).ToString() + "].nbparts"));
				}
			}
			else
			{
				dTotalCurrentPrefixe = @global.StringToDecimal(dataCompta.GetFieldValue(sPrefixe + "[" + (i + 1).ToString() + "]" + sChamp));
			}

			return dTotalCurrentPrefixe;
		}

		/// <summary>
		/// The edited code must contain a '.', otherwise Substring throws. The total's name comes
		/// from the suffix: "d2[1].benefperte" goes to "totalbenefperte", and any of the three
		/// parts suffixes go to "totalparts". The sum then covers every d1 and d2 item currently
		/// shown in the container.
		/// </summary>
		public void calculTotVolet2(string sCodeChamp)
		{
			string sChamp = sCodeChamp.Substring(sCodeChamp.IndexOf("."));
			if (sChamp == ".nbcapital" || sChamp == ".nbindustrie" || sChamp == ".nbparts") sChamp = ".parts";

			string sCodeChampTotal = "total" + sChamp.Substring(sChamp.IndexOf(".") + 1);
			// The original suffix is restored because montantVolet2 reads it for every total
			// except "totalparts".
			sChamp = sCodeChamp.Substring(sCodeChamp.IndexOf("."));

			decimal dTotalGlobal = 0;

			for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; i++)
			{
				dTotalGlobal = dTotalGlobal + montantVolet2(sCodeChampTotal, "d1", i, sChamp);
			}
			for (int i = 0; i < ucPageDeux1.ucPageDeuxItemsContainer1.D2Count; i++)
			{
				dTotalGlobal = dTotalGlobal + montantVolet2(sCodeChampTotal, "d2", i, sChamp);
			}
			dataCompta.SetFieldValue(sCodeChampTotal, (double)dTotalGlobal);
		}

		private void ucPage_focusChangeEvent(ucChamp ucChamp, bool bFocus)
		{
			if (bFocus)
			{
				// The blue label is moved into the field's container and made 2 pixels larger on
				// each side. The field is brought in front of it afterwards, so only a blue frame
				// around the field shows.
				this.lblFocus.Parent = ucChamp.Parent;
				this.lblFocus.Size = new Size(ucChamp.Width + 4, ucChamp.Height + 4);
				this.lblFocus.Location = new Point(ucChamp.Location.X - 2, ucChamp.Location.Y - 2);
				this.lblFocus.BringToFront();
				ucChamp.BringToFront();
				lblFocus.Visible = true;
				lblFocus.BackColor = Color.Blue;
			}
			else
			{
				panelHelp.Visible = false;
				lblFocus.Visible = false;
				// The label is parented back to the form so it no longer sits among the previous
				// field's controls.
				lblFocus.Parent = this;
			}
		}

		private void button2_Click(object sender, EventArgs e)
		{
			// The label visibility is toggled on every page in lstVolet at once, so all pages stay
			// in the same state.
			bLabelVisible = !bLabelVisible;
			for (int n = 0; n < lstVolet.Count; n++)
				((ucPage)lstVolet[n]).ShowHideLabel(bLabelVisible);
		}

		public void EventSendEvent(cDAPEvent eventToSend)
		{
			// The event is queued before the click is simulated. SendMessage waits until the
			// label's window has handled the message, so the host's click handler can read the
			// event with GetEvent straight away.
			HandleRef lblHandle = new HandleRef(null, (IntPtr)lblMessageHandle);
			lstEvent.Add(eventToSend);
			// simulation d'un clic sur le label de message pour declencher le traitement de l'evenement
			SendMessage((IntPtr)lblHandle, WM_LBUTTONDOWN, IntPtr.Zero, IntPtr.Zero);
			SendMessage((IntPtr)lblHandle, WM_LBUTTONUP, IntPtr.Zero, IntPtr.Zero);
		}
		/// <summary>
		/// Events come out in first-in first-out order. The result is null when the queue is empty.
		/// </summary>
		public cDAPEvent GetEvent()
		{
			cDAPEvent d = null;
			if (lstEvent != null && lstEvent.Count > 0)
			{
				d = lstEvent[0];
				lstEvent.RemoveAt(0);
			}
			return d;
		}

         private void button3_Click(object sender, EventArgs e)
         {
            cDAPEvent evMsg = new cDAPEvent(enumEventType.sentCompleted, null);
			EventSendEvent(evMsg);
         }
		 
         private void button1_Click(object sender, EventArgs e) // genere les images a destination du serveur d'impression depuis le formulaire vierge tel un fax
		{
			TIFGen();
		}

		/// <summary>
		/// Writes each page of the blank form as its own TIFF, plus a copy scaled to 967 pixels
		/// wide. lstFichier then holds page 1, its resized copy, page 2, its resized copy, and so
		/// on. Indexes 2 and 3 below are therefore page 2 at full and reduced size.
		/// </summary>
		private void TIFGen()
		{
			//genere les images a destination du serveur d'impression depuis le formulaire vierge tel un fax
			Image tifFileOriginal = null;
			Image img2 = null;
			Image img3 = null;
			string sFile;
			double dRatio = 0.0;
			int nNewH, nNewW;

			int top = 0;
			int left = 0;
			int bottom = 0;
			int right = 0;

			int nH;
			int h, w;
			int i;
			List<string> lstFichier = new List<string>();

			string sFileIn;
			string sFileOut;

			string sDossierProjetTALDERASrc = @"C:\projets\Chiffres\DAP2012\DAP2012\";

			sFile = sDossierProjetTALDERASrc + @"Documentation\LORROZA\Notaires_formulaire DAP15.tif";

			// GetFrameCount and SelectActiveFrame step through the pages of the multi-page TIFF.
			// Each Save writes only the active page.
			tifFileOriginal = new Bitmap(sFile);
			for (i = 0; i < tifFileOriginal.GetFrameCount(FrameDimension.Page); i++)
			{
				tifFileOriginal.SelectActiveFrame(FrameDimension.Page, i);

				sFileOut = sFile.Replace(".tif", " - page " + (i + 1).ToString() + ".tif");
				sFileOut = sFileOut.Replace(@"\LORROZA\", @"\LORROZA\images15\");

				string sNewDir = new System.IO.FileInfo(sFileOut).DirectoryName;
				if (!System.IO.Directory.Exists(sNewDir))
					System.IO.Directory.CreateDirectory(sNewDir);

				tifFileOriginal.Save(sFileOut);

				lstFichier.Add(sFileOut);

				img2 = new Bitmap(sFileOut);

				// The height keeps the aspect ratio. For example, a 1934 by 2736 page gives a
				// ratio of 2 and a 967 by 1368 copy. After the loop, dRatio holds the last page's
				// ratio, so all later scaling assumes every page has the same width.
				dRatio = (double)img2.Width / (double)967;

				nNewH = (int)Math.Round((double)img2.Height / dRatio);
				nNewW = (int)Math.Round((double)img2.Width / dRatio);
				
				img3 = @global.resizeImage(img2, new Size(nNewW, nNewH));

				sFileIn = sFileOut.Replace(".tif", " - r.tif");

				img3.Save(sFileIn);
				lstFichier.Add(sFileIn);

				img2.Dispose();
				img3.Dispose();
			}
			tifFileOriginal.Dispose();

			Graphics g;
			i = 2;
			// remplissage de rectangles blancs pour atténuer les graphismes, ajuster éventuellement les dimensions pour les recalques en noir et blanc
			while (i <= 3)
			{
				img2 = new Bitmap(lstFichier[i]);
				g = Graphics.FromImage(img2);

				// Full-size coordinates: x 280, y 1025, width 1525-280 = 1245, height 1180-1025 =
				// 155. The resized copy at index 3 gets the same rectangle divided by dRatio.
				top = 1025;
				left = 280;
				right = 1525 - left;
				bottom = 1180 - top;
				if (i == 3)
				{
					top = (int)Math.Round((double)top / dRatio);
					left = (int)Math.Round((double)left / dRatio);
					right = (int)Math.Round((double)right / dRatio);
					bottom = (int)Math.Round((double)bottom / dRatio);
				}
				g.FillRectangle(Brushes.White, new Rectangle(left, top, right, bottom));

				// A Bitmap loaded from a file keeps that file locked. The image is therefore saved
				// beside it with ".bis", disposed, and then swapped in place of the original.
				img2.Save(lstFichier[i] + ".bis");
				g.Dispose();
				img2.Dispose();
				System.IO.File.Delete(lstFichier[i]);
				System.IO.File.Move(lstFichier[i] + ".bis", lstFichier[i]);

				i++;
			}

			//decoupages
			string sNormalName;
			img2 = new Bitmap(lstFichier[2]);

			top = 0;

			//bandeau logo
			sNormalName = "header volet 2";
			w = img2.Width;
			left = 0;
			// Sections are cut one after another from top to bottom, each starting where the
			// previous one ended. Full-size tops are 0, 540, 670, 1200, then 1790 and 1940 after a
			// 70-pixel gap, and 2916 after a 60-pixel gap. Each cut is taken twice, with the
			// resized copy's coordinates divided by dRatio and rounded.
			h = top;
			nH = 540;
			lstFichier.Add(FractionImage(lstFichier[2], left, h, w, nH, sNormalName));
			lstFichier.Add(FractionImage(lstFichier[3], (int)Math.Round((double)left / dRatio), (int)Math.Round((double)h / dRatio), (int)Math.Round((double)w / dRatio), (int)Math.Round((double)nH / dRatio), sNormalName));

			//titre D1
			sNormalName = "titre D1";
			h = h + nH;
			nH = 130;
			lstFichier.Add(FractionImage(lstFichier[2], left, h, w, nH, sNormalName));
			lstFichier.Add(FractionImage(lstFichier[3], (int)Math.Round((double)left / dRatio), (int)Math.Round((double)h / dRatio), (int)Math.Round((double)w / dRatio), (int)Math.Round((double)nH / dRatio), sNormalName));

			//item D1-1
			sNormalName = "item D1-1";
			h = h + nH;
			nH = 530;
			lstFichier.Add(FractionImage(lstFichier[2], left, h, w, nH, sNormalName));
			lstFichier.Add(FractionImage(lstFichier[3], (int)Math.Round((double)left / dRatio), (int)Math.Round((double)h / dRatio), (int)Math.Round((double)w / dRatio), (int)Math.Round((double)nH / dRatio), sNormalName));
			//item D1-2
			sNormalName = "item D1-2";
			h = h + nH;
			nH = 520;
			lstFichier.Add(FractionImage(lstFichier[2], left, h, w, nH, sNormalName));
			lstFichier.Add(FractionImage(lstFichier[3], (int)Math.Round((double)left / dRatio), (int)Math.Round((double)h / dRatio), (int)Math.Round((double)w / dRatio), (int)Math.Round((double)nH / dRatio), sNormalName));

			//titre D2
			sNormalName = "titre D2";
			h = h + 70 + nH;
			nH = 150;
			lstFichier.Add(FractionImage(lstFichier[2], left, h, w, nH, sNormalName));
			lstFichier.Add(FractionImage(lstFichier[3], (int)Math.Round((double)left / dRatio), (int)Math.Round((double)h / dRatio), (int)Math.Round((double)w / dRatio), (int)Math.Round((double)nH / dRatio), sNormalName));

			//item D2
			sNormalName = "item D2";
			h = h + nH;
			nH = 916;
			lstFichier.Add(FractionImage(lstFichier[2], left, h, w, nH, sNormalName));
			lstFichier.Add(FractionImage(lstFichier[3], (int)Math.Round((double)left / dRatio), (int)Math.Round((double)h / dRatio), (int)Math.Round((double)w / dRatio), (int)Math.Round((double)nH / dRatio), sNormalName));

			//total D1 + D2
			sNormalName = "total D1 + D2";
			h = h + 60 + nH;
			nH = 538;
			lstFichier.Add(FractionImage(lstFichier[2], left, h, w, nH, sNormalName));
			lstFichier.Add(FractionImage(lstFichier[3], (int)Math.Round((double)left / dRatio), (int)Math.Round((double)h / dRatio), (int)Math.Round((double)w / dRatio), (int)Math.Round((double)nH / dRatio), sNormalName));

			img2.Dispose();

			i = 2;
			// remplissage en blanc de la page entiere
			while (i <= 3)
			{
				img2 = new Bitmap(lstFichier[i]);
				g = Graphics.FromImage(img2);

				top = 0;

				g.FillRectangle(Brushes.White, new Rectangle(0, top, img2.Width, img2.Height));
				
				g.Dispose();

				img2.Save(lstFichier[i] + ".bis");					
				img2.Dispose();

				System.IO.File.Delete(lstFichier[i]);
				System.IO.File.Move(lstFichier[i] + ".bis", lstFichier[i]);

				i++;
			}

			// Every generated file, including pages, resized copies and sections, is copied into
			// the project's Resources folder, overwriting files of the same name.
			for (int n = 0; n < lstFichier.Count; n++)
			{
				sFile = lstFichier[n];
				System.IO.File.Copy(sFile, sDossierProjetTALDERASrc + @"Resources\" + new System.IO.FileInfo(sFile).Name, true);
			}
		}
		/// <summary>
		/// Copies a rectangle of the source image at 1:1 scale into a new bitmap of that size. The
		/// result is saved beside the source, with " - name" inserted before ".tif", and the new
		/// path is returned.
		/// </summary>
		private string FractionImage(string sImageName, int srcLeft, int srcTop, int srcWidth, int srcHeight, string sNameFraction)
		{
			Image img = new Bitmap(sImageName);
			Image img2 = new Bitmap(srcWidth, srcHeight);
			Graphics grap = Graphics.FromImage(img2);
			grap.DrawImage(img, new Rectangle(0, 0, srcWidth, srcHeight), srcLeft, srcTop, srcWidth, srcHeight, GraphicsUnit.Pixel);
			grap.Dispose();
			string sFileOut = sImageName.Replace(".tif", " - " + sNameFraction + ".tif");;
			img2.Save(sFileOut);
			img.Dispose();
			img2.Dispose();
			return sFileOut;
		}

		private void Capturer_Click(object sender, EventArgs e)
		{

			// Each tab index is mapped to the page control that captures it, and the tab's caption
			// is passed along. Indexes not listed here do nothing.
			if (tabControl1.SelectedIndex == 0)
			{
				ucPageUn1.CaptureEcran(tabControl1.SelectedTab.Text);
			}
			if (tabControl1.SelectedIndex == 2) // onglet IS
			{
				ucPageTrois1.CaptureEcran(tabControl1.SelectedTab.Text);
			}
			if (tabControl1.SelectedIndex == 3) // onglet 2A
			{
				ucPageQuatre1.CaptureEcran(tabControl1.SelectedTab.Text);
			}
			if (tabControl1.SelectedIndex == 4) // onglet 2B
			{
				ucPageCinq1.CaptureEcran(tabControl1.SelectedTab.Text);
			}
			if (tabControl1.SelectedIndex == 5) // onglet 3
			{
				ucPageSix1.CaptureEcran(tabControl1.SelectedTab.Text);
			}
			if (tabControl1.SelectedIndex == 6) // onglet Marge
			{
				ucPageSept1.CaptureEcran(tabControl1.SelectedTab.Text);
			}
			if (tabControl1.SelectedIndex == 7) // onglet 2024
			{
				ucPageHuit1.CaptureEcran(tabControl1.SelectedTab.Text);
			}
		}

		private System.IntPtr MakeLong(short lowPart, short highPart)
		{
			// Packs the low part into bits 0 to 15 and the high part into bits 16 to 31. For
			// example, low 10 and high 20 give 0x0014000A.
			return (System.IntPtr)(long)(uint)((ushort)lowPart | highPart << 16);
		}

		private void button4_Click(object sender, EventArgs e)
		{
			// creation d'un panel debut d'affichage pour s'y rendre ensuite par scroll de l'écran
			Panel p = new Panel();
			p.BackColor = Color.Red;
			p.Size = new Size(50, 50);
			p.Location = new Point(0, 600);
			p.Visible = false;

			ScrollableControl ctlScrollable = (ScrollableControl)tabControl1.SelectedTab.Controls[0];

			ctlScrollable.Controls.Add(p);
			p.BringToFront();
			ctlScrollable.ScrollControlIntoView(p);
			ctlScrollable.Controls.Remove(p);
		}

		private void AnomalieAdd(string sLibAnomalie, string sRG)
		{
			// The anomaly row gets no control in its Tag.
			AnomalieAdd(sLibAnomalie, sRG, null);
		}

		/// <summary>
		/// True for any office type other than individual or SDN, compared without regard to case.
		/// The field must hold a value, because ToLower is called on it directly.
		/// </summary>
		public bool isSTON()
		{
			string value;
			value = dataCompta.GetFieldValue("office_type").ToLower();
			return ((value != "office individuel" && value != "sdn"));
		}

		public bool isINDIV()
		{
			string value;
			value = dataCompta.GetFieldValue("office_type").ToLower();
			if (value == "office individuel") return true;
			else return false;
		}

		public bool isSDN()
		{
			string value;
			value = dataCompta.GetFieldValue("office_type").ToLower();
			if (value == "sdn") return true;
			else return false;
		}

		public bool isAlsaceMoselle()
		{
			string value;
			// Only the first two characters of the postal code are checked, against 67, 68 and 57.
			value = dataCompta.GetFieldValueOnCodeChampXML("codepostalcadreA").ToLower();
			if (value.StartsWith("67") || value.StartsWith("68") || value.StartsWith("57"))
				return true;
			else return false;
		}
		
		public bool isRG80Suspended()
		{
			string value;
			value = dataCompta.GetFieldValue("office_statutdap").ToUpper();
			// Only true when the office type is neither individual nor SDN and the declaration
			// status reads "PROVISOIRE", compared without regard to case.
			if (isSTON() && value == "PROVISOIRE")
				return true;
			else return false;
		}

		private void AnomalieAdd(string sLibAnomalie, string sRG, Control ucChamp)
		{
			// A null text becomes "" so the Replace below cannot fail.
			if (sLibAnomalie == "" || sLibAnomalie == null)
			{
				sLibAnomalie = "";
			}
			// The grid grows by one row, and the last row is filled. '§' in the text becomes a
			// line break, the header shows the 1-based row number, and the Tag keeps the control
			// the anomaly points to.
			dataGridAnomalie.RowCount = dataGridAnomalie.RowCount + 1;
			dataGridAnomalie.Rows[dataGridAnomalie.RowCount - 1].SetValues(new object[] { sLibAnomalie.Replace("§", "\r\n"), sRG });
			dataGridAnomalie.Rows[dataGridAnomalie.RowCount - 1].HeaderCell.Value = dataGridAnomalie.RowCount.ToString();
			dataGridAnomalie.Rows[dataGridAnomalie.RowCount - 1].Selected = false;
			dataGridAnomalie.Rows[dataGridAnomalie.RowCount - 1].Tag = ucChamp;
			dataGridAnomalie.Rows[dataGridAnomalie.RowCount - 1].Height = 22;

			// The progress text shows the running number of anomalies found so far.
			@global.doProgress("Contrôle de cohérence en cours", "Vérification : " +  dataGridAnomalie.RowCount.ToString() + " anomalie(s) détectée(s)...");
		}
		/// <summary>
		/// Builds a location prefix for the anomaly text. The tab caption becomes "Volet 'X'"
		/// unless it already starts with "Volet". The field part comes from the field's XML code or
		/// its libLORROZA label.
		/// </summary>
		private void AnomalieAddRow(string sErr, string sRG, TabPage tp, Control ucChamp)
		{
			string sFocusZone = "";
			string sFocusChamp = "";

			if (tp != null)
			{
				sFocusZone = tp.Text;
				if (!sFocusZone.StartsWith("Volet")) sFocusZone = "Volet '" + sFocusZone + "'";
			}

			if (ucChamp is TALDERA.ucChamp)
			{
				sFocusChamp = ((TALDERA.ucChamp)ucChamp).codeChampXML;

				string sNomLORROZAChamp = "";

				if (((TALDERA.ucChamp)ucChamp).libLORROZA != ""  && ((TALDERA.ucChamp)ucChamp).libLORROZA != null) sNomLORROZAChamp = ((TALDERA.ucChamp)ucChamp).libLORROZA;

				// For a section item such as "d1[3].benefperte", the text becomes " cadre D1,
				// notaire n°3, benefperte". The part after "]." is replaced by the libLORROZA label
				// when one is set.
				if (sFocusChamp.StartsWith("d1["))
				{
					sFocusChamp = sFocusChamp.Replace("d1[", " cadre D1, notaire n°");
					int k = sFocusChamp.IndexOf("].");
					if (k >= 0)
					{
						if (sNomLORROZAChamp != "") sFocusChamp = sFocusChamp.Substring(0, k) + ", " + sNomLORROZAChamp;
						else
							sFocusChamp = sFocusChamp.Substring(0, k) + ", " + sFocusChamp.Substring(k + 2);
					}
				}
				else
				{
					if (sFocusChamp.StartsWith("d2["))
					{
						sFocusChamp = sFocusChamp.Replace("d2[", " cadre D2, notaire n°");
						int k = sFocusChamp.IndexOf("].");
						if (k >= 0)
						{
							if (sNomLORROZAChamp != "") sFocusChamp = sFocusChamp.Substring(0, k) + ", " + sNomLORROZAChamp;
							else
								sFocusChamp = sFocusChamp.Substring(0, k) + ", " + sFocusChamp.Substring(k + 2);
						}
					}
					else
					{
						// Fields outside the d1 and d2 sections are named "champ '…'", preferring
						// the libLORROZA label over the XML code.
						if (sNomLORROZAChamp != "") sFocusChamp = sNomLORROZAChamp;
						sFocusChamp = "champ '" + sFocusChamp + "'";
					}
				}

				AnomalieAdd(sFocusZone + ", " + sFocusChamp + " : " + sErr, sRG, ucChamp);
			}
			else
			{
				// Without a field control, only the tab prefix, if any, is added to the text.
				if (sFocusZone != "")
					AnomalieAdd(sFocusZone + " : " + sErr, sRG, ucChamp);
				else
					AnomalieAdd(sErr, sRG, ucChamp);
			}
		}

		/// <summary>
		/// Only direct children are searched, not deeper descendants. The first ucPage found is
		/// returned, or null if there is none.
		/// </summary>
		private Control FindUcPage(Control aControl)
		{
			for (int n = 0; n < aControl.Controls.Count; n++)
			{
				if (aControl.Controls[n] is ucPage) return aControl.Controls[n];
			}
			return null;
		}

    }
}
