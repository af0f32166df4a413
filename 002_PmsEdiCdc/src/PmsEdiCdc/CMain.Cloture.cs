/*
 * Sends a closure operation, or a closure-state request, to a versioned web service and records
 * the outcome in the same INI-style text file that supplied the input. execCloture picks a version
 * routine from sVersionCDC. Each routine turns the text file into XML, deserializes it, and calls
 * the service. It then writes any SOAP fault, program exception or first reply message into the
 * MSG and EXE sections. On a non-error reply it also sends an ARV acknowledgement and calls the
 * matching execAOSave routine. The SetTxtToRefClot helpers build a closure reference directly from
 * the CLOTURE and VALID1..VALID5 sections of the text file.
 */
using System;
using System.Windows.Forms;
using System.IO;
using System.Text;
using System.Xml;
using System.Xml.Serialization;
using System.Web.Services.Protocols;
using System.Security.Cryptography;

namespace PmsEdiCdc
{
	public partial class CMain
	{
		//-------------------------------------------------------
		// Sous ensemble du PLet

		#region SetTxtToRefClot
		//-------------------------------------------------------
		private static void SetTxtToRefClot115(string fNameIn, WebReference115.tREFCLOT refClot)
		{
			// Fills refClot from the text file through CGlobal.ReadIni. The local sl is the output
			// of every SetXmlValue call, so each value is copied into its target right after the
			// call that produces it. IDAFF is stored as read, without passing through SetXmlValue.
			string sl = "";
			refClot.AFF = new WebReference115.tAFF();
			refClot.AFF.IDAFF = CGlobal.ReadIni("CLOTURE","IDAFF","",fNameIn);			
			SetXmlValue(ref sl,CGlobal.ReadIni("CLOTURE","NOMAFF","",fNameIn));
			refClot.AFF.NOMAFF = sl;
			
			// Pads IDCLT on the left and keeps the last 6 characters. For example, "123" becomes
			// "000000123" and then "000123". A longer value such as "1234567" keeps only "234567".
			string sl2 = "000000" + CGlobal.ReadIni("CLOTURE","IDCLT","",fNameIn);
			sl2 = sl2.Substring(sl2.Length-6,6);
			refClot.IDCLT = sl2;
			SetXmlValue(ref sl,CGlobal.ReadIni("CLOTURE","NOMCLT","",fNameIn));
			refClot.NOMCLT = sl;

			
			refClot.CODE = new WebReference115.tCODE();
			// Keeps the last 7 characters of the zero-padded UNIQUEID. For example, "42" becomes
			// "0000042".
			string s3 = "0000000" + CGlobal.ReadIni("CLOTURE","UNIQUEID","",fNameIn);
			s3 = s3.Substring(s3.Length-7,7);

			// Utilisation de la référence clôture comme indicateur d'appel de 2eme n-ieme instance
			if (CGlobal.ReadIni("CLOTURE","REFCLT","",fNameIn) == "ZERO")
			{
				// Keeps only characters 5 and 6 of the 7-character value and zero-fills the rest.
				// For example, "0000042" becomes "4200000".
				s3 = s3.Substring(5,2) + "00000";
			}
			// REFCLT is the 6-character IDCLT followed by the 7-character part, for 13 characters
			// in all. For example, "000123" + "0000042" gives "0001230000042".
			sl2 += s3;
			refClot.CODE.REFCLT = sl2;

			int lNbValid = 0;
			int i;

			// Calcul du nombre d'occurences VALID
			for (i = 1; i <= 5; i++)
			{
				// The first pass only counts VALIDn sections with a non-empty IDVAL, so the array
				// can be sized exactly before it is filled.
				if (CGlobal.ReadIni("VALID" + Convert.ToString(i),"IDVAL","",fNameIn) != "")
					lNbValid ++;
			}

			int j = 0;
			if (lNbValid > 0)
			{
				// The second pass must use the same non-empty IDVAL test as the count, or j would
				// overrun or underfill the array. Entries are packed with no gaps: if only VALID1
				// and VALID3 qualify, the array holds 2 items and VALID3 goes to index 1. When
				// none qualify, VALIDS is left as the caller created it.
				refClot.VALIDS = new WebReference115.tVALIDSVALID[lNbValid];
				for (i = 1; i <= 5; i++)
				{
					if (CGlobal.ReadIni("VALID" + Convert.ToString(i),"IDVAL","",fNameIn) != "")
					{
						refClot.VALIDS[j] = new WebReference115.tVALIDSVALID();
						SetXmlValue(ref sl,CGlobal.ReadIni("VALID"+ Convert.ToString(i),"IDVAL","",fNameIn));
						refClot.VALIDS[j].IDVAL = sl;
						SetXmlValue(ref sl,CGlobal.ReadIni("VALID"+ Convert.ToString(i),"NOMVAL","",fNameIn));
						refClot.VALIDS[j].NOMVAL = sl;
						SetXmlValue(ref sl,CGlobal.ReadIni("VALID"+ Convert.ToString(i),"PREVAL","",fNameIn));
						refClot.VALIDS[j].PREVAL = sl;
						j ++;
					}
				}
			}
		}//SetTxtToRefClot

