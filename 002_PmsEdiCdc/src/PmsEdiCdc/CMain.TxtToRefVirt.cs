/*
 * Fills a transfer-reference object (tREFVIRT) from sections of the input file read through
 * CGlobal.ReadIni. There is one method per generated web-reference namespace: SetTxtToRefVirt84,
 * 85, 90, 100 and 11. They follow the same steps and differ only in the nested types they create,
 * the TYPE codes they accept, whether they read a CRE block, and which types get the 25-character
 * NOMCLT cut. Each reads section VIREMENT for the client name, the type, the padded client id and
 * the unique id, which are joined into CODE.REFCLT, and the optional AFF and CRE blocks. It then
 * scans sections VALID1..VALID5 and REFEXT1..REFEXT10 twice: once to count filled entries and once
 * to fill an exactly sized array. The caller creates refvrt and passes it in; these methods only
 * set its members and return nothing.
 */
using System;
using PlaneteMessageV4;
using PlaneteParametrageV4;
using Mangusta.Tokens;
using PmsEdiCdc.WebReference;
using PmsEdiCdc.WebReference85;
using PmsEdiCdc.WebReference90;
using PmsEdiCdc.WebReference100;
using PmsEdiCdc.WebReference11;


namespace PmsEdiCdc
{
    public partial class CMain
    {

        // remplissage de la référence de virement à partir du fichier ini
        private static void SetTxtToRefVirt84(string fNameIn, WebReference.tREFVIRT refvrt)
        {

            // _v is one scratch string reused for every SetXmlValue call and passed by ref. Each
            // property is assigned from it on the line right after the call, so that assignment
            // must stay directly after its own SetXmlValue call. If another SetXmlValue call came
            // in between, the property would get the later value.
            string _v = "";
            SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn));
            refvrt.NOMCLT = _v;

            // Only the exact texts "1" to "7" are mapped. Any other value, including an empty or
            // missing TYPE, matches no case and leaves refvrt.TYPE as it was when passed in. The
            // Item6 test below then sees that unchanged value.
            switch (CGlobal.ReadIni("VIREMENT", "TYPE", "", fNameIn))
            {
                case "1":
                    refvrt.TYPE = WebReference.tREFVIRTTYPE.Item1;
                    break;
                case "2":
                    refvrt.TYPE = WebReference.tREFVIRTTYPE.Item2;
                    break;
                case "3":
                    refvrt.TYPE = WebReference.tREFVIRTTYPE.Item3;
                    break;
                case "4":
                    refvrt.TYPE = WebReference.tREFVIRTTYPE.Item4;
                    break;
                case "5":
                    refvrt.TYPE = WebReference.tREFVIRTTYPE.Item5;
                    break;
                case "6":
                    refvrt.TYPE = WebReference.tREFVIRTTYPE.Item6;
                    break;
                case "7":
                    refvrt.TYPE = WebReference.tREFVIRTTYPE.Item7;
                    break;
            }

            // Left-pads IDCLT with zeros and keeps the last six characters, so the result is
            // always six long. "123" becomes "000000123" and then "000123". A longer id such as
            // "12345678" loses its leading digits and becomes "345678". IDCLT is read raw, without
            // SetXmlValue.
            string _ck = "000000" + CGlobal.ReadIni("VIREMENT", "IDCLT", "", fNameIn);
            _ck = _ck.Substring(_ck.Length - 6, 6);
            refvrt.IDCLT = _ck;

