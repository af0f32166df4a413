/*
 * Two jobs share this part of CMain. execAOSave120 is the 120-schema counterpart of the other AO
 * save routines: it writes fields through CGlobal.WriteIni, serializes the object to a "-AO.xml"
 * file, rewrites that file with ReplaceTextFile, and hands it to makeBis for an optional backup.
 * execVRTDEM2TXT reads a transfer-request XML file and finds which schema generation it matches by
 * trying deserialization in turn: V3 (retried after a namespace rewrite), then Virement, then
 * Demande_Virement. It then writes the parsed fields into a .txt file beside the XML.
 * ReplaceTextFile serves both jobs, including a temporary edit of the request file during version
 * detection.
 */
using System;
using System.IO;
using System.Data.SqlClient;
using System.Text;
using System.Windows.Forms;
using System.Xml;
using System.Xml.Serialization;
using System.Reflection;
using System.Data.SqlTypes;


using PmsEdiCdc.WebReference120;
namespace PmsEdiCdc
{
	public partial class CMain
	{
		#region execAOSave120()
        /// <summary>
        /// The using directive for WebReference120 makes tAVOPERE and tMSGINFOMSG the 120 versions
        /// here. The flow follows execAOSave11: dates use GetDateTimeStrFromUtc, a single
        /// destination gets CODEBIC, and several get numbered CODEBICn keys.
        /// </summary>
        private static void execAOSave120(tAVOPERE ediAVO, string fNameTxt)
        {
			// The last four characters are dropped whatever they are, so "D12.txt" becomes
			// "D12-AO.xml".
			string fNameXml = fNameTxt.Substring(0, fNameTxt.Length - 4) + "-AO.xml";
            int i = 0;

			#region AO
			//-- AO --------------------------
			if (ediAVO.VIREMENT != null)
			{
				// When the object has both parts, these AO keys are written again by the CLOTURE
				// block, which runs second.
				CGlobal.WriteIni("AO", "ETAT", GetStringStr(ediAVO.VIREMENT.REFVIRT.ETAT.ToString()), fNameTxt);
				CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFCLT), fNameTxt);
				CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEDI), fNameTxt);
				CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStrFromUtc(ediAVO.VIREMENT.REFVIRT.CODE.DTEDI), fNameTxt);
				CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFTC), fNameTxt);
				CGlobal.WriteIni("AO", "DTTC", GetDateTimeStrFromUtc(ediAVO.VIREMENT.REFVIRT.CODE.DTTC), fNameTxt);
				
				if (ediAVO.VIREMENT.REFVIRT.AFF != null)
				{
					CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.IDAFF), fNameTxt);
					CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.NOMAFF), fNameTxt);
				}
				
				for (i=0; i<ediAVO.VIREMENT.LIDEST.GetLength(0); i++)
				{
					// With two destinations, index 0 fails the single-destination test and falls
					// to the numbered branch. This gives CODEBIC1 and CODEBIC2 rather than
					// CODEBIC.
					if (i==0 && ediAVO.VIREMENT.LIDEST.GetLength(0)==1)
					{
						if (ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic != "")
						{
							CGlobal.WriteIni("AO", "CODEBIC", GetStringStr(ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic), fNameTxt);
						}
						
					}
					else
					{
						if (ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic != "")
						{
							CGlobal.WriteIni("AO", "CODEBIC" + (i + 1), GetStringStr(ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic), fNameTxt);
						}
					}
				}
				
				// Reference keys are 1-based pairs, for example REFEXT1_NOMCLEEXT and
				// REFEXT1_VCLEEXT for the first entry.
				if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT != null)
				{
					if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0)
					{
						for (i=0; i<ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++)
						{
							CGlobal.WriteIni("AO", "REFEXT" + (i + 1) + "_NOMCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT), fNameTxt);
							CGlobal.WriteIni("AO", "REFEXT" + (i + 1) + "_VCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT), fNameTxt);
						}
					}
				}
				
				if (ediAVO.VIREMENT.REFVIRT.CATVIR != null)
				{
					CGlobal.WriteIni("AO", "IDCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.IDCATVIR), fNameTxt);
					CGlobal.WriteIni("AO", "LIBCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.LIBCATVIR), fNameTxt);
				}
				if (ediAVO.VIREMENT.REFVIRT.NATVIR != null)
				{
					CGlobal.WriteIni("AO", "IDNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.IDNATVIR), fNameTxt);
					CGlobal.WriteIni("AO", "LIBNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.LIBNATVIR), fNameTxt);
				}

				if (ediAVO.VIREMENT.REFVIRT != null)
				{
					if (ediAVO.VIREMENT.REFVIRT.CRE != null)
					{
						// IDCRE is written with ToString. A null NOMCRE becomes an empty value, so
						// both CRE keys exist whenever CRE does.
						CGlobal.WriteIni("AO", "IDCRE", ediAVO.VIREMENT.REFVIRT.CRE.IDCRE.ToString(), fNameTxt);
						if (ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE != null)
							CGlobal.WriteIni("AO", "NOMCRE", ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE, fNameTxt);
						else
							CGlobal.WriteIni("AO", "NOMCRE", "", fNameTxt);
					}
				}
			}
			//--------------------------------


			//-- AO --------------------------
			if (ediAVO.CLOTURE != null)
			{
				CGlobal.WriteIni("AO", "ETAT", GetStringStr(ediAVO.CLOTURE.REFCLOT.ETAT.ToString()), fNameTxt);
				CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFCLT), fNameTxt);
				CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFEDI), fNameTxt);
				CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStrFromUtc(ediAVO.CLOTURE.REFCLOT.CODE.DTEDI), fNameTxt);
				CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFTC), fNameTxt);
				CGlobal.WriteIni("AO", "DTTC", GetDateTimeStrFromUtc(ediAVO.CLOTURE.REFCLOT.CODE.DTTC), fNameTxt);

				if (ediAVO.CLOTURE.REFCLOT.AFF != null)
				{
					CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.IDAFF), fNameTxt);
					CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.NOMAFF), fNameTxt);
				}
			}
			//--------------------------------

			//-- AO --------------------------
			if (ediAVO.MSG != null)
			{
				if (ediAVO.MSG.Length > 0)
				{
					// Only the first INFOMSG of the first MSG is recorded.
					if (ediAVO.MSG.Length >= 1 && ediAVO.MSG[0].INFOMSG.Length >= 1)
					{
						tMSGINFOMSG message = ediAVO.MSG[0].INFOMSG[0];

						CGlobal.WriteIni("AO", "IDMSG", GetStringStr(message.IDMSG), fNameTxt);
						CGlobal.WriteIni("AO", "LIBMSG", GetStringStr(message.LIBMSG), fNameTxt);
						CGlobal.WriteIni("AO", "CPLMSG", GetStringStr(message.CPLMSG), fNameTxt);
					}
				}
			}
			//--------------------------------
			#endregion

			#region CLOTURE
			//-- CLOTURE ----------------------------
			if (ediAVO.CLOTURE != null)
			{
				if (ediAVO.CLOTURE.DEST_CLOT != null)
				{
					if (ediAVO.CLOTURE.DEST_CLOT.CPTDEST != null)
					{
					}

					// An unspecified amount is written as an empty value rather than the numeric
					// default of MNTDEST.
					if (ediAVO.CLOTURE.DEST_CLOT.MNTDESTSpecified)
						CGlobal.WriteIni("DEST", "MNTDEST", ediAVO.CLOTURE.DEST_CLOT.MNTDEST.ToString(), fNameTxt);
					else
						CGlobal.WriteIni("DEST", "MNTDEST", "", fNameTxt);
				}
				if (ediAVO.CLOTURE.LIBS != null)
				{
					// NLIB is written before the numbered pairs, which run from IDLIB_1/TXTLIB_1
					// up to the count.
					CGlobal.WriteIni("CLOTURE", "NLIB", ediAVO.CLOTURE.LIBS.GetLength(0).ToString(), fNameTxt);
					for (int j = 1; j <= ediAVO.CLOTURE.LIBS.Length; j++)
					{
                        CGlobal.WriteIni("CLOTURE", "IDLIB_" + j, GetStringStr(ediAVO.CLOTURE.LIBS[j-1].IDLIB), fNameTxt);
                        CGlobal.WriteIni("CLOTURE", "TXTLIB_" + j, GetStringStr(ediAVO.CLOTURE.LIBS[j-1].TXTLIB), fNameTxt);
					}
				}
				if (ediAVO.CLOTURE.ORIGINE_CLOT != null)
				{
					if (ediAVO.CLOTURE.ORIGINE_CLOT.CPTO != null)
					{
					}
					// MNTO follows the same specified-or-empty rule as MNTDEST.
					if (ediAVO.CLOTURE.ORIGINE_CLOT.MNTOSpecified)
						CGlobal.WriteIni("ORIGINE", "MNTO", ediAVO.CLOTURE.ORIGINE_CLOT.MNTO.ToString(), fNameTxt);
					else
						CGlobal.WriteIni("ORIGINE", "MNTO", "", fNameTxt);

					if (ediAVO.CLOTURE.REFCLOT != null)
					{
						if (ediAVO.CLOTURE.REFCLOT.AFF != null)
						{
						}
					}
				}
			}
			//--------------------------------
			#endregion

            Stream outStream = new FileStream(fNameXml, FileMode.Create);
            // The parameterless UTF8Encoding writes no byte-order mark. Closing the writer
            // releases the file before ReplaceTextFile reads and deletes it.
            XmlWriter writer = new XmlTextWriter(outStream, new UTF8Encoding());
            XmlSerializer serializer = new XmlSerializer(typeof(tAVOPERE));
            serializer.Serialize(writer, ediAVO);
            writer.Close();

			// The rename runs first because the namespace insertion matches the renamed "<AVOPERE"
			// tag.
			ReplaceTextFile(fNameXml, "tAVOPERE", "AVOPERE");
			ReplaceTextFile(fNameXml, "<AVOPERE", "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");

			// The backup, when made, copies the fully rewritten file.
			makeBis(fNameXml);
        }
		#endregion


        /// <summary>
        /// Copies fName to a backup only when the AO_BIS key of the PARAM section in the file named
        /// by sPmsIni reads "1" after trimming; the default is "0". Each copy is logged. Any
        /// exception from the copy or the log append is swallowed, so callers carry on whether or
        /// not the backup exists.
        /// </summary>
        public static void makeBis(string fName)
        {

            #region AOBIS
            if (CGlobal.ReadIni("PARAM", "AO_BIS", "0", sPmsIni).Trim() == "1")
            {
                try
                {
                    FileInfo fi = new FileInfo(fName);
                    // Cuts the extension off and re-adds it after " - BIS". For example,
                    // "C:\out\D12-AO.xml" becomes "C:\out\D12-AO - BIS.xml".
                    string fiStriped = fName.Substring(0, fName.Length - fi.Extension.Length);
                    fiStriped += " - BIS" + fi.Extension;
                    // The overwrite argument true replaces a backup left by an earlier run.
                    File.Copy(fName, fiStriped, true);
                    // This is the log file path, AO-BIS.LOG, in the same directory as fName.
                    string pmsFolder = fi.DirectoryName + @"\AO-BIS.LOG";
                    // Each log line is the local time in the current culture's default format, " -
                    // ", the backup path and CRLF. AppendAllText creates the log on first use.
                    string line = DateTime.Now.ToString() + " - " + fiStriped + "\r\n";
                    File.AppendAllText(pmsFolder, line);
                }
                catch (Exception err)
                { }
            }
            #endregion

        }

		/// <summary>
		/// Replaces every occurrence of sFind with sReplace, using an ordinal, case-sensitive
		/// match. It reads the whole file into memory, deletes it, and writes the new text under
		/// the same name. Callers that chain calls see each rewrite on disk before the next one
		/// starts.
		/// </summary>
		public static void ReplaceTextFile(string fNameAO, string sFind, string sReplace)
		{
            StreamReader sr = new StreamReader(fNameAO);
            string sAO = sr.ReadToEnd();
            // The reader is closed before the delete so this process no longer holds the file
            // open.
            sr.Close();

			#region suppression du fichier
			DateTime wait;
			
			// Place a 10 second timeout on checking the file.
			wait = DateTime.Now;
			wait = wait.AddSeconds(10); 
			
			// Break out of this loop if the wait has been too long.
			// This should prevent infinite loops.
			bool stillTrying = true;
			// Retries File.Delete without pausing until it succeeds, the file no longer exists, or
			// ten seconds pass; exceptions from each attempt are ignored. If the file is still
			// there afterwards, the writer below opens it for overwriting anyway.
			while (wait > DateTime.Now && File.Exists(fNameAO) && stillTrying)
			{
				try
				{
					// Attempt to delete the file.
					File.Delete(fNameAO);
					
					// If the file was deleted, exit this loop.
					stillTrying = false;
				}
				catch
				{
				}
			}
			#endregion

			sAO = sAO.Replace(sFind, sReplace);

            // StreamWriter(path) creates or truncates the file and writes UTF-8 without a
            // byte-order mark, whatever encoding the source had.
            StreamWriter sw = new StreamWriter(fNameAO);
            sw.Write(sAO);
            sw.Close();
		}

		/// <summary>
		/// An empty version string means every format is tried, newest first.
		/// </summary>
		public static bool execVRTDEM2TXT(string fNameXML)
		{
			return execVRTDEM2TXT(fNameXML, "");
		}


		/// <summary>
		/// Returns false only when no format could be deserialized; in that case a message box with
		/// the last captured error is shown first. On success, the .txt file holds sections
		/// DEMANDE_VIREMENT, DESTINATAIRE1..n and AFFAIRE, depending on the version found.
		/// </summary>
		public static bool execVRTDEM2TXT(string fNameXML, string sVers)
		{
			bool res = true;
			string sErr = "";
			int ver = 0;
			bool last = false;
			bool badVersion = false;
			
			Virement vir = null;
			Virement_TypeV3 virV3 = null;
			Demande_Virement v = null;
			string memo = "";
			int nDest = 0;

			string fNameTxt = fNameXML;
			// The ".XML" suffix is matched case-insensitively before ".txt" is appended. "req.Xml"
			// gives "req.txt", while "req.dat" gives "req.dat.txt".
			if (fNameTxt.ToUpper().EndsWith(".XML"))
				fNameTxt = fNameTxt.Substring(0, fNameTxt.Length - 4);
			fNameTxt += ".txt";
			// Removing the old output keeps keys from an earlier conversion from surviving into
			// this one.
			if (File.Exists(fNameTxt))
				File.Delete(fNameTxt);


			// sVers routes the attempts: "" tries V3, then Virement, then Demande_Virement. "2008"
			// and "2009" try only V3, "2007" only Virement, and "2005" only Demande_Virement. The
			// non-short-circuit | gives the same result as || here.
			if (sVers == "" | sVers == "2008" | sVers == "2009")
			{
				XmlSerializer s = new XmlSerializer(typeof(Virement_TypeV3));
				StreamReader r0 = new StreamReader(fNameXML);
				bool badFormat = false;
				try
				{
					virV3 = (Virement_TypeV3) s.Deserialize(r0);
					// A document that parses as V3 but has no numero_version is treated as not V3
					// and passed on to the Virement attempt.
					if (virV3.numero_version == null)
						badVersion = true;
					else
						ver = 2008;
				}
				catch (Exception err)
				{
					sErr = err.Message + "\n\n" + err.InnerException.ToString();
					
					badFormat = true;
				}
				r0.Close();

				// After a V3 parse failure, the namespace segment ".real.not/FR/2007" is rewritten
				// to ".real.not/FR/V3" in the file itself, and V3 deserialization is tried again.
				if (badFormat) //Version 2007
				{
					ReplaceTextFile(fNameXML, ".real.not/FR/2007", ".real.not/FR/V3");
					r0 = new StreamReader(fNameXML);
					s = new XmlSerializer(typeof(Virement_TypeV3));
					try
					{
						virV3 = (Virement_TypeV3) s.Deserialize(r0);
						
						if (virV3.numero_version == null)
						{
							badVersion = true;
							r0.Close();
							// The namespace rewrite is undone so that the Virement attempt reads
							// the file as it arrived.
							ReplaceTextFile(fNameXML, ".real.not/FR/V3", ".real.not/FR/2007");
						}
						else 
						{
							// Here the rewritten namespace is left in the file on disk, because
							// the V3 parse succeeded with it.
							ver = 2008;
							r0.Close();
						}
					}
					catch (Exception err)
					{
						r0.Close();
						// The rewrite is undone after the failed retry as well. The error text
						// records the inner exception only when there is one.
						ReplaceTextFile(fNameXML, ".real.not/FR/V3", ".real.not/FR/2007");
						sErr = err.Message + "\n\n";
						if (err.InnerException != null)
							sErr += err.InnerException.ToString();

						badVersion = true;
					}
				}
			}
			else 
			{
				badVersion = true;
			}


			// badVersion is true here when the V3 attempts failed or sVers excluded them. A
			// Virement failure sets last so that the oldest format gets its turn.
			if (sVers == "" || sVers == "2007")
			{
				if (badVersion)
				{
					StreamReader r = new StreamReader(fNameXML);
					XmlSerializer s = new XmlSerializer(typeof(Virement));
					try
					{
						vir = (Virement) s.Deserialize(r);
						ver = 2007;
					}
					catch
					{
						last = true;
					}

					r.Close();
				}
			}
			else
			{
				// With sVers "2008" or "2009", last is set but the next block only runs for "" or
				// "2005". A V3 failure therefore ends with ver still 0 and the error branch.
				last = true;
			}

			if (sVers == "" || sVers == "2005")
			{
				if (last)
				{
					XmlSerializer sP = new XmlSerializer(typeof(Demande_Virement));
					StreamReader r0 = new StreamReader(fNameXML);
					try
					{
						v = (Demande_Virement) sP.Deserialize(r0);
						ver = 2005;
					}
					catch (Exception err)
					{
						sErr = err.Message + "\n\n" + err.InnerException.ToString();
					}
					r0.Close();
				}
			}

			if (ver == 2008 && virV3.numero_version == null)
				ver = 2007;

				#region anciens cas

			// ver is 2005, 2007 or 2008 for the format that parsed, and 0 when none did, which
			// reaches default.
			switch (ver)
			{
				case 2005 :
					// NUMERO_VERSION is a fixed label for the two older formats; the V3 case
					// copies the value from the document instead.
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NUMERO_VERSION", "V1", fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "MONTANT", v.montant.ToString(), fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "LIBELLE", v.libelle, fNameTxt);
					// The "/" in the pattern is the current culture's date separator, so the
					// output reads 25/12/2008 under a French culture but could use another
					// separator elsewhere.
					CGlobal.WriteIni("DEMANDE_VIREMENT", "DATE", v.date.ToString("dd/MM/yyyy"), fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "CD_SAGES", v.cd_sages, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NOM_AFFAIRE", v.nom_affaire, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NUMERO_COMPTE", v.numero_compte, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "RESPONSABLE", v.Reponsable, fNameTxt);

					
					break;
				#endregion
				#region 1
				#region 2007
				case 2007 :
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NUMERO_VERSION", "V2", fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "MONTANT", vir.montant.ToString(), fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "LIBELLE", vir.libelle, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "DATE", vir.date.ToString("dd/MM/yyyy"), fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "CD_SAGES", vir.cd_sages, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NOM_AFFAIRE", vir.nom_affaire, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NUMERO_COMPTE", vir.numero_compte, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "RESPONSABLE", vir.responsable, fNameTxt);

					memo = "";
					if (vir.memo != null)
						memo = vir.memo.ToString();
					// Each "\n" becomes "§" so the memo is stored as one value. Any "\r"
					// characters are kept as they are.
					memo = memo.Replace("\n", "§");
					CGlobal.WriteIni("DEMANDE_VIREMENT", "MEMO", memo, fNameTxt);

					nDest = 0;
					if (vir.destinataire != null)
					{
						// Recipients get sections DESTINATAIRE1..DESTINATAIRE n, numbered from 1
						// in array order.
						nDest = vir.destinataire.GetLength(0);

						for (int i=1; i<=nDest; i++)
						{
							string section = "DESTINATAIRE" + i;
							CGlobal.WriteIni(section, "TYPE_TRANSACTION", vir.destinataire[i-1].type_transaction, fNameTxt);
							CGlobal.WriteIni(section, "STRUCTURE_DESTINATAIRE", vir.destinataire[i-1].structure_destinataire, fNameTxt);
							CGlobal.WriteIni(section, "IDENTIFIANT_DESTINATAIRE", vir.destinataire[i-1].identifiant_destinataire, fNameTxt);
							// MONTANT is omitted entirely, not written empty, when the amount is
							// not specified.
							if (vir.destinataire[i-1].montantSpecified)
							{
								CGlobal.WriteIni(section, "MONTANT", GetDecimalStr(vir.destinataire[i-1].montant), fNameTxt);
							}

							if (vir.destinataire[i-1].iban != null)
							{
								CGlobal.WriteIni(section, "CODE_PAYS", vir.destinataire[i-1].iban.code_pays, fNameTxt);
								CGlobal.WriteIni(section, "CODE_CONTROLE", vir.destinataire[i-1].iban.code_controle, fNameTxt);
								CGlobal.WriteIni(section, "CODE_BANQUE", vir.destinataire[i-1].iban.code_banque, fNameTxt);
								CGlobal.WriteIni(section, "CODE_GUICHET", vir.destinataire[i-1].iban.code_guichet, fNameTxt);
								CGlobal.WriteIni(section, "NO_COMPTE", vir.destinataire[i-1].iban.no_compte, fNameTxt);
								CGlobal.WriteIni(section, "BANQUE", vir.destinataire[i-1].iban.banque, fNameTxt);
								CGlobal.WriteIni(section, "AGENCE", vir.destinataire[i-1].iban.agence, fNameTxt);
								CGlobal.WriteIni(section, "CLE_RIB", vir.destinataire[i-1].iban.cle_rib, fNameTxt);
								CGlobal.WriteIni(section, "TITULAIRE", vir.destinataire[i-1].iban.titulaire, fNameTxt);
							}
							CGlobal.WriteIni(section, "LIBELLE", vir.destinataire[i-1].libelle, fNameTxt);
						}
					}
					// NDESTINATAIRE is written even with no recipients, as 0, so a reader can
					// always loop over it.
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NDESTINATAIRE", nDest.ToString(), fNameTxt);
				
					if (vir.affaire != null)
					{
						if (vir.affaire.personne_physique != null)
						{
							if (vir.affaire.personne_physique.civilite != null)
							{
								CGlobal.WriteIni("AFFAIRE", "CIVILITE", vir.affaire.personne_physique.civilite.ToString(), fNameTxt);
							}
							CGlobal.WriteIni("AFFAIRE", "NOM", vir.affaire.personne_physique.nom, fNameTxt);

							int nPrenom = 0;
							if (vir.affaire.personne_physique.prenom != null)
							{
								nPrenom = vir.affaire.personne_physique.prenom.GetLength(0);
								CGlobal.WriteIni("AFFAIRE", "NPRENOM", nPrenom.ToString(), fNameTxt);
								for (int j=1; j<=nPrenom; j++)
								{
									// The key suffix comes from each entry's numero, not the loop
									// index. An entry numbered "2" writes PRENOM2, and duplicate
									// numbers write the same key.
									CGlobal.WriteIni("AFFAIRE", "PRENOM" + vir.affaire.personne_physique.prenom[j-1].numero, vir.affaire.personne_physique.prenom[j-1].prenom, fNameTxt);
								}
							}
							else
							{
								CGlobal.WriteIni("AFFAIRE", "NPRENOM", nPrenom.ToString(), fNameTxt);
							}
						}
						if (vir.affaire.personne_morale != null)
						{
							CGlobal.WriteIni("AFFAIRE", "RAISON_SOCIALE", vir.affaire.personne_morale.raison_sociale, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "IMMATRICULATION", vir.affaire.personne_morale.immatriculation, fNameTxt);
						}

						if (vir.affaire.adresse != null)
						{
							CGlobal.WriteIni("AFFAIRE", "LIGNE2", vir.affaire.adresse.ligne2, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "LIGNE3", vir.affaire.adresse.ligne3, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "VOIE_NUMERO", vir.affaire.adresse.voie_numero, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "VOIE_EXTENSION", vir.affaire.adresse.voie_extension, fNameTxt);
							if (vir.affaire.adresse.voie_typeSpecified)
							{
								string voieLib = "";

								// The street-type table is an embedded XML resource deserialized
								// as type_voie. It maps the enum name of voie_type to a label.
								Assembly thisAssembly = Assembly.GetExecutingAssembly();
								Stream stream = thisAssembly.GetManifestResourceStream("PmsEdiCdc.voie.xml");
								XmlSerializer ser = new XmlSerializer(typeof(type_voie));
								type_voie typ = (type_voie) ser.Deserialize(stream);
								stream.Close();

								string value = vir.affaire.adresse.voie_type.ToString();
								
								// The scan does not stop at a match, so the last entry with an
								// equal code wins. No match leaves voieLib empty, and VOIE_TYPE is
								// then not written.
								for (int i = 0; i < typ.Items.GetLength(0); i++)
								{
									if (value == typ.Items[i].code)
									{
										voieLib = typ.Items[i].lib;
									}
								}

								if (voieLib != "")
									CGlobal.WriteIni("AFFAIRE", "VOIE_TYPE", voieLib, fNameTxt);

								
							}
							CGlobal.WriteIni("AFFAIRE", "VOIE", vir.affaire.adresse.voie, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "LIEU_DIT", vir.affaire.adresse.lieu_dit, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "CODE_POSTAL", vir.affaire.adresse.code_postal, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "LOCALITE", vir.affaire.adresse.localite, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "PAYS", vir.affaire.adresse.libelle_pays, fNameTxt);
						}
					}

				
				
					break;
					#endregion
				#endregion
				#region 2
				case 2008 :
					// Unlike the older formats, the version label comes from the document's
					// numero_version.
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NUMERO_VERSION", virV3.numero_version, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "MONTANT", virV3.montant.ToString(), fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "LIBELLE", virV3.libelle, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "DATE", virV3.date.ToString("dd/MM/yyyy"), fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "CD_SAGES", virV3.cd_sages, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NOM_AFFAIRE", virV3.nom_affaire, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NUMERO_COMPTE", virV3.numero_compte, fNameTxt);
					CGlobal.WriteIni("DEMANDE_VIREMENT", "RESPONSABLE", virV3.responsable, fNameTxt);

					memo = "";
					if (virV3.memo != null)
						memo = virV3.memo.ToString();
					memo = memo.Replace("\n", "§");
					CGlobal.WriteIni("DEMANDE_VIREMENT", "MEMO", memo, fNameTxt);

					nDest = 0;
					if (virV3.destinataire != null)
					{
						nDest = virV3.destinataire.GetLength(0);

						for (int i=1; i<=nDest; i++)
						{
							string section = "DESTINATAIRE" + i;


							CGlobal.WriteIni(section, "TYPE_TRANSACTION", virV3.destinataire[i-1].type_transaction, fNameTxt);
							CGlobal.WriteIni(section, "STRUCTURE_DESTINATAIRE", virV3.destinataire[i-1].structure_destinataire, fNameTxt);
							CGlobal.WriteIni(section, "IDENTIFIANT_DESTINATAIRE", virV3.destinataire[i-1].identifiant_destinataire, fNameTxt);
							if (virV3.destinataire[i-1].montantSpecified)
							{
								CGlobal.WriteIni(section, "MONTANT", GetDecimalStr(virV3.destinataire[i-1].montant), fNameTxt);
							}

							// RIB and IBAN details can both be present. The IBAN block runs
							// second, so for the shared keys CODE_PAYS, CODE_CONTROLE, BANQUE,
							// AGENCE and TITULAIRE the IBAN write comes last.
							if (virV3.destinataire[i-1].compte != null && virV3.destinataire[i-1].compte.RIB != null)
							{
								CGlobal.WriteIni(section, "CODE_PAYS", virV3.destinataire[i-1].compte.RIB.code_pays, fNameTxt);
								CGlobal.WriteIni(section, "CODE_CONTROLE", virV3.destinataire[i-1].compte.RIB.code_controle, fNameTxt);
								CGlobal.WriteIni(section, "CODE_BANQUE", virV3.destinataire[i-1].compte.RIB.code_banque, fNameTxt);
								CGlobal.WriteIni(section, "CODE_GUICHET", virV3.destinataire[i-1].compte.RIB.code_guichet, fNameTxt);
								CGlobal.WriteIni(section, "NO_COMPTE", virV3.destinataire[i-1].compte.RIB.no_compte, fNameTxt);
								CGlobal.WriteIni(section, "CLE_RIB", virV3.destinataire[i-1].compte.RIB.cle_rib, fNameTxt);
								CGlobal.WriteIni(section, "BANQUE", virV3.destinataire[i-1].compte.banque, fNameTxt);
								CGlobal.WriteIni(section, "AGENCE", virV3.destinataire[i-1].compte.agence, fNameTxt);
								CGlobal.WriteIni(section, "TITULAIRE", virV3.destinataire[i-1].compte.titulaire, fNameTxt);
							}

							if (virV3.destinataire[i-1].compte != null && virV3.destinataire[i-1].compte.IBAN != null)
							{
								CGlobal.WriteIni(section, "CODE_PAYS", virV3.destinataire[i-1].compte.IBAN.code_pays, fNameTxt);
								CGlobal.WriteIni(section, "CODE_CONTROLE", virV3.destinataire[i-1].compte.IBAN.code_controle, fNameTxt);
								CGlobal.WriteIni(section, "CODE_BBAN", virV3.destinataire[i-1].compte.IBAN.code_BBAN, fNameTxt);
								CGlobal.WriteIni(section, "CODE_BIC", virV3.destinataire[i-1].compte.IBAN.codeBIC, fNameTxt);
								CGlobal.WriteIni(section, "BANQUE", virV3.destinataire[i-1].compte.banque, fNameTxt);
								CGlobal.WriteIni(section, "AGENCE", virV3.destinataire[i-1].compte.agence, fNameTxt);
								CGlobal.WriteIni(section, "TITULAIRE", virV3.destinataire[i-1].compte.titulaire, fNameTxt);
							}
							CGlobal.WriteIni(section, "LIBELLE", virV3.destinataire[i-1].libelle, fNameTxt);
						}
					}
					CGlobal.WriteIni("DEMANDE_VIREMENT", "NDESTINATAIRE", nDest.ToString(), fNameTxt);
				
					if (virV3.affaire != null)
					{
						if (virV3.affaire.personne_physique != null)
						{
							if (virV3.affaire.personne_physique.civilite != null)
							{
								CGlobal.WriteIni("AFFAIRE", "CIVILITE", virV3.affaire.personne_physique.civilite.ToString(), fNameTxt);
							}
							CGlobal.WriteIni("AFFAIRE", "NOM", virV3.affaire.personne_physique.nom, fNameTxt);

							int nPrenom = 0;
							if (virV3.affaire.personne_physique.prenom != null)
							{
								nPrenom = virV3.affaire.personne_physique.prenom.GetLength(0);
								CGlobal.WriteIni("AFFAIRE", "NPRENOM", nPrenom.ToString(), fNameTxt);
								for (int j=1; j<=nPrenom; j++)
								{
									CGlobal.WriteIni("AFFAIRE", "PRENOM" + virV3.affaire.personne_physique.prenom[j-1].numero, virV3.affaire.personne_physique.prenom[j-1].prenom, fNameTxt);
								}
							}
							else
							{
								CGlobal.WriteIni("AFFAIRE", "NPRENOM", nPrenom.ToString(), fNameTxt);
							}
						}
						if (virV3.affaire.personne_morale != null)
						{
							CGlobal.WriteIni("AFFAIRE", "RAISON_SOCIALE", virV3.affaire.personne_morale.raison_sociale, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "IMMATRICULATION", virV3.affaire.personne_morale.immatriculation, fNameTxt);
						}

						if (virV3.affaire.adresse != null)
						{
							CGlobal.WriteIni("AFFAIRE", "LIGNE2", virV3.affaire.adresse.ligne2, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "LIGNE3", virV3.affaire.adresse.ligne3, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "VOIE_NUMERO", virV3.affaire.adresse.voie_numero, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "VOIE_EXTENSION", virV3.affaire.adresse.voie_extension, fNameTxt);
							if (virV3.affaire.adresse.voie_typeSpecified)
							{
								string voieLib = "";


								Assembly thisAssembly = Assembly.GetExecutingAssembly();
								Stream stream = thisAssembly.GetManifestResourceStream("PmsEdiCdc.voie.xml");
								XmlSerializer ser = new XmlSerializer(typeof(type_voie));
								type_voie voie_type = (type_voie) ser.Deserialize(stream);
								stream.Close();

								string value = virV3.affaire.adresse.voie_type.ToString();
								
								for (int i = 0; i < voie_type.Items.GetLength(0); i++)
								{
									if (value == voie_type.Items[i].code)
									{
										voieLib = voie_type.Items[i].lib;
									}
								}

								if (voieLib != "")
									CGlobal.WriteIni("AFFAIRE", "VOIE_TYPE", voieLib, fNameTxt);
							}
							CGlobal.WriteIni("AFFAIRE", "VOIE", virV3.affaire.adresse.voie, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "LIEU_DIT", virV3.affaire.adresse.lieu_dit, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "CODE_POSTAL", virV3.affaire.adresse.code_postal, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "LOCALITE", virV3.affaire.adresse.localite, fNameTxt);
							CGlobal.WriteIni("AFFAIRE", "PAYS", virV3.affaire.adresse.libelle_pays, fNameTxt);
							// CODE_ISO_PAYS exists only in the V3 address and has no counterpart
							// in the 2007 case.
							CGlobal.WriteIni("AFFAIRE", "CODE_ISO_PAYS", virV3.affaire.adresse.code_iso_pays, fNameTxt);
						}
					}
				
				
					break;
				#endregion
				#region default
				default :
					// Keeps only the text after the last backslash for the message. "C:\in\v.xml"
					// becomes "in\v.xml" and then "v.xml".
					for (int i=fNameXML.IndexOf("\\"); i>=0; i=fNameXML.IndexOf("\\"))
					{
						fNameXML = fNameXML.Substring(i+1);
					}
					// sErr holds the message of the last caught deserialization error, and is
					// empty if none was captured.
					MessageBox.Show("Impossible d'interpréter la demande de virement " + fNameXML + "\n\nErreur de schéma.\n\n" + sErr, "PmsEdiCdc - Demande de virement");
					res = false;
					break;
				#endregion
			}

			return res;

		}


		#region SetXmlValue(string txtValue)


		/// <summary>
		/// Forwards to the three-argument overload with false as the last argument.
		/// </summary>
		private static void SetXmlValue(ref string xmlField, string txtValue)
		{
			SetXmlValue(ref xmlField, txtValue, false);
		}

		#endregion








		
	}
};
