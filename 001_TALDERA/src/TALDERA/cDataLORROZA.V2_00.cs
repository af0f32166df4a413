/*
 * Copies one office's annual declaration values from a cDataPMS source into the _dap object tree,
 * block by block: header and office identity, activity and staff counts, the per-notary share and
 * earnings tables, fee breakdowns, then balance sheet and income statement. Nearly every value is
 * fetched by a field code through GetFieldValueOnCodeChampXML and passed through one converter
 * (stringToDapDate, stringToDapInt, strinToPhoneNumber or global.StringToDecimal) before it is
 * assigned. The notary tables are sized from counter variables read with GetVarValue and addressed
 * with 1-based indexed keys. Totals and subtotals are copied from the source as given and never
 * recomputed. A few optional amounts are set, together with their Specified flag, only when they
 * are non-zero.
 */
using System;
using System.Collections.Generic;   // Pour liste d'objets  
using System.Data;
using System.Windows.Forms;
namespace TALDERA
{
	public partial class cDataLORROZA
	{

		/// <summary>
		/// Fills _dap from data in one pass. _dap must already hold an object, because only its
		/// members are assigned here. Every nested block (dap, bilan, resultatprofessionnel and
		/// everything below them) is created anew before its fields are set, so a second call
		/// replaces earlier content rather than merging with it. Optional values not set in this
		/// call keep their defaults. Failures in the closing-date cut and in the office-type and
		/// tax-regime enum parses propagate to the caller; failures in the notary status values are
		/// ignored.
		/// </summary>
		private void SetData_v2_00(cDataPMS data)
		{
			// The period start, closing and extraction dates all go through the same
			// stringToDapDate conversion.
			_dap.datedebutperiode = stringToDapDate(data.GetFieldValueOnCodeChampXML("datedebutperiode"));
			string sValDate_Cloture;

			// The closing date is converted once and kept in a local because it feeds both the
			// calendar year and dateclotureperiode.
			sValDate_Cloture = stringToDapDate(data.GetFieldValueOnCodeChampXML("dateclotureperiode"));
			// The calendar year is cut from characters 6 to 9 of the converted closing date, so
			// that string must be at least 10 characters long or Substring throws. For example, if
			// the converted value reads 31/12/2011, the year becomes 2011.
			_dap.anneecivile=sValDate_Cloture.Substring(6,4);

			_dap.dateclotureperiode = sValDate_Cloture;
			_dap.dateextraction = stringToDapDate(data.GetFieldValueOnCodeChampXML("dateextraction"));

			// statutdapSpecified is always set, so the status always counts as present; only the
			// choice of value below depends on the source.
			_dap.statutdapSpecified = true;

			// Only the exact, case-sensitive text PROVISOIRE gives status P. Any other value,
			// including an empty or null field, gives D.
			if (data.GetFieldValue("office_statutdap") == "PROVISOIRE")  _dap.statutdap = PELRAZO.Statut_Dap_Type.P;
			else _dap.statutdap = PELRAZO.Statut_Dap_Type.D;

			// The root id is a fixed literal that does not depend on the source data.
			_dap.id = "DonneesOFFICE";
			// Each container is created here before its members are assigned. Creating the same
			// container again later would discard the values already set on it.
			_dap.dap = new PELRAZO.dap();
			_dap.dap.volet1 = new PELRAZO.volet1();
			_dap.dap.volet1.cadrea = new PELRAZO.cadrea();
			// codecsn and codecrpcen are copied as raw text, without conversion.
			_dap.dap.volet1.cadrea.codecsn = data.GetFieldValueOnCodeChampXML("codecsn");
			_dap.dap.volet1.cadrea.codecrpcen = data.GetFieldValueOnCodeChampXML("codecrpcen");
			_dap.dap.volet1.cadrea.nomtitulaireoffice = data.GetFieldValueOnCodeChampXML("nomtitulaireoffice");

			// The office name comes from two lookups: the first line by field code, and the second
			// by GetFieldValue with the key raisonSociale_ligne2.
			string raisonsocialeoudenomination = data.GetFieldValueOnCodeChampXML("raisonsocialeoudenomination");
			string raisonsocialeoudenomination_2 = data.GetFieldValue("raisonSociale_ligne2");

			_dap.dap.volet1.cadrea.raisonsocialeoudenomination = raisonsocialeoudenomination;
			// The second name line is stored in entreebatimentimmeubleresidencezi; it is not
			// appended to raisonsocialeoudenomination.
			_dap.dap.volet1.cadrea.entreebatimentimmeubleresidencezi = raisonsocialeoudenomination_2;

			
			_dap.dap.volet1.cadrea.numeroetlibellelavoie = data.GetFieldValueOnCodeChampXML("numeroetlibellelavoie");		
			// codepostalcadreA holds the postal code and the siege_loc value joined by one space.
			// The space is kept even when either part is empty: 75008 with an empty locality gives
			// 75008 followed by a space.
			_dap.dap.volet1.cadrea.codepostalcadreA=data.GetFieldValueOnCodeChampXML("codepostalcadreA")+ " "+data.GetFieldValue("siege_loc");
			
			string sNoSiret;
			// The full SIRET is stored unchanged, and the SIREN is derived from it below.
			sNoSiret=data.GetFieldValueOnCodeChampXML("nosiretoffice");
			_dap.dap.volet1.cadrea.nosiretoffice = sNoSiret;
			// The SIREN is the first nine characters of the SIRET, so 12345678900017 gives
			// 123456789. A value shorter than nine characters leaves nosirenoffice unset.
			if (sNoSiret.Length >= 9) _dap.dap.volet1.cadrea.nosirenoffice = sNoSiret.Substring(0, 9);		

			
			 
			// The phone and fax numbers both go through strinToPhoneNumber before they are stored.
			_dap.dap.volet1.cadrea.notelephone = strinToPhoneNumber(data.GetFieldValueOnCodeChampXML("notelephone"));		
			_dap.dap.volet1.cadrea.notelecopie= strinToPhoneNumber (data.GetFieldValueOnCodeChampXML("notelecopie"));		
	
			_dap.dap.volet1.cadrea.adressecourrielreferentdapoffice = data.GetFieldValueOnCodeChampXML("adressecourrielreferentdapoffice");		
		
			// Block B holds the activity counts, the office type, the tax regime and the capital
			// share count.
			_dap.dap.volet1.cadreb = new PELRAZO.cadreb();
			// Counts are parsed as decimal, cast to int and stored as text. The cast truncates
			// toward zero, so 12.7 becomes 12 and -3.9 becomes -3. A value beyond the int range
			// throws OverflowException.
			_dap.dap.volet1.cadreb.nombredactesaurepertoire = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredactesaurepertoire"))).ToString();
			_dap.dap.volet1.cadreb.nombredeclarationssuccession = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredeclarationssuccession"))).ToString();

			// All spaces are removed from the office type text, which must then match a
			// Type_Office_Type member name exactly, including case. An unmatched, empty or null
			// value makes Enum.Parse throw, and this stops the whole fill.
			_dap.dap.volet1.cadreb.typedoffice = (PELRAZO.Type_Office_Type)Enum.Parse(typeof(PELRAZO.Type_Office_Type), data.GetFieldValueOnCodeChampXML("typedoffice").Replace(" ", ""));

			// The number of offices is written only when it is positive after truncation to int.
			// For zero, negative or unparsed values, nombredofficeslasdn keeps its default. The
			// source field is read and converted twice: once for the test and once for the value.
			if (((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredofficeslasdn"))) > 0)
				_dap.dap.volet1.cadreb.nombredofficeslasdn = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nombredofficeslasdn"))).ToString();

			// Unlike the office type, the tax regime text is parsed without removing spaces, so it
			// must match a regimefiscal member name exactly as given. A mismatch throws.
			_dap.dap.volet1.cadreb.regimefiscal = (PELRAZO.regimefiscal)Enum.Parse(typeof(PELRAZO.regimefiscal), data.GetFieldValueOnCodeChampXML("regimefiscal"));
			
			
			// The share count of the company's capital follows the same decimal, truncate and text
			// path as the counts above.
			_dap.dap.volet1.cadreb.nbpartsactioncapitalsocialsociete = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("nbpartsactioncapitalsocialsociete"))).ToString();

			// Block C holds the staff counts. Each headcount goes through stringToDapInt, so the
			// way that method handles empty or invalid text decides what lands in the declaration.
			_dap.dap.volet1.cadrec = new PELRAZO.cadrec();
			_dap.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries = new PELRAZO.nombresnotaireshorsnotairessalaries();
			// horsnotairessalaries and its dontnotairesassociesenindustrieseulement part share one
			// container, created just above.
			_dap.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries.horsnotairessalaries = stringToDapInt(data.GetFieldValueOnCodeChampXML("horsnotairessalaries"));
			_dap.dap.volet1.cadrec.nombresnotaireshorsnotairessalaries.dontnotairesassociesenindustrieseulement = stringToDapInt(data.GetFieldValueOnCodeChampXML("dontnotairesassociesenindustrieseulement"));
			_dap.dap.volet1.cadrec.nombrenotairessalariesnonassocies = stringToDapInt(data.GetFieldValueOnCodeChampXML("nombrenotairessalariesnonassocies"));
			_dap.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode = new PELRAZO.effectifdeclarecrpcenaladatefinperiode();
			// effectif and encdd share one container, created just before them.
			_dap.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode.effectif = stringToDapInt(data.GetFieldValueOnCodeChampXML("effectif"));
			_dap.dap.volet1.cadrec.effectifdeclarecrpcenaladatefinperiode.encdd = stringToDapInt(data.GetFieldValueOnCodeChampXML("encdd"));
			// Each staff category comes as a pair of counts, one full-time and one part-time.
			_dap.dap.volet1.cadrec.notsalariestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notsalariestpsplein"));
			_dap.dap.volet1.cadrec.notsalariestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notsalariestpspartiel"));
			_dap.dap.volet1.cadrec.notassistanttpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notassistanttpsplein"));
			_dap.dap.volet1.cadrec.notassistanttpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notassistanttpspartiel"));
			_dap.dap.volet1.cadrec.notstagiairestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("notstagiairestpsplein"));
			_dap.dap.volet1.cadrec.notstagiairestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("notstagiairestpspartiel"));
			_dap.dap.volet1.cadrec.autrescadrestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrescadrestpsplein"));
			_dap.dap.volet1.cadrec.autrescadrestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrescadrestpspartiel"));
			_dap.dap.volet1.cadrec.autrestechnicienstpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrestechnicienstpsplein"));
			_dap.dap.volet1.cadrec.autrestechnicienstpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("autrestechnicienstpspartiel"));
			_dap.dap.volet1.cadrec.employestpsplein = stringToDapInt(data.GetFieldValueOnCodeChampXML("employestpsplein"));
			_dap.dap.volet1.cadrec.employestpspartiel = stringToDapInt(data.GetFieldValueOnCodeChampXML("employestpspartiel"));
			// This is the only staff figure read with GetFieldValue, under the key
			// autre_plein_partiel, instead of by field code.
			_dap.dap.volet1.cadrec.autrespersonnesappointees = stringToDapInt(data.GetFieldValue("autre_plein_partiel"));
			// The full-time equivalent stays a decimal, so a fractional value such as 4.5 is kept
			// rather than truncated.
			_dap.dap.volet1.cadrec.equivalenttempspleinenfindexercice = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("equivalenttempspleinenfindexercice"));
			// The software name, version and receipt number are copied as plain text.
			_dap.dap.volet1.cadrec.nomlogiciel = data.GetFieldValueOnCodeChampXML("nomlogiciel");
			_dap.dap.volet1.cadrec.noversion = data.GetFieldValueOnCodeChampXML("noversion");
			_dap.dap.volet1.cadrec.norecepisselogicielcomptable = data.GetFieldValueOnCodeChampXML("norecepisselogicielcomptable");
			
			
			// The second part holds the per-notary tables D1 and D2, followed by their totals.
			_dap.dap.volet2 = new PELRAZO.volet2();

			// nNotaire and sMotCle are reused by both table loops; each loop sets them before use.
			Int32 nNotaire;
			string sMotCle;
			// The D1 row count comes from the variable nNotaireD1 via GetVarValue, not from a
			// field, and the array is sized to exactly that count. A count of zero gives an empty
			// table and skips the loop. A negative count makes the array creation throw.
			nNotaire = global.StringToLong(data.GetVarValue("nNotaireD1"));
			_dap.dap.volet2.cadred1 = new PELRAZO.notairesporteurspartsoudactionsclotureexercicecomptable[nNotaire];
			for (Int32 i = 0; i < nNotaire; i++)
			{

				// Source keys are 1-based while the array is 0-based. For i = 0 the prefix is
				// d1[1]., so the surname is read from d1[1].nom.
				sMotCle = "d1[" + (i + 1).ToString() + "].";
				// The array holds only nulls until each row object is created here, so this must
				// come before any field of the row is set.
				_dap.dap.volet2.cadred1[i] = new PELRAZO.notairesporteurspartsoudactionsclotureexercicecomptable();
				// references numbers the rows from 1 as text, matching the key index; the third
				// row gets 3.
				_dap.dap.volet2.cadred1[i].references = (i + 1).ToString();
				_dap.dap.volet2.cadred1[i].codenotaireinterneaucsnencoursexercice = data.GetFieldValueOnCodeChampXML(sMotCle + "codenotaireinterneaucsnencoursexercice");
				_dap.dap.volet2.cadred1[i].nom = data.GetFieldValueOnCodeChampXML(sMotCle + "nom");
				_dap.dap.volet2.cadred1[i].prenom = data.GetFieldValueOnCodeChampXML(sMotCle + "prenom");

				// Each notary's status count comes from its own variable (nStatut[1] for the first
				// row, nStatut[2] for the second) and sizes that notary's lesstatuts array. A zero
				// count gives an empty status list.
				Int32 nStatut = global.StringToLong(data.GetVarValue("nStatut[" + (i + 1).ToString() + "]"));

				_dap.dap.volet2.cadred1[i].lesstatuts = new PELRAZO.statut[nStatut];
				for (Int32 j = 0; j < nStatut; j++)
				{
					// Status keys nest inside the notary prefix. For i = 1 and j = 0, the end date
					// is read from d1[2].lesstatuts[1].datefin.
					string sMotCle2 = "lesstatuts[" + (j + 1).ToString() + "].";
					_dap.dap.volet2.cadred1[i].lesstatuts[j] = new PELRAZO.statut();
					_dap.dap.volet2.cadred1[i].lesstatuts[j].datedebutperiode = stringToDapDate(data.GetFieldValueOnCodeChampXML(sMotCle + sMotCle2 + "datedebutperiode"));
					_dap.dap.volet2.cadred1[i].lesstatuts[j].datefin = stringToDapDate(data.GetFieldValueOnCodeChampXML(sMotCle + sMotCle2 + "datefin"));
					// Spaces and commas are removed from the status text before it is matched to a
					// Statut_Type member name. Any failure, including a null or unmatched value,
					// is swallowed. In that case Value keeps the default it had when the statut
					// was created, and the two dates set above are still kept.
					try
					{
						_dap.dap.volet2.cadred1[i].lesstatuts[j].Value = (PELRAZO.Statut_Type)Enum.Parse(typeof(PELRAZO.Statut_Type), data.GetFieldValueOnCodeChampXML(sMotCle + sMotCle2 + "Value").Replace(" ", "").Replace(",", ""));
					}
					catch
					{ }
				}
				// The shares held in capital and in industry are both truncated to whole numbers
				// and stored as text.
				_dap.dap.volet2.cadred1[i].nbpartsoudactionsclotureexercicecomptablecapital = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "nbpartsoudactionsclotureexercicecomptablecapital"))).ToString();
				_dap.dap.volet2.cadred1[i].nbpartsoudactionsclotureexercicecomptableindustrie = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "nbpartsoudactionsclotureexercicecomptableindustrie"))).ToString();
				// Each row gets a fresh repartition object holding the notary's share of the
				// result and of the charges, all kept as decimals.
				_dap.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges = new PELRAZO.repartitiondesresultatsetcertainescharges();
				_dap.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.quotepartbeneficeouperte = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "quotepartbeneficeouperte"));
				_dap.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.cotisationssocialesnotaire = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "cotisationssocialesnotaire"));
				_dap.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.capitalremboursedanslannee = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "capitalremboursedanslannee"));
				_dap.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.interetsdesempruntsprofessionnelsassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "interetsdesempruntsprofessionnelsassocie"));
				_dap.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.beneficedistribuablealassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "beneficedistribuablealassocie"));
				_dap.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.remunerationnotaireassocieensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "remunerationnotaireassocieensel"));
				// The salaried notary's remuneration exists only in D1 rows; D2 rows have no such
				// field.
				_dap.dap.volet2.cadred1[i].repartitiondesresultatsetcertainescharges.remunerationnotairesalarie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "remunerationnotairesalarie"));

			}



			// The D2 table is built the same way, from the variable nNotaireD2 and keys prefixed
			// d2[n]. Its rows carry an address and a profession instead of statuses.
			nNotaire = global.StringToLong(data.GetVarValue("nNotaireD2"));
			_dap.dap.volet2.cadred2 = new PELRAZO.notairespasenexerciceaucourslannee[nNotaire];
			for (Int32 i = 0; i < nNotaire; i++)
			{
				sMotCle = "d2[" + (i + 1).ToString() + "].";
				_dap.dap.volet2.cadred2[i] = new PELRAZO.notairespasenexerciceaucourslannee();
				_dap.dap.volet2.cadred2[i].nom = data.GetFieldValueOnCodeChampXML(sMotCle + "nom");
				_dap.dap.volet2.cadred2[i].prenom = data.GetFieldValueOnCodeChampXML(sMotCle + "prenom");
				_dap.dap.volet2.cadred2[i].adresse = data.GetFieldValueOnCodeChampXML(sMotCle + "adresse");
				// The postal code is kept in a local because the department is also derived from
				// it below.
				string sVal = data.GetFieldValueOnCodeChampXML(sMotCle + "codepostal");
				_dap.dap.volet2.cadred2[i].codepostal = sVal;
				_dap.dap.volet2.cadred2[i].localite = data.GetFieldValueOnCodeChampXML(sMotCle + "localite");
				// The country and the department are derived together. A null country is treated
				// as empty. If the country is empty, or reads France in any case with surrounding
				// spaces, the stored country is empty and the department is the first two
				// characters of the postal code (empty if the code is shorter). Any other country
				// is kept as typed and gets department 99.
				string spays = data.GetFieldValueOnCodeChampXML(sMotCle + "pays");
				string sdep = "99";
				if (spays == null) spays = "";
				// For example, France with 75008 gives an empty country and department 75.
				// Belgique with 1000 gives Belgique and 99. An empty country with 2 as postal code
				// gives an empty department.
				if (spays.ToUpper().Trim() == "FRANCE" || spays == "")
				{
					spays = "";
					sdep = "";
					if (sVal != null && sVal.Length >= 2) sdep = sVal.Substring(0, 2);
				}
				// Because this check runs last, it overrides both a department taken from the
				// postal code and 99. Any address with an empty or null postal code, foreign or
				// not, therefore ends up with department 00.
				if (sVal == "" || sVal == null) sdep = "00";
				_dap.dap.volet2.cadred2[i].pays = spays;
				_dap.dap.volet2.cadred2[i].departement = sdep;
				_dap.dap.volet2.cadred2[i].profession = data.GetFieldValueOnCodeChampXML(sMotCle + "profession");
				_dap.dap.volet2.cadred2[i].codenotaireinterneaucsn = data.GetFieldValueOnCodeChampXML(sMotCle + "codenotaireinterneaucsn");
				// A D2 row holds a single share count, truncated to a whole number like the D1
				// counts.
				_dap.dap.volet2.cadred2[i].nombrepartsoudactionsclotureexercice = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "nombrepartsoudactionsclotureexercice"))).ToString();
				// D2 rows use their own repartition type, with the same result and charge fields
				// as D1 except the salaried remuneration.
				_dap.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges = new PELRAZO.notairespasenexerciceaucourslanneeRepartitiondesresultatsetcertainescharges();
				_dap.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.quotepartbeneficeouperte = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "quotepartbeneficeouperte"));
				_dap.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.cotisationssocialesnotaire = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "cotisationssocialesnotaire"));
				_dap.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.capitalremboursedanslannee = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "capitalremboursedanslannee"));
				_dap.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.interetsdesempruntsprofessionnelsassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "interetsdesempruntsprofessionnelsassocie"));
				_dap.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.beneficedistribuablealassocie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "beneficedistribuablealassocie"));
				_dap.dap.volet2.cadred2[i].repartitiondesresultatsetcertainescharges.remunerationnotaireassocieensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML(sMotCle + "remunerationnotaireassocieensel"));

			}

			// The totals for D1 and D2 are read from their own source fields and are not summed
			// from the rows built above. They match the rows only if the source keeps them
			// consistent.
			_dap.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2 = new PELRAZO.totalpourtouteslesreferencesdescadresd1etd2();
			// The total share count is truncated to int and stored as text, like the per-row
			// counts.
			_dap.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalnombrepartsoudactionsclotureexercice = ((int)global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalnombrepartsoudactionsclotureexercice"))).ToString();
			_dap.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldescotisationssocialesdesnotaires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldescotisationssocialesdesnotaires"));
			_dap.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalcapitalremboursedanslannee = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalcapitalremboursedanslannee"));
			_dap.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalbeneficedistribuableouperte = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalbeneficedistribuableouperte"));
			_dap.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesinteretsdesempruntsprofessionnelsdesassocies = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesinteretsdesempruntsprofessionnelsdesassocies"));
			_dap.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesremunerationsdesnotairesassociesensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairesassociesensel"));
			_dap.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totaldesremunerationsdesnotairessalaries = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesremunerationsdesnotairessalaries"));
			_dap.dap.volet2.totalpourtouteslesreferencesdescadresd1etd2.totalbeneficedistribuableauxassocies = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalbeneficedistribuableauxassocies"));

			// The third part holds the fee and tax breakdowns in blocks E to I. Each block's total
			// is read under a key prefixed by the block name, such as cadree.total or
			// cadref.total, because several blocks have a member named total.
			_dap.dap.volet3 = new PELRAZO.volet3();
			_dap.dap.volet3.cadree = new PELRAZO.cadree();
			_dap.dap.volet3.cadree.locauxinstallationsetagencements = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locauxinstallationsetagencements"));
			_dap.dap.volet3.cadree.mobiliermaterieletmaterielroulant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobiliermaterieletmaterielroulant"));
			_dap.dap.volet3.cadree.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadree.total"));
			_dap.dap.volet3.cadref = new PELRAZO.cadref();
			_dap.dap.volet3.cadref.emolumentsvente = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsvente"));
			_dap.dap.volet3.cadref.emolumentscredit = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentscredit"));
			_dap.dap.volet3.cadref.emolumentsdactesfamiliauxetsuccession = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsdactesfamiliauxetsuccession"));
			_dap.dap.volet3.cadref.emolumentssocietessoumisesapublicitefonciere = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentssocietessoumisesapublicitefonciere"));
			_dap.dap.volet3.cadref.emolumentsproportionnelsdivers = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsproportionnelsdivers"));
			_dap.dap.volet3.cadref.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadref.total"));
			// In block G most negotiation fees are optional: each is set, with its Specified flag,
			// only when it is non-zero. The negotiation total is always set.
			_dap.dap.volet3.cadreg = new PELRAZO.cadreg();


			// lRubrique is reused for each optional amount. A zero amount leaves both the value
			// and its Specified flag at their defaults, so a real zero is treated the same as a
			// missing amount.
			decimal lRubrique;
			lRubrique = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsnegociationdimmeubles"));
			if (lRubrique != 0)
			{
				_dap.dap.volet3.cadreg.emolumentsnegociationdimmeublesSpecified = true;
				_dap.dap.volet3.cadreg.emolumentsnegociationdimmeubles = lRubrique;
			}


			lRubrique = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsnegociationbaux"));
			if (lRubrique != 0)
			{
				_dap.dap.volet3.cadreg.emolumentsnegociationbauxSpecified = true;
				_dap.dap.volet3.cadreg.emolumentsnegociationbaux = lRubrique;
			}

			// The field code and the property names here contain accented letters, so the source
			// field code must match them character for character.
			lRubrique = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresémolumentsnégociation"));
			if (lRubrique != 0)
			{
				_dap.dap.volet3.cadreg.autresémolumentsnégociationSpecified = true;
				_dap.dap.volet3.cadreg.autresémolumentsnégociation = lRubrique;
			}


			// The negotiation total is always assigned, even when every component above was zero
			// and left unset.
			_dap.dap.volet3.cadreg.totalemolumentsnegociation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totalemolumentsnegociation"));

			// The transaction fee follows the same non-zero rule. It is read after the total and
			// has no effect on it here.
			lRubrique = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentstransaction"));
			if (lRubrique != 0)
			{
				_dap.dap.volet3.cadreg.emolumentstransactionSpecified = true;
				_dap.dap.volet3.cadreg.emolumentstransaction = lRubrique;
			}
			// Block H splits fees into article13 and article4 groups. Each group has a subtotal
			// read from the source, and the block total comes from cadreh.total. None of these are
			// summed here.
			_dap.dap.volet3.cadreh = new PELRAZO.cadreh();
			_dap.dap.volet3.cadreh.article13 = new PELRAZO.article13();
			// The article 13 lines come first, with their subtotal under soustotalart13.
			_dap.dap.volet3.cadreh.article13.negociationsecteurliberalise = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("negociationsecteurliberalise"));
			_dap.dap.volet3.cadreh.article13.ventefondcommerce = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ventefondcommerce"));
			_dap.dap.volet3.cadreh.article13.bauxsecteurliberalise = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("bauxsecteurliberalise"));
			_dap.dap.volet3.cadreh.article13.droitsspecifiquesdessocietes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitsspecifiquesdessocietes"));
			_dap.dap.volet3.cadreh.article13.soustotalart13 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustotalart13"));
			_dap.dap.volet3.cadreh.article4 = new PELRAZO.article4();
			// The article 4 lines follow, with their subtotal under soustotalart4.
			_dap.dap.volet3.cadreh.article4.droitsrecettesgerance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitsrecettesgerance"));
			_dap.dap.volet3.cadreh.article4.expertises = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("expertises"));
			_dap.dap.volet3.cadreh.article4.conseilpatrimonialconsultationanalyse = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("conseilpatrimonialconsultationanalyse"));
			_dap.dap.volet3.cadreh.article4.conseilauxassociationsetcollectivites = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("conseilauxassociationsetcollectivites"));
			_dap.dap.volet3.cadreh.article4.autresconseilsjuridiques = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresconseilsjuridiques"));
			_dap.dap.volet3.cadreh.article4.soustotalart4 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustotalart4"));
			_dap.dap.volet3.cadreh.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadreh.total"));
			_dap.dap.volet3.cadrei = new PELRAZO.cadrei();
			_dap.dap.volet3.cadrei.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement"));
			_dap.dap.volet3.cadrei.droitmutationentrevifs = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitmutationentrevifs"));
			_dap.dap.volet3.cadrei.droitssuccession = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("droitssuccession"));
			_dap.dap.volet3.cadrei.plusvalues = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("plusvalues"));
			_dap.dap.volet3.cadrei.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cadrei.total"));


			// Balance sheet assets: each line has gross, ammortis and net values, read from keys
			// named after the line plus .brut, .ammortis or .net. Net is taken as given, not
			// computed as gross minus ammortis.
			_dap.bilan = new PELRAZO.bilan();
			_dap.bilan.volet4 = new PELRAZO.volet4();
			_dap.bilan.volet4.actif = new PELRAZO.actif_type();
			_dap.bilan.volet4.actif.actifimmobilise = new PELRAZO.actifimmobilise();
			_dap.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele = new PELRAZO.capitalsouscritnonappele();
			// capitalsouscritnonappele is the first asset line, and its keys follow the naming
			// pattern used by every asset line.
			_dap.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.capitalsouscritnonappele.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritnonappele.net"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles = new PELRAZO.immobilisationsincorporelles();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationsincorporelles.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporelles.net"));
			// The seven tangible-asset lines share one container, which is created before any of
			// them.
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles = new PELRAZO.immobilisationscorporelles();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains = new PELRAZO.terrains();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.terrains.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("terrains.net"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions = new PELRAZO.constructions();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.constructions.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("constructions.net"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements = new PELRAZO.installationsagencementsamenagements();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.installationsagencementsamenagements.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("installationsagencementsamenagements.net"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport = new PELRAZO.materieltransport();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materieltransport.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materieltransport.net"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique = new PELRAZO.materielbureauetmaterielinformatique();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.materielbureauetmaterielinformatique.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("materielbureauetmaterielinformatique.net"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau = new PELRAZO.mobilierbureau();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.mobilierbureau.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("mobilierbureau.net"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours = new PELRAZO.immobilisationscorporellesencours();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationscorporelles.immobilisationscorporellesencours.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationscorporellesencours.net"));
			// Financial fixed assets form a single line directly under actifimmobilise, outside
			// the tangible-asset container.
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres = new PELRAZO.immobilisationfinancieres();
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.immobilisationfinancieres.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationfinancieres.net"));
			// The fixed-asset total is read under actifimmobilise.total.* and is not computed from
			// the lines above.
			_dap.bilan.volet4.actif.actifimmobilise.total = new PELRAZO.actifimmobiliseTotal();
			_dap.bilan.volet4.actif.actifimmobilise.total.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.brut"));
			_dap.bilan.volet4.actif.actifimmobilise.total.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.ammortis"));
			_dap.bilan.volet4.actif.actifimmobilise.total.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifimmobilise.total.net"));
			// Current assets and accruals nest two levels deep: receivables and cash each have
			// their own container inside actifcirculant.
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation = new PELRAZO.actifcirculantetcomptesregularisation();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant = new PELRAZO.actifcirculant();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours = new PELRAZO.stocksetencours();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.stocksetencours.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("stocksetencours.net"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes = new PELRAZO.avancesetacomptesversessurcommandes();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.avancesetacomptesversessurcommandes.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("avancesetacomptesversessurcommandes.net"));
			// Receivables group three lines under creances, each with the usual three values.
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances = new PELRAZO.creances();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches = new PELRAZO.creancesclientetcomptesrattaches();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesclientetcomptesrattaches.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesclientetcomptesrattaches.net"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation = new PELRAZO.creancesnotairesenconcoursetenparticipation();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.creancesnotairesenconcoursetenparticipation.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("creancesnotairesenconcoursetenparticipation.net"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances = new PELRAZO.autrescreances();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.creances.autrescreances.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autrescreances.net"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse = new PELRAZO.capitalsouscritappelenonverse();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.capitalsouscritappelenonverse.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitalsouscritappelenonverse.net"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement = new PELRAZO.valeursmobilieresplacement();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.valeursmobilieresplacement.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("valeursmobilieresplacement.net"));
			// Cash groups three lines under disponibilites, each with the usual three values.
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites = new PELRAZO.disponibilites();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises = new PELRAZO.etablissementsdepositairesautorises();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.etablissementsdepositairesautorises.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etablissementsdepositairesautorises.net"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers = new PELRAZO.fondsdetenuspourcomptetiers();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.fondsdetenuspourcomptetiers.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fondsdetenuspourcomptetiers.net"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites = new PELRAZO.autresdisponibilites();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.actifcirculant.disponibilites.autresdisponibilites.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdisponibilites.net"));
			// The accruals hold one line, chargesconstateesdavance, in their own container beside
			// actifcirculant.
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation = new PELRAZO.comptesregularisation();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance = new PELRAZO.chargesconstateesdavance();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.comptesregularisation.chargesconstateesdavance.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavance.net"));
			// The current-asset total uses keys prefixed
			// actifcirculantetcomptesregularisation.total, which keeps them apart from the
			// fixed-asset total.
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.total = new PELRAZO.actifcirculantetcomptesregularisationTotal();
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.brut"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.ammortis"));
			_dap.bilan.volet4.actif.actifcirculantetcomptesregularisation.total.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actifcirculantetcomptesregularisation.total.net"));
			// chargesarepartirsurplusieursexercices sits directly under actif, outside both asset
			// groups, and has the same three values.
			_dap.bilan.volet4.actif.chargesarepartirsurplusieursexercices = new PELRAZO.chargesarepartirsurplusieursexercices();
			_dap.bilan.volet4.actif.chargesarepartirsurplusieursexercices.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.brut"));
			_dap.bilan.volet4.actif.chargesarepartirsurplusieursexercices.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.ammortis"));
			_dap.bilan.volet4.actif.chargesarepartirsurplusieursexercices.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesarepartirsurplusieursexercices.net"));
			// The grand-total keys carry the actif. prefix so that they stay distinct from
			// passif.totalgeneral on the liabilities side.
			_dap.bilan.volet4.actif.totalgeneral = new PELRAZO.totalgeneral();
			_dap.bilan.volet4.actif.totalgeneral.brut = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.brut"));
			_dap.bilan.volet4.actif.totalgeneral.ammortis = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.ammortis"));
			_dap.bilan.volet4.actif.totalgeneral.net = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("actif.totalgeneral.net"));

			// lMontant serves the three optional asset amounts below and the optional gain or loss
			// in the income part. Each is set, with its Specified flag, only when it is non-zero.
			decimal lMontant;

			lMontant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsincorporellescorrespondantaudroitdepresentation"));
			if (lMontant != 0)
			{
				_dap.bilan.volet4.actif.immobilisationsincorporellescorrespondantaudroitdepresentationSpecified = true;
				_dap.bilan.volet4.actif.immobilisationsincorporellescorrespondantaudroitdepresentation = lMontant;
			}

			// Same non-zero rule as the previous optional amount.
			lMontant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("immobilisationsfinancieresamoinsdunan"));
			if (lMontant != 0)
			{
				_dap.bilan.volet4.actif.immobilisationsfinancieresamoinsdunanSpecified = true;
				_dap.bilan.volet4.actif.immobilisationsfinancieresamoinsdunan = lMontant;
			}

			lMontant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesconstateesdavanceaplusdunan"));
			if (lMontant != 0)
			{
				_dap.bilan.volet4.actif.chargesconstateesdavanceaplusdunanSpecified = true;
				_dap.bilan.volet4.actif.chargesconstateesdavanceaplusdunan = lMontant;
			}

			// Balance sheet liabilities: unlike the asset lines, each liability line is a single
			// decimal.
			_dap.bilan.volet5 = new PELRAZO.volet5();
			_dap.bilan.volet5.passif = new PELRAZO.passif();
			_dap.bilan.volet5.passif.capitauxpropres = new PELRAZO.capitauxpropres();
			_dap.bilan.volet5.passif.capitauxpropres.capital = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capital"));
			_dap.bilan.volet5.passif.capitauxpropres.primesdemissionfusiondapport = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("primesdemissionfusiondapport"));
			_dap.bilan.volet5.passif.capitauxpropres.ecartreevaluation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("ecartreevaluation"));
			// The reserves split into three amounts inside their own container.
			_dap.bilan.volet5.passif.capitauxpropres.reserves = new PELRAZO.reserves();
			_dap.bilan.volet5.passif.capitauxpropres.reserves.reserveslegales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reserveslegales"));
			_dap.bilan.volet5.passif.capitauxpropres.reserves.reservesstatutairesoucontractuelles = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reservesstatutairesoucontractuelles"));
			_dap.bilan.volet5.passif.capitauxpropres.reserves.autresreserves = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresreserves"));
			_dap.bilan.volet5.passif.capitauxpropres.reportanouveau = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reportanouveau"));
			_dap.bilan.volet5.passif.capitauxpropres.resultatlexercice = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatlexercice"));
			// The partners' account amount is negated before it is stored. A source value of 15000
			// becomes -15000, and a source value of -15000 becomes 15000.
			_dap.bilan.volet5.passif.capitauxpropres.comptesduoudesnotairesassocies = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("comptesduoudesnotairesassocies"));
			// The subtotal is read as given and is not affected by the negation above.
			_dap.bilan.volet5.passif.capitauxpropres.soustotal = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitauxpropres.soustotal"));
			_dap.bilan.volet5.passif.capitauxpropres.subventiondinvestissement = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("subventiondinvestissement"));
			_dap.bilan.volet5.passif.capitauxpropres.provisionsreglementees = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("provisionsreglementees"));
			_dap.bilan.volet5.passif.capitauxpropres.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("capitauxpropres.total"));
			_dap.bilan.volet5.passif.provisionspourrisquesetcharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("provisionspourrisquesetcharges"));
			// Debts and accruals: eight debt lines, one accrual line, and a total read under
			// dettesetcomptesderegularisation.total.
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation = new PELRAZO.dettesetcomptesderegularisation();
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.dettes = new PELRAZO.dettes();
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsetdettesaupresdesetablissementscredit = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsetdettesaupresdesetablissementscredit"));
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsaupresdesassocies = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsaupresdesassocies"));
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.empruntsetdettesfinancieresdivers = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("empruntsetdettesfinancieresdivers"));
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesfournisseursetcomptesrattaches = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesfournisseursetcomptesrattaches"));
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesfiscalesetsociales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesfiscalesetsociales"));
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettessurimmobilisationsetcomptesrattaches = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettessurimmobilisationsetcomptesrattaches"));
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.dettesnotairesenconcoursetenparticipation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesnotairesenconcoursetenparticipation"));
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.dettes.autresdettes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresdettes"));
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.comptesderegularisation = new PELRAZO.comptesderegularisation();
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.comptesderegularisation.produitsconstatesdavance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsconstatesdavance"));
			_dap.bilan.volet5.passif.dettesetcomptesderegularisation.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dettesetcomptesderegularisation.total"));
			// The liabilities grand total is read under passif.totalgeneral, kept apart from the
			// asset-side key.
			_dap.bilan.volet5.passif.totalgeneral = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("passif.totalgeneral"));
			// Income statement: volet6 holds operating income, volet7 operating charges, and
			// volet8 the financial, exceptional and final results.
			_dap.resultatprofessionnel = new PELRAZO.resultatprofessionnel();
			_dap.resultatprofessionnel.volet6 = new PELRAZO.volet6();
			_dap.resultatprofessionnel.volet6.produitexploitation = new PELRAZO.produitexploitation();
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise = new PELRAZO.emolumentsethonorairesnetsderemise();
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsfixesactes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsfixesactes"));
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsfixesformalites = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsfixesformalites"));
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsproportionnels = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsproportionnels"));
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.honoraires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("honoraires"));
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsacquisdesconfreres = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsacquisdesconfreres"));
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.produitsdesactivitesannexes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsdesactivitesannexes"));
			// The fees passed on to colleagues and the two kinds of discount are negated, so a
			// source value of 2000 becomes -2000. The block total below is copied unchanged.
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.emolumentsaquisauxconfreresouhonorairesretrocedes = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsaquisauxconfreresouhonorairesretrocedes"));
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.remisesemolumentsethonorairesauxprochesparentsetcollaborateurs = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remisesemolumentsethonorairesauxprochesparentsetcollaborateurs"));
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.autresremisesemolumentsethonorairesauxclients = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresremisesemolumentsethonorairesauxclients"));
			_dap.resultatprofessionnel.volet6.produitexploitation.emolumentsethonorairesnetsderemise.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("emolumentsethonorairesnetsderemise.total"));
			// The remaining operating income lines, and the total under produitexploitation.total,
			// are copied without any change of sign.
			_dap.resultatprofessionnel.volet6.produitexploitation.variationsdesstocksencours = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("variationsdesstocksencours"));
			_dap.resultatprofessionnel.volet6.produitexploitation.subventionsexploitation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("subventionsexploitation"));
			_dap.resultatprofessionnel.volet6.produitexploitation.autresproduitsgestioncourante = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresproduitsgestioncourante"));
			_dap.resultatprofessionnel.volet6.produitexploitation.reprisessuramortissementsetprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("reprisessuramortissementsetprovisions"));
			_dap.resultatprofessionnel.volet6.produitexploitation.transfertcharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("transfertcharges"));
			_dap.resultatprofessionnel.volet6.produitexploitation.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitexploitation.total"));
			_dap.resultatprofessionnel.volet7 = new PELRAZO.volet7();
			// Operating charges: purchases and external services, taxes, and remuneration, then
			// two single-value lines and a total.
			_dap.resultatprofessionnel.volet7.chargesdexploitation = new PELRAZO.chargesdexploitation();
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs = new PELRAZO.achatsetservicesexterieurs();
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.achatsetconsommations = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetconsommations"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.fournituresbureau = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fournituresbureau"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.soustraitance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("soustraitance"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.locationchargesimmobilieresetcreditbailimmobilier = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locationchargesimmobilieresetcreditbailimmobilier"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.locationmobiliereetleasing = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("locationmobiliereetleasing"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.entretienmaterielmobilieretmaintenance = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("entretienmaterielmobilieretmaintenance"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.primesdassurances = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("primesdassurances"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.etudesrecherchesetdocumentation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("etudesrecherchesetdocumentation"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.interimetpersonnelexterieuralentreprise = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("interimetpersonnelexterieuralentreprise"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.remunerationstiersethonoraires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationstiersethonoraires"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.voyagesetdeplacements = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("voyagesetdeplacements"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.missionsetreceptions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("missionsetreceptions"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.affranchissementetfraispostauxdivers = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("affranchissementetfraispostauxdivers"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.fraistelecommunication = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("fraistelecommunication"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.servicesbancairesetassimiles = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("servicesbancairesetassimiles"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.cotisationsprofessionnellesobligatoires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationsprofessionnellesobligatoires"));
			// This line is read under the prefixed key achatsetservicesexterieurs.autres. The
			// remuneration block's autres below uses the bare key autres.
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.autres = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetservicesexterieurs.autres"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.achatsetservicesexterieurs.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("achatsetservicesexterieurs.total"));
			// The taxes block has its total under impotsettaxes.total.
			_dap.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes = new PELRAZO.impotsettaxes();
			_dap.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.taxedapprentissage = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("taxedapprentissage"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.participationalaformationprofessionnellecontinue = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationalaformationprofessionnellecontinue"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.participationaleffortconstruction = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationaleffortconstruction"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.cet = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cet"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.autresimpotsettaxes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autresimpotsettaxes"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.impotsettaxes.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotsettaxes.total"));
			// Remuneration and social charges, with a total under remunerations.total.
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations = new PELRAZO.remunerations();
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationpersonnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationpersonnel"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationdesnotairessalaries = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairessalaries"));
			// This field code is also read into volet8.remunerationdesnotairesassociesensel, so
			// the same source value appears in both places.
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.remunerationdesnotairesassociesensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairesassociesensel"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.chargessocialespourlepersonnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargessocialespourlepersonnel"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.cotisationscrpcensuremolumentsethonoraires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationscrpcensuremolumentsethonoraires"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.cotisationssocialesdesnotaires = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("cotisationssocialesdesnotaires"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.retraite = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("retraite"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.maladie = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("maladie"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.allocationsfamiliales = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("allocationsfamiliales"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.csgdeductible = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("csgdeductible"));
			// This one is read under the unprefixed key autres.
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.autres = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autres"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.autreschargessocialesetpersonnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autreschargessocialesetpersonnel"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.remunerations.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerations.total"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.autreschargesdexploitation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("autreschargesdexploitation"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.dotationsauxamortissementsetauxprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("dotationsauxamortissementsetauxprovisions"));
			_dap.resultatprofessionnel.volet7.chargesdexploitation.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesdexploitation.total"));
			// The operating result is copied as given, not derived from the income and charge
			// totals.
			_dap.resultatprofessionnel.volet7.resultatdexploitation = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatdexploitation"));
			// The financial and exceptional blocks share the types Produit_Type and Charges_Type.
			// Their keys are therefore prefixed by block name, for example
			// produitsfinanciers.produits versus produitsexceptionnels.produits.
			_dap.resultatprofessionnel.volet8 = new PELRAZO.volet8();
			_dap.resultatprofessionnel.volet8.financiers = new PELRAZO.financiers();
			_dap.resultatprofessionnel.volet8.financiers.produitsfinanciers = new PELRAZO.Produit_Type();
			_dap.resultatprofessionnel.volet8.financiers.produitsfinanciers.produits = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.produits"));
			_dap.resultatprofessionnel.volet8.financiers.produitsfinanciers.reprisesuramortissementsetprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.reprisesuramortissementsetprovisions"));
			_dap.resultatprofessionnel.volet8.financiers.produitsfinanciers.transfertdecharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.transfertdecharges"));
			_dap.resultatprofessionnel.volet8.financiers.produitsfinanciers.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsfinanciers.total"));
			_dap.resultatprofessionnel.volet8.financiers.chargesfinancieres = new PELRAZO.Charges_Type();
			_dap.resultatprofessionnel.volet8.financiers.chargesfinancieres.charges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.charges"));
			_dap.resultatprofessionnel.volet8.financiers.chargesfinancieres.dotationsauxamortissementsetauxprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.dotationsauxamortissementsetauxprovisions"));
			_dap.resultatprofessionnel.volet8.financiers.chargesfinancieres.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesfinancieres.total"));
			// The financial result and the current income, charges and result are single values
			// copied as given.
			_dap.resultatprofessionnel.volet8.resultatfinancier = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatfinancier"));
			_dap.resultatprofessionnel.volet8.produitscourants = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitscourants"));
			_dap.resultatprofessionnel.volet8.chargescourantes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargescourantes"));
			_dap.resultatprofessionnel.volet8.resultatcourant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatcourant"));
			_dap.resultatprofessionnel.volet8.exceptionnels = new PELRAZO.exceptionnels();
			_dap.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels = new PELRAZO.Produit_Type();
			_dap.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.produits = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.produits"));
			_dap.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.reprisesuramortissementsetprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.reprisesuramortissementsetprovisions"));
			_dap.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.transfertdecharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.transfertdecharges"));
			_dap.resultatprofessionnel.volet8.exceptionnels.produitsexceptionnels.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("produitsexceptionnels.total"));
			_dap.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels = new PELRAZO.Charges_Type();
			_dap.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.charges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.charges"));
			_dap.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.dotationsauxamortissementsetauxprovisions = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.dotationsauxamortissementsetauxprovisions"));
			_dap.resultatprofessionnel.volet8.exceptionnels.chargesexceptionnels.total = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("chargesexceptionnels.total"));
			_dap.resultatprofessionnel.volet8.resultatexceptionnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatexceptionnel"));
			// participationdessalaries7 and impotssurlessocietes8 are read under keys of the same
			// names. They are separate from impotssurlessocietes further down.
			_dap.resultatprofessionnel.volet8.participationdessalaries7 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("participationdessalaries7"));
			_dap.resultatprofessionnel.volet8.impotssurlessocietes8 = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotssurlessocietes8"));
			// The year's overall products, charges and result are copied, not recomputed from the
			// blocks above.
			_dap.resultatprofessionnel.volet8.totaldesproduits = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldesproduits"));
			_dap.resultatprofessionnel.volet8.totaldescharges = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("totaldescharges"));
			_dap.resultatprofessionnel.volet8.resultatdelexercice = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatdelexercice"));
			// This field code is distinct from impotssurlessocietes8 above.
			_dap.resultatprofessionnel.volet8.impotssurlessocietes = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("impotssurlessocietes"));
			// This is the same source field as remunerations.remunerationdesnotairesassociesensel
			// in volet7.
			_dap.resultatprofessionnel.volet8.remunerationdesnotairesassociesensel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("remunerationdesnotairesassociesensel"));
			// The interest on the partners' professional loans is negated, so 1200 in the source
			// becomes -1200.
			_dap.resultatprofessionnel.volet8.interetsempruntsprofessionnelsdesassocies = -global.StringToDecimal(data.GetFieldValueOnCodeChampXML("interetsempruntsprofessionnelsdesassocies"));

			// The gain or loss on the office disposal is optional: it is set, with its Specified
			// flag, only when it is non-zero. A negative amount is kept and marked present.
			lMontant = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("plusvalueoumoinsvaluesurcessiondoffice"));
			if (lMontant != 0)
			{
				_dap.resultatprofessionnel.volet8.plusvalueoumoinsvaluesurcessiondofficeSpecified = true;
				_dap.resultatprofessionnel.volet8.plusvalueoumoinsvaluesurcessiondoffice = lMontant;
			}

			// The professional result is copied as given.
			_dap.resultatprofessionnel.volet8.resultatprofessionnel = global.StringToDecimal(data.GetFieldValueOnCodeChampXML("resultatprofessionnel"));
			// The free-text comments are copied without conversion.
			_dap.commentaires = data.GetFieldValueOnCodeChampXML("commentaires");
		}
	}
}
