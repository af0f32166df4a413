/*
 * Sends an authorization request of type HAB to the remote service and records the outcome in an
 * INI-style result file. There is one execHabilitation method per generated proxy family (8.5,
 * 9.0, 10.0, 11.0, 11.5 and 12.0). Each one hands a new header to the matching InitEntete method,
 * points the proxy at the shared sUrlHAB, and writes a copy of the request as XML next to the
 * result file. It then calls oHabilitation and writes the reply or the error with CGlobal.WriteIni
 * into sections MSG and EXE, plus a section named after the reply's message type. It returns "OK"
 * or "ERR". execValidation dispatches on the shared sVersionCDC string to a version-specific
 * validation method.
 */
using System;
using System.IO;
using System.Xml;
using System.Xml.Serialization;
using PmsEdiCdc;

using PmsEdiCdc.WebReference85;
using PmsEdiCdc.WebReference90;
using PmsEdiCdc.WebReference100;
using PmsEdiCdc.WebReference11;
using PmsEdiCdc.WebReference115;
using PmsEdiCdc.WebReference120;

namespace PmsEdiCdc
{
	public partial class CMain
	{
		#region Habilitation
		
		#region Habilitation85
		/// <summary>
		/// Version 8.5 call. It returns "OK" when the reply holds at least one INFOMSG entry. It
		/// returns "ERR" for an empty reply or for any exception raised by the call or by the
		/// writing of its result. Exceptions thrown while building or writing the request copy
		/// happen before the try block, so they reach the caller and no EXERESULT is written.
		/// </summary>
		static private string execHabilitation85(string fNameResult)
		{
			//=== Requete
			PmsEdiCdc.WebReference85.tDEM tdemHAB = new PmsEdiCdc.WebReference85.tDEM();
			
			//=== Réponse
			PmsEdiCdc.WebReference85.tMSG tmsgHAB = new PmsEdiCdc.WebReference85.tMSG();
			
			//=== Service
			PmsEdiCdc.WebReference85.bHabilitationBind proxyHAB = new PmsEdiCdc.WebReference85.bHabilitationBind();
			// InitEntete85 is handed this new object, so it has to exist before that call. It
			// stays attached to the proxy through ENTETE for the oHabilitation call below.
			proxyHAB.ENTETE = new PmsEdiCdc.WebReference85.tENTETE();
			InitEntete85(proxyHAB.ENTETE);
			
			//===
			int i;
			// Starts empty. Each branch of the try/catch below sets it to "OK" or "ERR" before it
			// is written as EXERESULT and returned.
			string sResult = "";
			
			// The endpoint is taken from the shared sUrlHAB, so every version's proxy calls the
			// same configured address.
			proxyHAB.Url = sUrlHAB;
			
			//===
			tdemHAB.INFODEM = new PmsEdiCdc.WebReference85.tDEMINFODEM();
			// The request is a HAB request with identifier Item10. The empty REFDEM array means it
			// carries no reference keys.
			tdemHAB.INFODEM.TYPEDEM = PmsEdiCdc.WebReference85.tDEMINFODEMTYPEDEM.HAB;
			tdemHAB.INFODEM.IDDEM = PmsEdiCdc.WebReference85.tDEMINFODEMIDDEM.Item10; 
			tdemHAB.REFDEM = new PmsEdiCdc.WebReference85.tDEMCLEDEM[0];
			
			//===
			XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference85.tDEM));
			// The copy's path is derived from the result path. A trailing ".txt" in any letter
			// case is replaced, so "res.TXT" gives "res.xml", while "res.ini" gives "res.ini.xml".
			string fname = fNameResult;
			if (fname.ToUpper().EndsWith(".TXT")) fname = fname.Substring(0, fname.Length-4);
			fname = fname + ".xml";
			// FileMode.Create overwrites a copy left by an earlier run with the same result path.
			Stream stream = new FileStream(fname, FileMode.Create);
			XmlWriter writer = new XmlTextWriter(stream, new System.Text.UTF8Encoding());
			serializer.Serialize(writer, tdemHAB);
			// Closing the writer here flushes the serialized request to disk before the service
			// call, so the copy exists even when the call fails.
			writer.Close();