            // For type 6 the raw NOMCLT is read again. Only if it is longer than 25 characters do
            // its first 25 replace the value set at the top of the method. A name of 25 characters
            // or fewer keeps the SetXmlValue result, so the two paths can store differently
            // processed text.
            string _nomclt;
            if (refvrt.TYPE == WebReference.tREFVIRTTYPE.Item6) {
                _nomclt = CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn);
                if (_nomclt.Length > 25)
                {
                    _nomclt = _nomclt.Substring(0, 25);
                    refvrt.NOMCLT = _nomclt;
                }
            }
            // Same padding rule with seven digits, so UNIQUEID "42" becomes "0000042". Appended to
            // the six-character client id, REFCLT is always 13 characters; for example "000123" +
            // "0000042" gives "0001230000042".
            string _unique = "0000000" + CGlobal.ReadIni("VIREMENT", "UNIQUEID", "", fNameIn);
            _unique = _unique.Substring(_unique.Length - 7, 7);
            _ck = _ck + _unique;

            // CODE is created here, and the REFEXT block at the end writes into CODE.REFEXT. That
            // block therefore has to stay after this line.
            refvrt.CODE = new WebReference.tREFVIRTCODE();
            refvrt.CODE.REFCLT = _ck;

            // AFF is created only when IDAFF is non-empty; otherwise AFF is not assigned at all.
            // IDAFF is stored raw, while NOMAFF goes through SetXmlValue. ReadIni is called again
            // for IDAFF rather than reusing the tested value.
            if (CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn) != "")
            {
                refvrt.AFF = new WebReference.tREFVIRTAFF();
                refvrt.AFF.IDAFF = CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn);
                SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMAFF", "", fNameIn));
                refvrt.AFF.NOMAFF = _v;
            }

            // First pass: counts how many of sections VALID1..VALID5 have a non-empty IDVAL. The
            // count sizes VALIDS exactly, so both passes must use the same test, or the fill loop
            // will run past the end of the array or leave null slots.
            int _nb = 0;
            int i;
            for (i = 1; i <= 5; i++)
            {
                if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                {
                    _nb++;
                }
            }
            int _nb2 = 0;
            // When no section is filled, VALIDS is left unassigned. Filled sections are packed
            // without gaps. If only VALID2 and VALID5 have an IDVAL, the array has length 2, with
            // VALID2 at index 0 and VALID5 at index 1.
            if (_nb > 0)
            {
                refvrt.VALIDS = new WebReference.tREFVIRTVALID[_nb];
                for (i = 1; i <= 5; i++)
                {
                    if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                    {
                        refvrt.VALIDS[_nb2] = new WebReference.tREFVIRTVALID();
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].IDVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "NOMVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].NOMVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "PREVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].PREVAL = _v;

                        // _nb2 advances only for filled sections, so it always equals the number
                        // of entries written so far and points at the next free slot.
                        _nb2 = _nb2 + 1;
                    }
                }
            }

            // Same count-then-fill scheme for external keys over sections REFEXT1..REFEXT10, keyed
            // on NOMCLEEXT. _nb3 is the count, and _nb4 is the next free slot in CODE.REFEXT.
            int _nb3 = 0;
            int _nb4 = 0;
            for (i = 1; i <= 10; i++)
            {
                if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                {
                    _nb3++;
                }
            }
            // For example, NOMCLEEXT set in REFEXT1, REFEXT4 and REFEXT10 gives an array of three
            // entries in that order. A section with only VCLEEXT filled is skipped entirely, value
            // included.
            if (_nb3 > 0)
            {
                refvrt.CODE.REFEXT = new WebReference.tREFVIRTCODECLEEXT[_nb3];
                for (i = 1; i <= 10; i++)
                {
                    if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                    {
                        refvrt.CODE.REFEXT[_nb4] = new WebReference.tREFVIRTCODECLEEXT();
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].NOMCLEEXT = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "VCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].VCLEEXT = _v;

                        _nb4 = _nb4 + 1;
                    }
                }
            }

        }

        // remplissage de la référence de virement à partir du fichier ini
        private static void SetTxtToRefVirt85(string fNameIn, WebReference85.tREFVIRT refvrt)
        {

            // Same steps as SetTxtToRefVirt84 on the WebReference85 types, with three differences:
            // TYPE codes "1" to "11" are accepted, a CRE block is read, and the 25-character
            // NOMCLT cut applies to type 9 as well as type 6.
            string _v = "";
            SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn));
            refvrt.NOMCLT = _v;

            // Codes outside "1".."11", including an empty value, match no case and leave
            // refvrt.TYPE unchanged.
            switch (CGlobal.ReadIni("VIREMENT", "TYPE", "", fNameIn))
            {
                case "1":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item1;
                    break;
                case "2":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item2;
                    break;
                case "3":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item3;
                    break;
                case "4":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item4;
                    break;
                case "5":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item5;
                    break;
                case "6":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item6;
                    break;
                case "7":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item7;
                    break;
                case "8":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item8;
                    break;
                case "9":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item9;
                    break;
                case "10":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item10;
                    break;
                case "11":
                    refvrt.TYPE = WebReference85.tREFVIRTTYPE.Item11;
                    break;
            }

            // Six-digit zero-padded client id, keeping the last six characters; "7" becomes
            // "000007". It is stored raw and reused below as the first part of REFCLT.
            string _ck = "000000" + CGlobal.ReadIni("VIREMENT", "IDCLT", "", fNameIn);
            _ck = _ck.Substring(_ck.Length - 6, 6);
            refvrt.IDCLT = _ck;

            string _nomclt;
            // The | operator evaluates both comparisons. Either type 6 or type 9 triggers the
            // re-read of the raw NOMCLT and its cut to 25 characters when longer.
            if (refvrt.TYPE == WebReference85.tREFVIRTTYPE.Item6 | refvrt.TYPE == WebReference85.tREFVIRTTYPE.Item9)
            {
                _nomclt = CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn);
                if (_nomclt.Length > 25)
                {
                    _nomclt = _nomclt.Substring(0, 25);
                    refvrt.NOMCLT = _nomclt;
                }
            }
            // Seven-digit padded UNIQUEID; REFCLT is the client id followed by it, 13 characters
            // in all.
            string _unique = "0000000" + CGlobal.ReadIni("VIREMENT", "UNIQUEID", "", fNameIn);
            _unique = _unique.Substring(_unique.Length - 7, 7);
            _ck = _ck + _unique;

            refvrt.CODE = new WebReference85.tREFVIRTCODE();
            refvrt.CODE.REFCLT = _ck;

            if (CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn) != "")
            {
                refvrt.AFF = new WebReference85.tREFVIRTAFF();
                refvrt.AFF.IDAFF = CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn);
                SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMAFF", "", fNameIn));
                refvrt.AFF.NOMAFF = _v;
            }
            // CRE is set only when IDCRE is non-empty, in the same way as AFF: IDCRE is stored raw
            // and NOMCRE goes through SetXmlValue.
            if (CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn) != "")
            {
                refvrt.CRE = new WebReference85.tREFVIRTCRE();
                refvrt.CRE.IDCRE = CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn);
                SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMCRE", "", fNameIn));
                refvrt.CRE.NOMCRE = _v;
            }

            // Validator entries come from VALID1..VALID5, counted first and then packed in section
            // order into an array of exactly that size.
            int _nb = 0;
            int i;
            for (i = 1; i <= 5; i++)
            {
                if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                {
                    _nb++;
                }
            }
            int _nb2 = 0;
            if (_nb > 0)
            {
                refvrt.VALIDS = new WebReference85.tREFVIRTVALID[_nb];
                for (i = 1; i <= 5; i++)
                {
                    if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                    {
                        refvrt.VALIDS[_nb2] = new WebReference85.tREFVIRTVALID();
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].IDVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "NOMVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].NOMVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "PREVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].PREVAL = _v;

                        _nb2 = _nb2 + 1;
                    }
                }
            }

            // External keys from REFEXT1..REFEXT10 are counted and then packed into CODE.REFEXT.
            // This relies on CODE having been created above.
            int _nb3 = 0;
            int _nb4 = 0;
            for (i = 1; i <= 10; i++)
            {
                if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                {
                    _nb3++;
                }
            }
            if (_nb3 > 0)
            {
                refvrt.CODE.REFEXT = new WebReference85.tREFVIRTCODECLEEXT[_nb3];
                for (i = 1; i <= 10; i++)
                {
                    if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                    {
                        refvrt.CODE.REFEXT[_nb4] = new WebReference85.tREFVIRTCODECLEEXT();
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].NOMCLEEXT = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "VCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].VCLEEXT = _v;

                        _nb4 = _nb4 + 1;
                    }
                }
            }

        }

        // remplissage de la référence de virement à partir du fichier ini
        private static void SetTxtToRefVirt90(string fNameIn, WebReference90.tREFVIRT refvrt)
        {

            // Same steps as SetTxtToRefVirt85, but the WebReference90 namespace gives some nested
            // parts different type names: tCODE, tAFF, tVALIDSVALID and tCODECLEEXT. CRE keeps
            // tREFVIRTCRE.
            string _v = "";
            SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn));
            refvrt.NOMCLT = _v;

            // "1" to "11" are mapped; any other text leaves TYPE untouched.
            switch (CGlobal.ReadIni("VIREMENT", "TYPE", "", fNameIn))
            {
                case "1":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item1;
                    break;
                case "2":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item2;
                    break;
                case "3":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item3;
                    break;
                case "4":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item4;
                    break;
                case "5":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item5;
                    break;
                case "6":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item6;
                    break;
                case "7":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item7;
                    break;
                case "8":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item8;
                    break;
                case "9":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item9;
                    break;
                case "10":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item10;
                    break;
                case "11":
                    refvrt.TYPE = WebReference90.tREFVIRTTYPE.Item11;
                    break;
            }

            // Zero-padded to six characters, keeping the rightmost six, so an id longer than six
            // loses its leading characters.
            string _ck = "000000" + CGlobal.ReadIni("VIREMENT", "IDCLT", "", fNameIn);
            _ck = _ck.Substring(_ck.Length - 6, 6);
            refvrt.IDCLT = _ck;

            string _nomclt;
            // Types 6 and 9 re-read the raw NOMCLT and cut it to 25 characters only when it is
            // longer.
            if (refvrt.TYPE == WebReference90.tREFVIRTTYPE.Item6 | refvrt.TYPE == WebReference90.tREFVIRTTYPE.Item9)
            {
                _nomclt = CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn);
                if (_nomclt.Length > 25)
                {
                    _nomclt = _nomclt.Substring(0, 25);
                    refvrt.NOMCLT = _nomclt;
                }
            }
            string _unique = "0000000" + CGlobal.ReadIni("VIREMENT", "UNIQUEID", "", fNameIn);
            _unique = _unique.Substring(_unique.Length - 7, 7);
            _ck = _ck + _unique;

            // CODE is of type tCODE in this namespace. REFCLT is the 13-character join of the
            // padded client id and unique id.
            refvrt.CODE = new WebReference90.tCODE();
            refvrt.CODE.REFCLT = _ck;

            if (CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn) != "")
            {
                refvrt.AFF = new WebReference90.tAFF();
                refvrt.AFF.IDAFF = CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn);
                SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMAFF", "", fNameIn));
                refvrt.AFF.NOMAFF = _v;
            }
            // CRE is created only when IDCRE has text.
            if (CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn) != "")
            {
                refvrt.CRE = new WebReference90.tREFVIRTCRE();
                refvrt.CRE.IDCRE = CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn);
                SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMCRE", "", fNameIn));
                refvrt.CRE.NOMCRE = _v;
            }

            // The count pass sizes VALIDS. The fill pass must test the same IDVAL key so the
            // indexes stay inside the array.
            int _nb = 0;
            int i;
            for (i = 1; i <= 5; i++)
            {
                if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                {
                    _nb++;
                }
            }
            int _nb2 = 0;
            if (_nb > 0)
            {
                refvrt.VALIDS = new WebReference90.tVALIDSVALID[_nb];
                for (i = 1; i <= 5; i++)
                {
                    if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                    {
                        refvrt.VALIDS[_nb2] = new WebReference90.tVALIDSVALID();
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].IDVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "NOMVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].NOMVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "PREVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].PREVAL = _v;

                        _nb2 = _nb2 + 1;
                    }
                }
            }

            // External keys are counted and filled in the same way, with gaps between REFEXT
            // sections removed.
            int _nb3 = 0;
            int _nb4 = 0;
            for (i = 1; i <= 10; i++)
            {
                if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                {
                    _nb3++;
                }
            }
            if (_nb3 > 0)
            {
                refvrt.CODE.REFEXT = new WebReference90.tCODECLEEXT[_nb3];
                for (i = 1; i <= 10; i++)
                {
                    if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                    {
                        refvrt.CODE.REFEXT[_nb4] = new WebReference90.tCODECLEEXT();
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].NOMCLEEXT = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "VCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].VCLEEXT = _v;

                        _nb4 = _nb4 + 1;
                    }
                }
            }

        }

        // remplissage de la référence de virement à partir du fichier ini
        private static void SetTxtToRefVirt100(string fNameIn, WebReference100.tREFVIRT refvrt)
        {

            // Same steps as SetTxtToRefVirt90 on the WebReference100 types. TxtToVrtXml100 calls
            // it before any of its type-dependent branches.
            string _v = "";
            SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn));
            refvrt.NOMCLT = _v;

            // "1" to "11" are mapped. Item0, which TxtToVrtXml100 tests, is never set here, so
            // TYPE keeps whatever value it had on entry for any unmatched code.
            switch (CGlobal.ReadIni("VIREMENT", "TYPE", "", fNameIn))
            {
                case "1":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item1;
                    break;
                case "2":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item2;
                    break;
                case "3":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item3;
                    break;
                case "4":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item4;
                    break;
                case "5":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item5;
                    break;
                case "6":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item6;
                    break;
                case "7":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item7;
                    break;
                case "8":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item8;
                    break;
                case "9":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item9;
                    break;
                case "10":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item10;
                    break;
                case "11":
                    refvrt.TYPE = WebReference100.tREFVIRTTYPE.Item11;
                    break;
            }

            // Six-character client id: zero padded on the left, rightmost six kept.
            string _ck = "000000" + CGlobal.ReadIni("VIREMENT", "IDCLT", "", fNameIn);
            _ck = _ck.Substring(_ck.Length - 6, 6);
            refvrt.IDCLT = _ck;

            string _nomclt;
            // For types 6 and 9 the NOMCLT stored here is what TxtToVrtXml100 later copies into
            // the origin holder, cut to 25 characters when longer.
            if (refvrt.TYPE == WebReference100.tREFVIRTTYPE.Item6 | refvrt.TYPE == WebReference100.tREFVIRTTYPE.Item9)
            {
                _nomclt = CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn);
                if (_nomclt.Length > 25)
                {
                    _nomclt = _nomclt.Substring(0, 25);
                    refvrt.NOMCLT = _nomclt;
                }
            }
            // Seven-character unique id; joined with the client id it forms the 13-character
            // REFCLT.
            string _unique = "0000000" + CGlobal.ReadIni("VIREMENT", "UNIQUEID", "", fNameIn);
            _unique = _unique.Substring(_unique.Length - 7, 7);
            _ck = _ck + _unique;

            refvrt.CODE = new WebReference100.tCODE();
            refvrt.CODE.REFCLT = _ck;

            if (CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn) != "")
            {
                refvrt.AFF = new WebReference100.tAFF();
                refvrt.AFF.IDAFF = CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn);
                SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMAFF", "", fNameIn));
                refvrt.AFF.NOMAFF = _v;
            }

            // Optional CRE block, present only when IDCRE is non-empty.
            if (CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn) != "")
            {
                refvrt.CRE = new WebReference100.tREFVIRTCRE();
                refvrt.CRE.IDCRE = CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn);
                SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMCRE", "", fNameIn));
                refvrt.CRE.NOMCRE = _v;
            }

            // Validators are counted, then filled into an exactly sized array in section order.
            int _nb = 0;
            int i;
            for (i = 1; i <= 5; i++)
            {
                if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                {
                    _nb++;
                }
            }
            int _nb2 = 0;
            if (_nb > 0)
            {
                refvrt.VALIDS = new WebReference100.tVALIDSVALID[_nb];
                for (i = 1; i <= 5; i++)
                {
                    if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                    {
                        refvrt.VALIDS[_nb2] = new WebReference100.tVALIDSVALID();
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].IDVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "NOMVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].NOMVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "PREVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].PREVAL = _v;

                        _nb2 = _nb2 + 1;
                    }
                }
            }

            // External keys are counted, then filled into CODE.REFEXT, which needs the CODE
            // created above.
            int _nb3 = 0;
            int _nb4 = 0;
            for (i = 1; i <= 10; i++)
            {
                if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                {
                    _nb3++;
                }
            }
            if (_nb3 > 0)
            {
                refvrt.CODE.REFEXT = new WebReference100.tCODECLEEXT[_nb3];
                for (i = 1; i <= 10; i++)
                {
                    if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                    {
                        refvrt.CODE.REFEXT[_nb4] = new WebReference100.tCODECLEEXT();
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].NOMCLEEXT = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "VCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].VCLEEXT = _v;

                        _nb4 = _nb4 + 1;
                    }
                }
            }

        }

        // remplissage de la référence de virement à partir du fichier ini
        private static void SetTxtToRefVirt11(string fNameIn, WebReference11.tREFVIRT refvrt)
        {

            // Same steps as SetTxtToRefVirt100 on the WebReference11 types. Here the type enum is
            // tTYPE and code "12" is also accepted. TxtToVrtXml11 calls it and then branches on
            // Item12 to leave out some destination fields.
            string _v = "";
            SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn));
            refvrt.NOMCLT = _v;

            // Only the texts "1" to "12" are mapped; anything else leaves refvrt.TYPE unchanged.
            switch (CGlobal.ReadIni("VIREMENT", "TYPE", "", fNameIn))
            {
                case "1":
                    refvrt.TYPE = WebReference11.tTYPE.Item1;
                    break;
                case "2":
                    refvrt.TYPE = WebReference11.tTYPE.Item2;
                    break;
                case "3":
                    refvrt.TYPE = WebReference11.tTYPE.Item3;
                    break;
                case "4":
                    refvrt.TYPE = WebReference11.tTYPE.Item4;
                    break;
                case "5":
                    refvrt.TYPE = WebReference11.tTYPE.Item5;
                    break;
                case "6":
                    refvrt.TYPE = WebReference11.tTYPE.Item6;
                    break;
                case "7":
                    refvrt.TYPE = WebReference11.tTYPE.Item7;
                    break;
                case "8":
                    refvrt.TYPE = WebReference11.tTYPE.Item8;
                    break;
                case "9":
                    refvrt.TYPE = WebReference11.tTYPE.Item9;
                    break;
                case "10":
                    refvrt.TYPE = WebReference11.tTYPE.Item10;
                    break;
                case "11":
                    refvrt.TYPE = WebReference11.tTYPE.Item11;
                    break;
                case "12":
                    refvrt.TYPE = WebReference11.tTYPE.Item12;
                    break;

            }

            // Client id padded with zeros to six characters, keeping the last six; "123" becomes
            // "000123".
            string _ck = "000000" + CGlobal.ReadIni("VIREMENT", "IDCLT", "", fNameIn);
            _ck = _ck.Substring(_ck.Length - 6, 6);
            refvrt.IDCLT = _ck;

            string _nomclt;
            // Types 6 and 9 cut a raw NOMCLT longer than 25 characters. Shorter names keep the
            // SetXmlValue result set at the top.
            if (refvrt.TYPE == WebReference11.tTYPE.Item6 | refvrt.TYPE == WebReference11.tTYPE.Item9)
            {
                _nomclt = CGlobal.ReadIni("VIREMENT", "NOMCLT", "", fNameIn);
                if (_nomclt.Length > 25)
                {
                    _nomclt = _nomclt.Substring(0, 25);
                    refvrt.NOMCLT = _nomclt;
                }
            }
            // Unique id padded to seven characters and appended, giving a 13-character REFCLT.
            string _unique = "0000000" + CGlobal.ReadIni("VIREMENT", "UNIQUEID", "", fNameIn);
            _unique = _unique.Substring(_unique.Length - 7, 7);
            _ck = _ck + _unique;

            refvrt.CODE = new WebReference11.tCODE();
            refvrt.CODE.REFCLT = _ck;

            if (CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn) != "")
            {
                refvrt.AFF = new WebReference11.tAFF();
                refvrt.AFF.IDAFF = CGlobal.ReadIni("VIREMENT", "IDAFF", "", fNameIn);
                SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMAFF", "", fNameIn));
                refvrt.AFF.NOMAFF = _v;
            }

            // CRE is added only when IDCRE has text. IDCRE is stored raw and NOMCRE is passed
            // through SetXmlValue.
            if (CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn) != "")
            {
                refvrt.CRE = new WebReference11.tREFVIRTCRE();
                refvrt.CRE.IDCRE = CGlobal.ReadIni("VIREMENT", "IDCRE", "", fNameIn);
                SetXmlValue(ref _v, CGlobal.ReadIni("VIREMENT", "NOMCRE", "", fNameIn));
                refvrt.CRE.NOMCRE = _v;
            }

            // Validator sections VALID1..VALID5 are counted on IDVAL, then packed into VALIDS
            // without gaps.
            int _nb = 0;
            int i;
            for (i = 1; i <= 5; i++)
            {
                if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                {
                    _nb++;
                }
            }
            int _nb2 = 0;
            if (_nb > 0)
            {
                refvrt.VALIDS = new WebReference11.tVALIDSVALID[_nb];
                for (i = 1; i <= 5; i++)
                {
                    if (CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn) != "")
                    {
                        refvrt.VALIDS[_nb2] = new WebReference11.tVALIDSVALID();
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "IDVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].IDVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "NOMVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].NOMVAL = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("VALID" + Convert.ToString(i), "PREVAL", "", fNameIn));
                        refvrt.VALIDS[_nb2].PREVAL = _v;

                        _nb2 = _nb2 + 1;
                    }
                }
            }
            // External key sections REFEXT1..REFEXT10 are counted on NOMCLEEXT, then packed into
            // CODE.REFEXT in section order.
            int _nb3 = 0;
            int _nb4 = 0;
            for (i = 1; i <= 10; i++)
            {
                if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                {
                    _nb3++;
                }
            }
            if (_nb3 > 0)
            {
                refvrt.CODE.REFEXT = new WebReference11.tCODECLEEXT[_nb3];
                for (i = 1; i <= 10; i++)
                {
                    if (CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn) != "")
                    {
                        refvrt.CODE.REFEXT[_nb4] = new WebReference11.tCODECLEEXT();
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "NOMCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].NOMCLEEXT = _v;
                        SetXmlValue(ref _v, CGlobal.ReadIni("REFEXT" + Convert.ToString(i), "VCLEEXT", "", fNameIn));
                        refvrt.CODE.REFEXT[_nb4].VCLEEXT = _v;

                        _nb4 = _nb4 + 1;
                    }
                }
            }
        }
    }
}