		private static void SetTxtToRefClot120(string fNameIn, WebReference120.tREFCLOT refClot)
		{
			// Performs the same steps as SetTxtToRefClot115 against the WebReference120 types. A
			// change to the field layout or padding rules has to be made in both methods.
			string sl = "";
			refClot.AFF = new WebReference120.tAFF();
			refClot.AFF.IDAFF = CGlobal.ReadIni("CLOTURE","IDAFF","",fNameIn);			
			SetXmlValue(ref sl,CGlobal.ReadIni("CLOTURE","NOMAFF","",fNameIn));
			refClot.AFF.NOMAFF = sl;
			
			string sl2 = "000000" + CGlobal.ReadIni("CLOTURE","IDCLT","",fNameIn);
			sl2 = sl2.Substring(sl2.Length-6,6);
			refClot.IDCLT = sl2;
			SetXmlValue(ref sl,CGlobal.ReadIni("CLOTURE","NOMCLT","",fNameIn));
			refClot.NOMCLT = sl;

			
			refClot.CODE = new WebReference120.tCODE();
			string s3 = "0000000" + CGlobal.ReadIni("CLOTURE","UNIQUEID","",fNameIn);
			s3 = s3.Substring(s3.Length-7,7);

			// Utilisation de la référence clôture comme indicateur d'appel de 2eme n-ieme instance
			if (CGlobal.ReadIni("CLOTURE","REFCLT","",fNameIn) == "ZERO")
			{
				s3 = s3.Substring(5,2) + "00000";
			}
			sl2 += s3;
			refClot.CODE.REFCLT = sl2;

			int lNbValid = 0;
			int i;

			// Calcul du nombre d'occurences VALID
			for (i = 1; i <= 5; i++)
			{
				if (CGlobal.ReadIni("VALID" + Convert.ToString(i),"IDVAL","",fNameIn) != "")
					lNbValid ++;
			}

			int j = 0;
			if (lNbValid > 0)
			{
				refClot.VALIDS = new WebReference120.tVALIDSVALID[lNbValid];
				for (i = 1; i <= 5; i++)
				{
					if (CGlobal.ReadIni("VALID" + Convert.ToString(i),"IDVAL","",fNameIn) != "")
					{
						refClot.VALIDS[j] = new WebReference120.tVALIDSVALID();
						SetXmlValue(ref sl,CGlobal.ReadIni("VALID"+ Convert.ToString(i),"IDVAL","",fNameIn));
						refClot.VALIDS[j].IDVAL = sl;
						SetXmlValue(ref sl,CGlobal.ReadIni("VALID"+ Convert.ToString(i),"NOMVAL","",fNameIn));
						refClot.VALIDS[j].NOMVAL = sl;
						SetXmlValue(ref sl,CGlobal.ReadIni("VALID"+ Convert.ToString(i),"PREVAL","",fNameIn));
						refClot.VALIDS[j].PREVAL = sl;
						j ++;
					}
				}
			}
		}//SetTxtToRefClot
		#endregion SetTxtToRefClot

		#region execCloture
		//-------------------------------------------------------
		private static string execCloture(string sCodeOp,string fNameResult)
		{
			// A version string matching none of the cases returns "" and makes no service call. No
			// EXERESULT is written either, because only the version routines write it.
			string sl = "";
			switch (sVersionCDC)
			{
				case "9.0":			
					sl = execCloture90(sCodeOp,fNameResult);
					break;
				case "10.0":			
					sl = execCloture100(sCodeOp,fNameResult);
					break;
				case "11.0":			
					sl = execCloture11(sCodeOp,fNameResult);
					break;
				case "11.5":			
					sl = execCloture115(sCodeOp,fNameResult);
					break;
				case "12.0":			
					sl = execCloture120(sCodeOp,fNameResult);
					break;
			}
			return sl;
		}//execCloture