			// Only the service call and the writing of its reply are guarded. Every failure inside
			// ends as "ERR", with details in section EXE.
			try
			{
				
				//=== Execution du WebService
				tmsgHAB = proxyHAB.oHabilitation(tdemHAB);
			
				//===
				if (tmsgHAB.INFOMSG.Length > 0) 
				{
					// Only the first INFOMSG entry is recorded. Its label and complement are
					// stored together in one key as "LIBMSG - CPLMSG".
					sResult = "OK";
					string msgTypeMsg = tmsgHAB.INFOMSG[0].TYPEMSG.ToString();
					CGlobal.WriteIni("MSG", "TYPEMSG", msgTypeMsg, fNameResult);
					CGlobal.WriteIni("MSG", "IDMSG", tmsgHAB.INFOMSG[0].IDMSG, fNameResult);
					CGlobal.WriteIni("MSG", "LIBMSG", tmsgHAB.INFOMSG[0].LIBMSG + " - " + tmsgHAB.INFOMSG[0].CPLMSG, fNameResult);

					// Each REFMSG entry becomes one key in a section named after the first
					// message's TYPEMSG. The key is the NOMCLEMSG enum name. The value is the
					// Chaine text when it is non-null, otherwise the Entier number converted to
					// text.
					for (i=0; i<tmsgHAB.REFMSG.Length; i++) 
					{
						if (tmsgHAB.REFMSG[i].VCLEMSG.Chaine != null)
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Chaine, fNameResult);
						}
						else
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Entier.ToString(), fNameResult);
						}
					}
				
				}
				else
				{
					// A reply without INFOMSG entries counts as a failure. ERRCLASS then holds the
					// program name rather than an exception type.
					sResult = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : Le message retourné par HAB est vide", fNameResult);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameResult);
				}
				
			}
			catch (Exception e)
			{
				sResult = "ERR";
				// ERRCLASS keeps only the exception type. e.ToString() is cut before the first
				// "\r" and then before the first space, and each cut also drops the character just
				// before its delimiter. For "System.Net.WebException: The operation has timed
				// out", the space follows the colon, so the result is "System.Net.WebException". A
				// delimiter found at position 0 is ignored.
				string sErr = e.ToString();
				if (sErr.IndexOf("\r") > 0) sErr = sErr.Substring(0, sErr.IndexOf("\r") - 1);
				if (sErr.IndexOf(" ") > 0) sErr = sErr.Substring(0, sErr.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sErr, fNameResult);
				
				// A service fault is recognized by its exact message text. The text of its Detail
				// element then replaces the generic message in EXEERR.
				if (e.Message == "fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo")
				{
					string soapError = ((System.Web.Services.Protocols.SoapException)e).Detail.InnerText;
					
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + soapError, fNameResult);

				}
				else
				{
					// Any other failure records only the exception's own message, with no
					// endpoint.
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + e.Message, fNameResult);
				}
			}
			
			// Written on every path that reaches here, so the caller can read the outcome from the
			// file as well as from the return value.
			CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameResult);
			return sResult;	
		}
		#endregion

		#region Habilitation90
		/// <summary>
		/// Same flow as the 8.5 method, built on the 9.0 proxy types. Only the error text for
		/// non-fault exceptions differs.
		/// </summary>
		static private string execHabilitation90(string fNameResult)
		{
			//=== Requete
			PmsEdiCdc.WebReference90.tDEM tdemHAB = new PmsEdiCdc.WebReference90.tDEM();
			
			//=== Réponse
			PmsEdiCdc.WebReference90.tMSG tmsgHAB = new PmsEdiCdc.WebReference90.tMSG();
			
				//=== Service
			PmsEdiCdc.WebReference90.bHabilitationBind proxyHAB = new PmsEdiCdc.WebReference90.bHabilitationBind();
			proxyHAB.ENTETE = new PmsEdiCdc.WebReference90.tENTETE();
			// The 9.0 header is filled by its own InitEntete90, because each proxy family has its
			// own tENTETE type.
			InitEntete90(proxyHAB.ENTETE);
			
			//===
			int i;
			string sResult = "";
			
			proxyHAB.Url = sUrlHAB;
			
			//===
			tdemHAB.INFODEM = new PmsEdiCdc.WebReference90.tDEMINFODEM();
			tdemHAB.INFODEM.TYPEDEM = PmsEdiCdc.WebReference90.tDEMINFODEMTYPEDEM.HAB;
			tdemHAB.INFODEM.IDDEM = PmsEdiCdc.WebReference90.tDEMINFODEMIDDEM.Item10; 
			// The request content is the same as in 8.5: type HAB, identifier Item10, no reference
			// keys.
			tdemHAB.REFDEM = new PmsEdiCdc.WebReference90.tDEMCLEDEM[0];

			//===
			XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference90.tDEM));
			string fname = fNameResult;
			if (fname.ToUpper().EndsWith(".TXT")) fname = fname.Substring(0, fname.Length-4);
			fname = fname + ".xml";
			// Same overwrite rule for the request copy: "res.txt" becomes "res.xml".
			Stream stream = new FileStream(fname, FileMode.Create);
			XmlWriter writer = new XmlTextWriter(stream, new System.Text.UTF8Encoding());
			serializer.Serialize(writer, tdemHAB);
			writer.Close();
			
			try
			{
				//=== Execution du WebService
				tmsgHAB = proxyHAB.oHabilitation(tdemHAB);
			
				//===
				if (tmsgHAB.INFOMSG.Length > 0) 
				{
					sResult = "OK";
					string msgTypeMsg = tmsgHAB.INFOMSG[0].TYPEMSG.ToString();
					CGlobal.WriteIni("MSG", "TYPEMSG", msgTypeMsg, fNameResult);
					CGlobal.WriteIni("MSG", "IDMSG", tmsgHAB.INFOMSG[0].IDMSG, fNameResult);
					CGlobal.WriteIni("MSG", "LIBMSG", tmsgHAB.INFOMSG[0].LIBMSG + " - " + tmsgHAB.INFOMSG[0].CPLMSG, fNameResult);

					for (i=0; i<tmsgHAB.REFMSG.Length; i++) 
					{
						if (tmsgHAB.REFMSG[i].VCLEMSG.Chaine != null)
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Chaine, fNameResult);
						}
						else
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Entier.ToString(), fNameResult);
						}
					}
				
				}
				else
				{
					sResult = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : Le message retourné par HAB est vide", fNameResult);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameResult);
				}
				
			}
			catch (Exception e)
			{
				sResult = "ERR";
				string sErr = e.ToString();
				if (sErr.IndexOf("\r") > 0) sErr = sErr.Substring(0, sErr.IndexOf("\r") - 1);
				if (sErr.IndexOf(" ") > 0) sErr = sErr.Substring(0, sErr.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sErr, fNameResult);
				
				// Faults are matched by the same exact message text as in the other versions.
				if (e.Message == "fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo")
				{
					string soapError = ((System.Web.Services.Protocols.SoapException)e).Detail.InnerText;
					
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + soapError, fNameResult);

				}
				else
				{
					// When the exception wraps another one, the inner message replaces the outer
					// one. The proxy URL is then appended in parentheses, so the log shows which
					// endpoint failed.
					string RemonteErr = e.Message;
					if (e.InnerException != null) RemonteErr = e.InnerException.Message;
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + RemonteErr
					                 +" ("
					                 +proxyHAB.Url
					                 +")", fNameResult);
				}
			}
			
			// Written once at the end, whichever branch ran.
			CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameResult);
			return sResult;	
		}
		#endregion		
		
		#region Habilitation10
		/// <summary>
		/// Same flow for the 10.0 proxy types.
		/// </summary>
		static private string execHabilitation100(string fNameResult)
		{
			//=== Requete
			PmsEdiCdc.WebReference100.tDEM tdemHAB = new PmsEdiCdc.WebReference100.tDEM();
			
			//=== Réponse
			PmsEdiCdc.WebReference100.tMSG tmsgHAB = new PmsEdiCdc.WebReference100.tMSG();
			
			//=== Service
			PmsEdiCdc.WebReference100.bHabilitationBind proxyHAB = new PmsEdiCdc.WebReference100.bHabilitationBind();
			proxyHAB.ENTETE = new PmsEdiCdc.WebReference100.tENTETE();
			InitEntete100(proxyHAB.ENTETE);
			
			//===
			int i;
			string sResult = "";
			
			proxyHAB.Url = sUrlHAB;
			
			//===
			tdemHAB.INFODEM = new PmsEdiCdc.WebReference100.tDEMINFODEM();
			tdemHAB.INFODEM.TYPEDEM = PmsEdiCdc.WebReference100.tDEMINFODEMTYPEDEM.HAB;
			// Item10 is the same identifier member used by every version.
			tdemHAB.INFODEM.IDDEM = PmsEdiCdc.WebReference100.tDEMINFODEMIDDEM.Item10; 
			tdemHAB.REFDEM = new PmsEdiCdc.WebReference100.tDEMCLEDEM[0];

			//===
			XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference100.tDEM));
			string fname = fNameResult;
			if (fname.ToUpper().EndsWith(".TXT")) fname = fname.Substring(0, fname.Length-4);
			fname = fname + ".xml";
			Stream stream = new FileStream(fname, FileMode.Create);
			XmlWriter writer = new XmlTextWriter(stream, new System.Text.UTF8Encoding());
			serializer.Serialize(writer, tdemHAB);
			// The writer is closed before the call, so the request copy is complete even if the
			// service fails.
			writer.Close();
			
			try
			{
				//=== Execution du WebService
				tmsgHAB = proxyHAB.oHabilitation(tdemHAB);
			
				//===
				if (tmsgHAB.INFOMSG.Length > 0) 
				{
					sResult = "OK";
					string msgTypeMsg = tmsgHAB.INFOMSG[0].TYPEMSG.ToString();
					CGlobal.WriteIni("MSG", "TYPEMSG", msgTypeMsg, fNameResult);
					CGlobal.WriteIni("MSG", "IDMSG", tmsgHAB.INFOMSG[0].IDMSG, fNameResult);
					CGlobal.WriteIni("MSG", "LIBMSG", tmsgHAB.INFOMSG[0].LIBMSG + " - " + tmsgHAB.INFOMSG[0].CPLMSG, fNameResult);

					for (i=0; i<tmsgHAB.REFMSG.Length; i++) 
					{
						if (tmsgHAB.REFMSG[i].VCLEMSG.Chaine != null)
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Chaine, fNameResult);
						}
						else
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Entier.ToString(), fNameResult);
						}
					}
				
				}
				else
				{
					sResult = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : Le message retourné par HAB est vide", fNameResult);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameResult);
				}
				
			}
			catch (Exception e)
			{
				sResult = "ERR";
				string sErr = e.ToString();
				if (sErr.IndexOf("\r") > 0) sErr = sErr.Substring(0, sErr.IndexOf("\r") - 1);
				if (sErr.IndexOf(" ") > 0) sErr = sErr.Substring(0, sErr.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sErr, fNameResult);
				
				// The fault branch is the same as in the other versions.
				if (e.Message == "fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo")
				{
					string soapError = ((System.Web.Services.Protocols.SoapException)e).Detail.InnerText;
					
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + soapError, fNameResult);

				}
				else
				{
					// Non-fault errors keep only the outer message, followed by the proxy URL in
					// parentheses. Any inner exception is not shown.
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + e.Message
					                 +" ("
					                 +proxyHAB.Url
					                 +")", fNameResult);

				}
			}
			
			// The result key is written in both the success and the error path.
			CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameResult);
			return sResult;	
		}
		#endregion		
		
		#region Habilitation11
		/// <summary>
		/// Same flow for 11.0. From this version on, the request enums are the standalone tTYPEDEM
		/// and tIDDEM types rather than types nested under tDEMINFODEM.
		/// </summary>
		static private string execHabilitation11(string fNameResult)
		{
			//=== Requete
			PmsEdiCdc.WebReference11.tDEM tdemHAB = new PmsEdiCdc.WebReference11.tDEM();
			
			//=== Réponse
			PmsEdiCdc.WebReference11.tMSG tmsgHAB = new PmsEdiCdc.WebReference11.tMSG();
			
			//=== Service
			PmsEdiCdc.WebReference11.bHabilitationBind proxyHAB = new PmsEdiCdc.WebReference11.bHabilitationBind();
			proxyHAB.ENTETE = new PmsEdiCdc.WebReference11.tENTETE();
			InitEntete11(proxyHAB.ENTETE);
			
			//===
			int i;
			string sResult = "";
			
			proxyHAB.Url = sUrlHAB;
			
			//===
			tdemHAB.INFODEM = new PmsEdiCdc.WebReference11.tDEMINFODEM();
			// Only the enum type names change. The values HAB and Item10 match the earlier
			// versions.
			tdemHAB.INFODEM.TYPEDEM = PmsEdiCdc.WebReference11.tTYPEDEM.HAB;
			tdemHAB.INFODEM.IDDEM = PmsEdiCdc.WebReference11.tIDDEM.Item10;
			tdemHAB.REFDEM = new PmsEdiCdc.WebReference11.tDEMCLEDEM[0];

			//===
			XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference11.tDEM));
			string fname = fNameResult;
			if (fname.ToUpper().EndsWith(".TXT")) fname = fname.Substring(0, fname.Length-4);
			fname = fname + ".xml";
			Stream stream = new FileStream(fname, FileMode.Create);
			XmlWriter writer = new XmlTextWriter(stream, new System.Text.UTF8Encoding());
			serializer.Serialize(writer, tdemHAB);
			writer.Close();
			
			try
			{
				
				//=== Execution du WebService
				tmsgHAB = proxyHAB.oHabilitation(tdemHAB);
			
				//===
				if (tmsgHAB.INFOMSG.Length > 0) 
				{
					sResult = "OK";
					string msgTypeMsg = tmsgHAB.INFOMSG[0].TYPEMSG.ToString();
					CGlobal.WriteIni("MSG", "TYPEMSG", msgTypeMsg, fNameResult);
					CGlobal.WriteIni("MSG", "IDMSG", tmsgHAB.INFOMSG[0].IDMSG, fNameResult);
					CGlobal.WriteIni("MSG", "LIBMSG", tmsgHAB.INFOMSG[0].LIBMSG + " - " + tmsgHAB.INFOMSG[0].CPLMSG, fNameResult);

					for (i=0; i<tmsgHAB.REFMSG.Length; i++) 
					{
						if (tmsgHAB.REFMSG[i].VCLEMSG.Chaine != null)
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Chaine, fNameResult);
						}
						else
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Entier.ToString(), fNameResult);
						}
					}
				
				}
				else
				{
					sResult = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : Le message retourné par HAB est vide", fNameResult);
					// An empty reply records the program name as ERRCLASS, as in the other
					// versions.
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameResult);
				}
				
			}
			catch (Exception e)
			{
				sResult = "ERR";
				string sErr = e.ToString();
				if (sErr.IndexOf("\r") > 0) sErr = sErr.Substring(0, sErr.IndexOf("\r") - 1);
				if (sErr.IndexOf(" ") > 0) sErr = sErr.Substring(0, sErr.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sErr, fNameResult);
				
				if (e.Message == "fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo")
				{
					string soapError = ((System.Web.Services.Protocols.SoapException)e).Detail.InnerText;
					
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + soapError, fNameResult);

				}
				else
				{
					// Other exceptions first try the SOAP detail text. If the exception is not a
					// SoapException (InvalidCastException) or has no Detail
					// (NullReferenceException), the inner catch keeps e.Message. It then appends
					// the inner exception's message after a space when there is one.
					string RemonteErr = e.Message;
					try 
					{
					RemonteErr = ((System.Web.Services.Protocols.SoapException)e).Detail.InnerText;
					}
					catch
					{
						if (e.InnerException != null) RemonteErr += " " + e.InnerException.Message;
					}
					
					// The proxy URL is appended in parentheses, as in 9.0 and 10.0.
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + RemonteErr
					                 +" ("
					                 +proxyHAB.Url
					                 +")", fNameResult);
				}
			}
			
			CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameResult);
			return sResult;	
		}
		#endregion

		#region Habilitation115
		/// <summary>
		/// Same as the 11.0 method with the 11.5 proxy types, including the fallback chain for
		/// error text.
		/// </summary>
		static private string execHabilitation115(string fNameResult)
		{
			//=== Requete
			PmsEdiCdc.WebReference115.tDEM tdemHAB = new PmsEdiCdc.WebReference115.tDEM();
			
			//=== Réponse
			PmsEdiCdc.WebReference115.tMSG tmsgHAB = new PmsEdiCdc.WebReference115.tMSG();
			
			//=== Service
			PmsEdiCdc.WebReference115.bHabilitationBind proxyHAB = new PmsEdiCdc.WebReference115.bHabilitationBind();
			proxyHAB.ENTETE = new PmsEdiCdc.WebReference115.tENTETE();
			InitEntete115(proxyHAB.ENTETE);
			
			//===
			int i;
			string sResult = "";
			
			proxyHAB.Url = sUrlHAB;
			
			//===
			tdemHAB.INFODEM = new PmsEdiCdc.WebReference115.tDEMINFODEM();
			// Uses the standalone enums introduced in 11.0.
			tdemHAB.INFODEM.TYPEDEM = PmsEdiCdc.WebReference115.tTYPEDEM.HAB;
			tdemHAB.INFODEM.IDDEM = PmsEdiCdc.WebReference115.tIDDEM.Item10;
			tdemHAB.REFDEM = new PmsEdiCdc.WebReference115.tDEMCLEDEM[0];

			//===
			XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference115.tDEM));
			string fname = fNameResult;
			if (fname.ToUpper().EndsWith(".TXT")) fname = fname.Substring(0, fname.Length-4);
			fname = fname + ".xml";
			Stream stream = new FileStream(fname, FileMode.Create);
			XmlWriter writer = new XmlTextWriter(stream, new System.Text.UTF8Encoding());
			serializer.Serialize(writer, tdemHAB);
			writer.Close();
			
			try
			{
				
				//=== Execution du WebService
				tmsgHAB = proxyHAB.oHabilitation(tdemHAB);
			
				//===
				if (tmsgHAB.INFOMSG.Length > 0) 
				{
					sResult = "OK";
					string msgTypeMsg = tmsgHAB.INFOMSG[0].TYPEMSG.ToString();
					CGlobal.WriteIni("MSG", "TYPEMSG", msgTypeMsg, fNameResult);
					CGlobal.WriteIni("MSG", "IDMSG", tmsgHAB.INFOMSG[0].IDMSG, fNameResult);
					CGlobal.WriteIni("MSG", "LIBMSG", tmsgHAB.INFOMSG[0].LIBMSG + " - " + tmsgHAB.INFOMSG[0].CPLMSG, fNameResult);

					for (i=0; i<tmsgHAB.REFMSG.Length; i++) 
					{
						if (tmsgHAB.REFMSG[i].VCLEMSG.Chaine != null)
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Chaine, fNameResult);
						}
						else
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Entier.ToString(), fNameResult);
						}
					}
				
				}
				else
				{
					sResult = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : Le message retourné par HAB est vide", fNameResult);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameResult);
				}
				
			}
			catch (Exception e)
			{
				sResult = "ERR";
				string sErr = e.ToString();
				if (sErr.IndexOf("\r") > 0) sErr = sErr.Substring(0, sErr.IndexOf("\r") - 1);
				if (sErr.IndexOf(" ") > 0) sErr = sErr.Substring(0, sErr.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sErr, fNameResult);
				
				if (e.Message == "fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo")
				{
					string soapError = ((System.Web.Services.Protocols.SoapException)e).Detail.InnerText;
					
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + soapError, fNameResult);

				}
				else
				{
					// Same fallback: SOAP detail text first, then the message plus any inner
					// message.
					string RemonteErr = e.Message;
					try 
					{
					RemonteErr = ((System.Web.Services.Protocols.SoapException)e).Detail.InnerText;
					}
					catch
					{
						if (e.InnerException != null) RemonteErr += " " + e.InnerException.Message;
					}
					
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + RemonteErr
					                 +" ("
					                 +proxyHAB.Url
					                 +")", fNameResult);
				}
			}
			
			// The outcome key is written before returning on every handled path.
			CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameResult);
			return sResult;	
		}
		#endregion

		#region Habilitation120
		/// <summary>
		/// Same as the 11.0 method with the 12.0 proxy types.
		/// </summary>
		static private string execHabilitation120(string fNameResult)
		{
			//=== Requete
			PmsEdiCdc.WebReference120.tDEM tdemHAB = new PmsEdiCdc.WebReference120.tDEM();
			
			//=== Réponse
			PmsEdiCdc.WebReference120.tMSG tmsgHAB = new PmsEdiCdc.WebReference120.tMSG();
			
			//=== Service
			PmsEdiCdc.WebReference120.bHabilitationBind proxyHAB = new PmsEdiCdc.WebReference120.bHabilitationBind();
			proxyHAB.ENTETE = new PmsEdiCdc.WebReference120.tENTETE();
			InitEntete120(proxyHAB.ENTETE);
			
			//===
			int i;
			string sResult = "";
			
			proxyHAB.Url = sUrlHAB;
			
			//===
			tdemHAB.INFODEM = new PmsEdiCdc.WebReference120.tDEMINFODEM();
			tdemHAB.INFODEM.TYPEDEM = PmsEdiCdc.WebReference120.tTYPEDEM.HAB;
			// Same identifier member Item10 as every earlier version.
			tdemHAB.INFODEM.IDDEM = PmsEdiCdc.WebReference120.tIDDEM.Item10;
			tdemHAB.REFDEM = new PmsEdiCdc.WebReference120.tDEMCLEDEM[0];

			//===
			XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference120.tDEM));
			string fname = fNameResult;
			if (fname.ToUpper().EndsWith(".TXT")) fname = fname.Substring(0, fname.Length-4);
			fname = fname + ".xml";
			Stream stream = new FileStream(fname, FileMode.Create);
			XmlWriter writer = new XmlTextWriter(stream, new System.Text.UTF8Encoding());
			serializer.Serialize(writer, tdemHAB);
			writer.Close();
			
			try
			{
				
				//=== Execution du WebService
				tmsgHAB = proxyHAB.oHabilitation(tdemHAB);
			
				//===
				if (tmsgHAB.INFOMSG.Length > 0) 
				{
					sResult = "OK";
					string msgTypeMsg = tmsgHAB.INFOMSG[0].TYPEMSG.ToString();
					CGlobal.WriteIni("MSG", "TYPEMSG", msgTypeMsg, fNameResult);
					CGlobal.WriteIni("MSG", "IDMSG", tmsgHAB.INFOMSG[0].IDMSG, fNameResult);
					CGlobal.WriteIni("MSG", "LIBMSG", tmsgHAB.INFOMSG[0].LIBMSG + " - " + tmsgHAB.INFOMSG[0].CPLMSG, fNameResult);

					for (i=0; i<tmsgHAB.REFMSG.Length; i++) 
					{
						if (tmsgHAB.REFMSG[i].VCLEMSG.Chaine != null)
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Chaine, fNameResult);
						}
						else
						{
							CGlobal.WriteIni(msgTypeMsg, tmsgHAB.REFMSG[i].NOMCLEMSG.ToString(), tmsgHAB.REFMSG[i].VCLEMSG.Entier.ToString(), fNameResult);
						}
					}
				
				}
				else
				{
					sResult = "ERR";
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : Le message retourné par HAB est vide", fNameResult);
					CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameResult);
				}
				
			}
			catch (Exception e)
			{
				sResult = "ERR";
				string sErr = e.ToString();
				if (sErr.IndexOf("\r") > 0) sErr = sErr.Substring(0, sErr.IndexOf("\r") - 1);
				if (sErr.IndexOf(" ") > 0) sErr = sErr.Substring(0, sErr.IndexOf(" ") - 1);
				CGlobal.WriteIni("EXE", "ERRCLASS", sErr, fNameResult);
				
				if (e.Message == "fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo")
				{
					string soapError = ((System.Web.Services.Protocols.SoapException)e).Detail.InnerText;
					
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + soapError, fNameResult);

				}
				else
				{
					// Same fallback chain for non-fault errors as in 11.0 and 11.5.
					string RemonteErr = e.Message;
					try 
					{
					RemonteErr = ((System.Web.Services.Protocols.SoapException)e).Detail.InnerText;
					}
					catch
					{
						if (e.InnerException != null) RemonteErr += " " + e.InnerException.Message;
					}
					
					CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + RemonteErr
					                 +" ("
					                 +proxyHAB.Url
					                 +")", fNameResult);
				}
			}
			
			// EXERESULT always matches the returned string.
			CGlobal.WriteIni("EXE", "EXERESULT", sResult, fNameResult);
			return sResult;	
		}
		#endregion
		
		#endregion
		
		/// <summary>
		/// Routes a validation request to the method for the configured version. sCodeOp and the
		/// text file path are passed through unchanged.
		/// </summary>
		static private string execValidation(string sCodeOp, string fNameTxt)
		{
			string result="";

			// The match is exact. A value such as "12" or "12.00" matches no case, so no method
			// runs.
			switch (sVersionCDC)
			{
				case "8.4": 	result = execValidation84(sCodeOp, fNameTxt);	break;
				case "8.5": 	result = execValidation85(sCodeOp, fNameTxt);	break;
				case "9.0": 	result = execValidation90(sCodeOp, fNameTxt);	break;
				case "10.0":	result = execValidation100(sCodeOp, fNameTxt);	break;
				case "11.0":	result = execValidation11(sCodeOp, fNameTxt);	break;
				case "11.5":	result = execValidation115(sCodeOp, fNameTxt);	break;
				case "12.0":	result = execValidation120(sCodeOp, fNameTxt);	break;
			}
			
			// An unknown version returns an empty string instead of "OK" or "ERR", and nothing is
			// written to the file here.
			return result;
		}

	}
}