		//-------------------------------------------------------
		private static string execCloture90(string sCodeOp,string fNameTxt)
		{
			// The text file is converted to XML first. That conversion, the StreamReader and the
			// deserialization all sit outside the try block, so a failure in any of them leaves
			// the method before EXERESULT is written.
			string fNameCloture = TxtToClotXml90(fNameTxt);

			// gestion de l'execution de la clôture

			bool bErr = true;
			string s5 = "";
			string s4 = "";

			WebReference90.tDEM oDemEtatCloture = new WebReference90.tDEM();
			StreamReader mySReader = new StreamReader(fNameCloture);

			XmlSerializer mySerializer = new XmlSerializer(typeof(WebReference90.tCLOTURE));
			// The deserialized closure has to exist before the headers are built, because both
			// bindings take IdOpReal from its REFCLOT.CODE.REFCLT.
			WebReference90.tCLOTURE oClot = (WebReference90.tCLOTURE) mySerializer.Deserialize(mySReader);
			mySReader.Close();

			WebReference90.bEtatClotAffaireBind objCloture = new WebReference90.bEtatClotAffaireBind();
			objCloture.ENTETE= new WebReference90.tENTETE();
			InitEntete90(objCloture.ENTETE);
			objCloture.ENTETE.IdOpReal = oClot.REFCLOT.CODE.REFCLT;
			objCloture.Url = sUrlETATCLOTURE ;


			// Both bindings are prepared up front, although only one of them is called, depending
			// on sCodeOp.
			WebReference90.bClotureAffaireBind objRegClot = new WebReference90.bClotureAffaireBind();
			objRegClot.ENTETE= new WebReference90.tENTETE();
			InitEntete90(objRegClot.ENTETE);
			objRegClot.ENTETE.IdOpReal = oClot.REFCLOT.CODE.REFCLT;
			objRegClot.Url = sUrlCLOTURE ;
						
			var lstAOs = new WebReference90.tAVOPERE();
			var oErreur = new WebReference90.tMSG();

			// The acknowledgement binding gets its header here but receives its URL only just
			// before it is used, after a successful reply.
			var objArv = new WebReference90.bAvisReceptionBind();
			objArv.ENTETE = new WebReference90.tENTETE();
			InitEntete90(objArv.ENTETE);
		
			s4 = "";
			try
			{
				if (sCodeOp == "ETATCLOTURE")
				{
					// For ETATCLOTURE, the request's closure reference is rebuilt from the text
					// file by SetTxtToRefClot90 rather than taken from oClot.
					oDemEtatCloture.INFODEM = new WebReference90.tDEMINFODEM();
					oDemEtatCloture.INFODEM.IDDEM = WebReference90.tDEMINFODEMIDDEM.Item60;
					oDemEtatCloture.INFODEM.TYPEDEM = WebReference90.tDEMINFODEMTYPEDEM.EC;

					oDemEtatCloture.REFDEM = new WebReference90.tDEMCLEDEM[1];
					oDemEtatCloture.REFDEM[0] = new WebReference90.tDEMCLEDEM();
					oDemEtatCloture.REFDEM[0].TYPECLEDEM = WebReference90.tDEMCLEDEMTYPECLEDEM.RefCloture;
					oDemEtatCloture.REFDEM[0].NOMCLEDEM = "REFCLOT";
					oDemEtatCloture.REFDEM[0].VCLEDEM = new WebReference90.tDEMCLEDEMVCLEDEM();
					oDemEtatCloture.REFDEM[0].VCLEDEM.REFCLOT = new WebReference90.tREFCLOT();
					SetTxtToRefClot90(fNameTxt,oDemEtatCloture.REFDEM[0].VCLEDEM.REFCLOT);

					// Ecriture dans fNameTxt-AODEM.xml du message à envoyer
					var serializer = new XmlSerializer(typeof(WebReference90.tDEM));
					// Derives the request file name from the input name. ".TXT" is stripped in any
					// letter case, so "C:\dem\A.TXT" gives "C:\dem\A-AODEM.xml". Any other
					// extension is kept, so "A.ini" gives "A.ini-AODEM.xml".
					string fileNameDem = fNameTxt;
					if (fileNameDem.ToUpper().EndsWith(".TXT"))
						fileNameDem = fileNameDem.Substring(0,fileNameDem.Length-4);
					fileNameDem = fileNameDem + "-AODEM.xml";
					// FileMode.Create replaces an earlier request file with the same name.
					Stream fsInDem = new FileStream(fileNameDem, FileMode.Create);
					XmlWriter writerInDem = new XmlTextWriter(fsInDem, new UTF8Encoding());
					serializer.Serialize(writerInDem,oDemEtatCloture);
					writerInDem.Close();

					// Appel de la méthode de demande d'état de clôture
					lstAOs = objCloture.oEtatClotAffaire(oDemEtatCloture);
				}
				else
				{
					// Appel de la méthode de clôture
					lstAOs = objRegClot.oClotureAffaire(oClot);
				}

				// This line is reached only when the service call returned without throwing.
				bErr = false;
			}		
			catch (SoapException sex)
			{ 
				// A SOAP fault still counts as an answer from the service, so the result is "OK"
				// while the MSG section records TYPEMSG=ERR.
				s5 = "OK";
				// Each tag is searched separately from the full fault detail. The text after the
				// namespace-prefixed opening tag is kept up to the next "<". For example,
				// "<m:LIBMSG>Refus</m:LIBMSG>" yields "Refus". When the tag is absent, the whole
				// InnerXml is passed on to extraitMes.
				string s3 = sex.Detail != null ? sex.Detail.InnerXml : "";
				if (s3.IndexOf(":LIBMSG>") > 0)
				{
					s3 = s3.Substring(s3.IndexOf(":LIBMSG>")+8);	
					if (s3.IndexOf("<") > 0 )
					{
						s3 = s3.Substring(0,s3.IndexOf("<"));
					}	
				}

				string s1 = sex.Detail != null ? sex.Detail.InnerXml : "";
				if (s1.IndexOf(":CPLMSG>") > 0)
				{
					s1 = s1.Substring(s1.IndexOf(":CPLMSG>")+8);	
					if (s1.IndexOf("<") > 0 )
					{
						s1 = s1.Substring(0,s1.IndexOf("<"));
					}	
				}
					
				string s2 = sex.Detail != null ? sex.Detail.InnerXml : "";;
				if (s2.IndexOf(":IDMSG>") > 0)
				{
					// The offset is 7 here instead of 8 because ":IDMSG>" is one character shorter
					// than ":LIBMSG>" and ":CPLMSG>".
					s2 = s2.Substring(s2.IndexOf(":IDMSG>")+7);	
					if (s2.IndexOf("<") > 0 )
					{
						s2 = s2.Substring(0,s2.IndexOf("<"));
					}	
				}			
				
				// Message retourné depuis le web service
				CGlobal.WriteIni("MSG","TYPEMSG","ERR",fNameTxt);					
				CGlobal.WriteIni("MSG","IDMSG",extraitMes("IDMSG",s2),fNameTxt);
				CGlobal.WriteIni("MSG","LIBMSG",extraitMes("LIBMSG",s3),fNameTxt);					
				CGlobal.WriteIni("MSG","CPLMSG",extraitMes("CPLMSG",s1),fNameTxt);					

				bErr = true;
			}
			catch(System.Exception objEx)
			{ 
				// Message erreur du programme lui même
				s5 = "ERR";
				// Any other failure is recorded in the EXE section instead of MSG, and the result
				// becomes "ERR".
				CGlobal.WriteIni("EXE","EXEERR",sCodeOp + " : " + objEx.Message,fNameTxt);		
				s4 = objEx.ToString();
				// Each cut also drops the character just before the match. For
				// "System.IO.IOException: disk full", the space follows the colon, so the stored
				// class is "System.IO.IOException".
				if (s4.IndexOf("\r") > 0) s4 = s4.Substring(0,s4.IndexOf("\r")-1);
				if (s4.IndexOf(" ") > 0) s4 = s4.Substring(0,s4.IndexOf(" ")-1);
				CGlobal.WriteIni("EXE","ERRCLASS",s4 ,fNameTxt);					
				
				bErr = true;
			}

			// *******************************
			// Si pas d'erreur lors de l'appel web
			// *******************************
			if (!bErr)
			{
				// A reply with a null or empty MSG array is treated as a program error, which also
				// guards the MSG[0] access below.
				if (lstAOs.MSG == null)
				{
					s5 = "ERR";
					CGlobal.WriteIni("EXE","EXEERR",sCodeOp + " : L'avis d'opéré reçu ne contient pas de message",fNameTxt);					
					CGlobal.WriteIni("EXE","ERRCLASS","PmsEdiCdc",fNameTxt);					
					bErr = true;
				}
				else
				{
					if (lstAOs.MSG.Length == 0)
					{
						s5 = "ERR";
						CGlobal.WriteIni("EXE","EXEERR",sCodeOp + " : L'avis d'opéré reçu ne contient pas de message",fNameTxt);					
						CGlobal.WriteIni("EXE","ERRCLASS","PmsEdiCdc",fNameTxt);					
						bErr = true;
					}
				}
				if (!bErr)
				{
					string compTypeMsg = "";
					s5 = "OK";
					if (lstAOs.MSG != null)
					{
						// Only the first INFOMSG of the first MSG is copied into the text file;
						// any further messages are not written here.
						compTypeMsg = lstAOs.MSG[0].INFOMSG[0].TYPEMSG.ToString();
						CGlobal.WriteIni("MSG","TYPEMSG",compTypeMsg,fNameTxt);					
						CGlobal.WriteIni("MSG","IDMSG",lstAOs.MSG[0].INFOMSG[0].IDMSG,fNameTxt);					
						CGlobal.WriteIni("MSG","LIBMSG",lstAOs.MSG[0].INFOMSG[0].LIBMSG,fNameTxt);					
						if (lstAOs.MSG[0].INFOMSG[0].CPLMSG != null)
							CGlobal.WriteIni("MSG","CPLMSG",lstAOs.MSG[0].INFOMSG[0].CPLMSG,fNameTxt);					
						else
							CGlobal.WriteIni("MSG","CPLMSG","",fNameTxt);					
					}
		
					// Si message ok est-ce un AOK ou un AVA, auquel cas on appelle aussi AVR
					if (compTypeMsg != "ERR")
					{
						// An acknowledgement is sent for every reply type other than ERR. It has
						// type ARV, IDMSG "800" and empty texts.
						WebReference90.tMSGINFOMSG newInfoMsg = new WebReference90.tMSGINFOMSG();
						newInfoMsg.TYPEMSG = WebReference90.tMSGINFOMSGTYPEMSG.ARV;
						newInfoMsg.IDMSG = "800";
						newInfoMsg.LIBMSG = "";
						newInfoMsg.CPLMSG = "";

						oErreur.INFOMSG = new WebReference90.tMSGINFOMSG[1];
						oErreur.INFOMSG.SetValue(newInfoMsg,0);
						WebReference90.tMSGCLEMSG newClemsg = new WebReference90.tMSGCLEMSG();
						// The acknowledgement carries two keys: "reponse" with the text "OK", and
						// "RefClot" holding the closure reference taken from the service reply,
						// not from the input file.
						oErreur.REFMSG = new WebReference90.tMSGCLEMSG[2];
						oErreur.REFMSG[0] = new WebReference90.tMSGCLEMSG();
						oErreur.REFMSG[0].NOMCLEMSG = "reponse";
						oErreur.REFMSG[0].TYPECLEMSG = WebReference90.tMSGCLEMSGTYPECLEMSG.Alphanumerique;
						oErreur.REFMSG[0].VCLEMSG = new WebReference90.tMSGCLEMSGVCLEMSG();
						oErreur.REFMSG[0].VCLEMSG.Chaine = "OK";

						oErreur.REFMSG[1] = new WebReference90.tMSGCLEMSG();
						oErreur.REFMSG[1].NOMCLEMSG = "RefClot";
						oErreur.REFMSG[1].TYPECLEMSG = WebReference90.tMSGCLEMSGTYPECLEMSG.Complexe;
						oErreur.REFMSG[1].VCLEMSG = new WebReference90.tMSGCLEMSGVCLEMSG();
						oErreur.REFMSG[1].VCLEMSG.REFCLOT = lstAOs.CLOTURE.REFCLOT;

						// Ecriture dans fNameTxt-ARV.xml du message à envoyer
						var serializer = new XmlSerializer(typeof(WebReference90.tMSG));
						string  fileNameArv = fNameTxt;
						if (fileNameArv.ToUpper().EndsWith(".TXT"))
							fileNameArv = fileNameArv.Substring(0,fileNameArv.Length-4);
						// The acknowledgement is written next to the input file, following the
						// same naming rule as the request file, before it is sent.
						fileNameArv = fileNameArv + "-ARV.xml";
						Stream fsInArv = new FileStream(fileNameArv, FileMode.Create);
						XmlWriter arvWriterIn = new XmlTextWriter(fsInArv, new UTF8Encoding());
						serializer.Serialize(arvWriterIn,oErreur);
						arvWriterIn.Close();

						objArv.Url = sUrlAVR;
						try
						{
							// Envoi de l'AVIS DE RECEPTION
							objArv.oAvisReception(oErreur);
						} 
						catch (System.Exception e)
						{
							// A failed acknowledgement only shows a modal message box. It leaves
							// s5 at "OK", and the reply is still saved on the next line.
							MessageBox.Show(e.Message,"PmsEdiCdc - Service web : AVISRECEPTION");
						}

						// Enregistrement destock de l'avis d'operations AVOK/AVA
						execAOSave90(lstAOs,fNameTxt);
					}
				}
			}
			// Every path through the try and catch blocks ends here, so EXERESULT always holds
			// "OK" or "ERR" unless an exception escaped earlier.
			CGlobal.WriteIni("EXE","EXERESULT",s5,fNameTxt);					

			return s5;
		}//execCloture
		#endregion execCloture


	//-------------------------------------------------------
	private static string execCloture100(string sCodeOp,string fNameTxt)
	{
		// Performs the same flow as execCloture90 with the WebReference100 types and
		// InitEntete100, SetTxtToRefClot100 and execAOSave100. Changes to one routine usually need
		// to be repeated in the other.
		string fNameCloture = TxtToClotXml100(fNameTxt);

		// gestion de l'execution de la clôture

		bool bErr = true;
		string s5 = "";
		string s4 = "";

		WebReference100.tDEM oDemEtatCloture = new WebReference100.tDEM();
		// The reader is closed only after a successful deserialization; if Deserialize throws, the
		// method exits with the file still open.
		StreamReader mySReader = new StreamReader(fNameCloture);

		XmlSerializer mySerializer = new XmlSerializer(typeof(WebReference100.tCLOTURE));
		WebReference100.tCLOTURE oClot = (WebReference100.tCLOTURE) mySerializer.Deserialize(mySReader);
		mySReader.Close();

		WebReference100.bEtatClotAffaireBind objCloture = new WebReference100.bEtatClotAffaireBind();
		objCloture.ENTETE= new WebReference100.tENTETE();
		InitEntete100(objCloture.ENTETE);
		// The same REFCLT identifies the operation in both service headers.
		objCloture.ENTETE.IdOpReal = oClot.REFCLOT.CODE.REFCLT;
		objCloture.Url = sUrlETATCLOTURE ;


		WebReference100.bClotureAffaireBind objRegClot = new WebReference100.bClotureAffaireBind();
		objRegClot.ENTETE= new WebReference100.tENTETE();
		InitEntete100(objRegClot.ENTETE);
		objRegClot.ENTETE.IdOpReal = oClot.REFCLOT.CODE.REFCLT;
		objRegClot.Url = sUrlCLOTURE ;
					
		var lstAOs = new WebReference100.tAVOPERE();
		var oErreur = new WebReference100.tMSG();

		var objArv = new WebReference100.bAvisReceptionBind();
		objArv.ENTETE = new WebReference100.tENTETE();
		InitEntete100(objArv.ENTETE);
	
		s4 = "";
		try
		{
			// The comparison is exact and case-sensitive; any other sCodeOp, including an empty
			// one, runs the closure call.
			if (sCodeOp == "ETATCLOTURE")
			{
				oDemEtatCloture.INFODEM = new WebReference100.tDEMINFODEM();
				oDemEtatCloture.INFODEM.IDDEM = WebReference100.tDEMINFODEMIDDEM.Item60;
				oDemEtatCloture.INFODEM.TYPEDEM = WebReference100.tDEMINFODEMTYPEDEM.EC;

				oDemEtatCloture.REFDEM = new WebReference100.tDEMCLEDEM[1];
				oDemEtatCloture.REFDEM[0] = new WebReference100.tDEMCLEDEM();
				oDemEtatCloture.REFDEM[0].TYPECLEDEM = WebReference100.tDEMCLEDEMTYPECLEDEM.RefCloture;
				oDemEtatCloture.REFDEM[0].NOMCLEDEM = "REFCLOT";
				oDemEtatCloture.REFDEM[0].VCLEDEM = new WebReference100.tDEMCLEDEMVCLEDEM();
				oDemEtatCloture.REFDEM[0].VCLEDEM.REFCLOT = new WebReference100.tREFCLOT();
				SetTxtToRefClot100(fNameTxt,oDemEtatCloture.REFDEM[0].VCLEDEM.REFCLOT);

				// Ecriture dans fNameTxt-AODEM.xml du message à envoyer
				var serializer = new XmlSerializer(typeof(WebReference100.tDEM));
				string fileNameDem = fNameTxt;
				if (fileNameDem.ToUpper().EndsWith(".TXT"))
					fileNameDem = fileNameDem.Substring(0,fileNameDem.Length-4);
				fileNameDem = fileNameDem + "-AODEM.xml";
				// As in the 9.0 path, each run overwrites the previous request file for the same
				// input.
				Stream fsInDem = new FileStream(fileNameDem, FileMode.Create);
				XmlWriter writerInDem = new XmlTextWriter(fsInDem, new UTF8Encoding());
				serializer.Serialize(writerInDem,oDemEtatCloture);
				writerInDem.Close();

				// Appel de la méthode de demande d'état de clôture
				lstAOs = objCloture.oEtatClotAffaire(oDemEtatCloture);
			}
			else
			{
				// Appel de la méthode de clôture
				lstAOs = objRegClot.oClotureAffaire(oClot);
			}

			bErr = false;
		}		
		catch (SoapException sex)
		{ 
			// The service's answer is recorded as data, so the caller sees "OK" even though the
			// closure was refused.
			s5 = "OK";
			string s3 = sex.Detail != null ? sex.Detail.InnerXml : "";
			if (s3.IndexOf(":LIBMSG>") > 0)
			{
				s3 = s3.Substring(s3.IndexOf(":LIBMSG>")+8);	
				if (s3.IndexOf("<") > 0 )
				{
					s3 = s3.Substring(0,s3.IndexOf("<"));
				}	
			}

			string s1 = sex.Detail != null ? sex.Detail.InnerXml : "";
			if (s1.IndexOf(":CPLMSG>") > 0)
			{
				s1 = s1.Substring(s1.IndexOf(":CPLMSG>")+8);	
				if (s1.IndexOf("<") > 0 )
				{
					s1 = s1.Substring(0,s1.IndexOf("<"));
				}	
			}
				
			// Each extraction starts again from a null-safe copy of the detail, so a missing
			// Detail produces empty strings instead of an exception.
			string s2 = sex.Detail != null ? sex.Detail.InnerXml : "";;
			if (s2.IndexOf(":IDMSG>") > 0)
			{
				s2 = s2.Substring(s2.IndexOf(":IDMSG>")+7);	
				if (s2.IndexOf("<") > 0 )
				{
					s2 = s2.Substring(0,s2.IndexOf("<"));
				}	
			}			
			
			// Message retourné depuis le web service
			CGlobal.WriteIni("MSG","TYPEMSG","ERR",fNameTxt);					
			CGlobal.WriteIni("MSG","IDMSG",extraitMes("IDMSG",s2),fNameTxt);
			CGlobal.WriteIni("MSG","LIBMSG",extraitMes("LIBMSG",s3),fNameTxt);					
			CGlobal.WriteIni("MSG","CPLMSG",extraitMes("CPLMSG",s1),fNameTxt);					

			bErr = true;
		}
		catch(System.Exception objEx)
		{ 
			// Message erreur du programme lui même
			s5 = "ERR";
			CGlobal.WriteIni("EXE","EXEERR",sCodeOp + " : " + objEx.Message,fNameTxt);		
			s4 = objEx.ToString();
			// These cuts shorten the full exception text to the first line and then to the first
			// word, which is normally the exception type name.
			if (s4.IndexOf("\r") > 0) s4 = s4.Substring(0,s4.IndexOf("\r")-1);
			if (s4.IndexOf(" ") > 0) s4 = s4.Substring(0,s4.IndexOf(" ")-1);
			CGlobal.WriteIni("EXE","ERRCLASS",s4 ,fNameTxt);					
			
			bErr = true;
		}

		// *******************************
		// Si pas d'erreur lors de l'appel web
		// *******************************
		if (!bErr)
		{
			if (lstAOs.MSG == null)
			{
				s5 = "ERR";
				CGlobal.WriteIni("EXE","EXEERR",sCodeOp + " : L'avis d'opéré reçu ne contient pas de message",fNameTxt);					
				CGlobal.WriteIni("EXE","ERRCLASS","PmsEdiCdc",fNameTxt);					
				bErr = true;
			}
			else
			{
				// An empty message array is reported with the same text as a missing one.
				if (lstAOs.MSG.Length == 0)
				{
					s5 = "ERR";
					CGlobal.WriteIni("EXE","EXEERR",sCodeOp + " : L'avis d'opéré reçu ne contient pas de message",fNameTxt);					
					CGlobal.WriteIni("EXE","ERRCLASS","PmsEdiCdc",fNameTxt);					
					bErr = true;
				}
			}
			if (!bErr)
			{
				string compTypeMsg = "";
				s5 = "OK";
				if (lstAOs.MSG != null)
				{
					// TYPEMSG is an enum, so its name is compared with "ERR" below to decide
					// whether an acknowledgement is sent.
					compTypeMsg = lstAOs.MSG[0].INFOMSG[0].TYPEMSG.ToString();
					CGlobal.WriteIni("MSG","TYPEMSG",compTypeMsg,fNameTxt);					
					CGlobal.WriteIni("MSG","IDMSG",lstAOs.MSG[0].INFOMSG[0].IDMSG,fNameTxt);					
					CGlobal.WriteIni("MSG","LIBMSG",lstAOs.MSG[0].INFOMSG[0].LIBMSG,fNameTxt);					
					if (lstAOs.MSG[0].INFOMSG[0].CPLMSG != null)
						CGlobal.WriteIni("MSG","CPLMSG",lstAOs.MSG[0].INFOMSG[0].CPLMSG,fNameTxt);					
					else
						CGlobal.WriteIni("MSG","CPLMSG","",fNameTxt);					
				}
	
				// Si message ok est-ce un AOK ou un AVA, auquel cas on appelle aussi AVR
				if (compTypeMsg != "ERR")
				{
					WebReference100.tMSGINFOMSG newInfoMsg = new WebReference100.tMSGINFOMSG();
					newInfoMsg.TYPEMSG = WebReference100.tMSGINFOMSGTYPEMSG.ARV;
					newInfoMsg.IDMSG = "800";
					newInfoMsg.LIBMSG = "";
					newInfoMsg.CPLMSG = "";

					oErreur.INFOMSG = new WebReference100.tMSGINFOMSG[1];
					oErreur.INFOMSG.SetValue(newInfoMsg,0);
					WebReference100.tMSGCLEMSG newClemsg = new WebReference100.tMSGCLEMSG();
					oErreur.REFMSG = new WebReference100.tMSGCLEMSG[2];
					oErreur.REFMSG[0] = new WebReference100.tMSGCLEMSG();
					oErreur.REFMSG[0].NOMCLEMSG = "reponse";
					oErreur.REFMSG[0].TYPECLEMSG = WebReference100.tMSGCLEMSGTYPECLEMSG.Alphanumerique;
					oErreur.REFMSG[0].VCLEMSG = new WebReference100.tMSGCLEMSGVCLEMSG();
					oErreur.REFMSG[0].VCLEMSG.Chaine = "OK";

					oErreur.REFMSG[1] = new WebReference100.tMSGCLEMSG();
					oErreur.REFMSG[1].NOMCLEMSG = "RefClot";
					oErreur.REFMSG[1].TYPECLEMSG = WebReference100.tMSGCLEMSGTYPECLEMSG.Complexe;
					oErreur.REFMSG[1].VCLEMSG = new WebReference100.tMSGCLEMSGVCLEMSG();
					// The reference comes from the reply's CLOTURE; a reply without it would fail
					// here, outside any catch block.
					oErreur.REFMSG[1].VCLEMSG.REFCLOT = lstAOs.CLOTURE.REFCLOT;

					// Ecriture dans fNameTxt-ARV.xml du message à envoyer
					var serializer = new XmlSerializer(typeof(WebReference100.tMSG));
					string  fileNameArv = fNameTxt;
					if (fileNameArv.ToUpper().EndsWith(".TXT"))
						fileNameArv = fileNameArv.Substring(0,fileNameArv.Length-4);
					fileNameArv = fileNameArv + "-ARV.xml";
					Stream fsInArv = new FileStream(fileNameArv, FileMode.Create);
					XmlWriter arvWriterIn = new XmlTextWriter(fsInArv, new UTF8Encoding());
					serializer.Serialize(arvWriterIn,oErreur);
					arvWriterIn.Close();

					objArv.Url = sUrlAVR;
					try
					{
						// Envoi de l'AVIS DE RECEPTION
						objArv.oAvisReception(oErreur);
					} 
					catch (System.Exception e)
					{
						MessageBox.Show(e.Message,"PmsEdiCdc - Service web : AVISRECEPTION");
					}

					// Enregistrement destock de l'avis d'operations AVOK/AVA
					execAOSave100(lstAOs,fNameTxt);
				}
			}
		}
		// The result written to the file is the same value the method returns to execCloture.
		CGlobal.WriteIni("EXE","EXERESULT",s5,fNameTxt);					

		return s5;
	}//execCloture
	}//CMain
}
