/*
 * Three nearly identical routines each take a deserialized tAVOPERE object from one web-service
 * schema generation (100, 11 or 115) and save it two ways. Selected fields go into the text file
 * named by fNameTxt as section/key/value entries through CGlobal.WriteIni. The whole object is
 * then serialized to a sibling "-AO.xml" file, which ReplaceTextFile rewrites on disk twice and
 * makeBis may back up. The two rewrites must run in order, because the second looks for the name
 * the first produces. The routines differ only in how dates are formatted, how ETAT is converted
 * and how destination BIC codes are keyed.
 */
namespace PmsEdiCdc {
    using System.IO;
    using System.Net.Sockets;
    using System.Security.Cryptography;
    using System.Text;
    using System.Web.Services.Protocols;
    using System.Windows.Forms;
    using System.Xml;
    using System.Xml.Serialization;
    using System.Xml.Schema;
    using PmsEdiCdc.WebReference100;
    using PmsEdiCdc;
    using PmsEdiCdc.WebReference11;
    using PmsEdiCdc.WebReference115;

    public partial class CMain {
        /// <summary>
        /// Handles the 100 schema. Unlike the 11 and 115 routines, it formats dates with
        /// GetDateTimeStr rather than GetDateTimeStrFromUtc, converts ETAT with a plain ToString,
        /// and records only the first destination's BIC.
        /// </summary>
        private static void execAOSave100(PmsEdiCdc.WebReference100.tAVOPERE ediAVO, string fNameTxt) {
            int i = 0;
            int j = 0;
            PmsEdiCdc.WebReference100.tMSGINFOMSG infoMsg = null;


            string fNameTxt2 = fNameTxt;
            // Drops the last four characters, whatever they are, and appends "-AO.xml". For
            // example, "D12.txt" gives "D12-AO.xml". The .txt file itself keeps receiving the
            // WriteIni entries.
            string fnameAO = fNameTxt2.Substring(0, fNameTxt2.Length - 4) + "-AO.xml";
            // The VIREMENT block and the CLOTURE block below write the same AO keys (ETAT, REFCLT,
            // REFEDI, DTEDI, REFTC, DTTC, IDAFF, NOMAFF). When an object carries both, the CLOTURE
            // write of each key comes last.
            if (ediAVO.VIREMENT != null) {

                // ETAT is first turned into text by ToString. The other reference fields go
                // straight to GetStringStr, and the two dates go to GetDateTimeStr.
                CGlobal.WriteIni("AO", "ETAT", GetStringStr(ediAVO.VIREMENT.REFVIRT.ETAT.ToString()), fNameTxt);
                CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFCLT), fNameTxt);
                CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEDI), fNameTxt);
                CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStr(ediAVO.VIREMENT.REFVIRT.CODE.DTEDI), fNameTxt);
                CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFTC), fNameTxt);
                CGlobal.WriteIni("AO", "DTTC", GetDateTimeStr(ediAVO.VIREMENT.REFVIRT.CODE.DTTC), fNameTxt);
                if (ediAVO.VIREMENT.REFVIRT.AFF != null) {
                    CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.IDAFF), fNameTxt);
                    CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.NOMAFF), fNameTxt);
                }

                // Only index 0 can write here, under the single key CODEBIC. Later LIDEST entries
                // are visited but write nothing, and an empty CodeBic writes no key at all.
                for (i = 0; i < ediAVO.VIREMENT.LIDEST.GetLength(0); i++) {
                    if (i == 0) {
                        if (ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic != "") {
                            CGlobal.WriteIni("AO", "CODEBIC", GetStringStr(ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic), fNameTxt);
                        }
                    }
                }
                // Each external reference gets a pair of 1-based keys. Two entries give
                // REFEXT1_NOMCLEEXT, REFEXT1_VCLEEXT, REFEXT2_NOMCLEEXT and REFEXT2_VCLEEXT.
                if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT != null) {
                    if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0) {
                        for (i = 0; i < ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++) {
                            CGlobal.WriteIni("AO", "REFEXT" + (i + 1) + "_NOMCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT), fNameTxt);
                            CGlobal.WriteIni("AO", "REFEXT" + (i + 1) + "_VCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT), fNameTxt);
                        }
                    }
                }
                // The category and nature pairs are written only when their object exists. When it
                // is absent, neither the ID key nor the label key appears.
                if (ediAVO.VIREMENT.REFVIRT.CATVIR != null) {
                    CGlobal.WriteIni("AO", "IDCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.IDCATVIR), fNameTxt);
                    CGlobal.WriteIni("AO", "LIBCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.LIBCATVIR), fNameTxt);
                }
                if (ediAVO.VIREMENT.REFVIRT.NATVIR != null) {
                    CGlobal.WriteIni("AO", "IDNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.IDNATVIR), fNameTxt);
                    CGlobal.WriteIni("AO", "LIBNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.LIBNATVIR), fNameTxt);
                }

                // IDCRE goes through ToString, not GetStringStr. A null NOMCRE is stored as an
                // empty value, so whenever CRE exists both of its keys exist.
                if ((ediAVO.VIREMENT.REFVIRT != null) && (ediAVO.VIREMENT.REFVIRT.CRE != null)) {
                    CGlobal.WriteIni("AO", "IDCRE", ediAVO.VIREMENT.REFVIRT.CRE.IDCRE.ToString(), fNameTxt);
                    if (ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE != null)
                        CGlobal.WriteIni("AO", "NOMCRE", ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE, fNameTxt);
                    else
                        CGlobal.WriteIni("AO", "NOMCRE", "", fNameTxt);
                }
            }
            if (ediAVO.CLOTURE != null) {
                CGlobal.WriteIni("AO", "ETAT", GetStringStr(ediAVO.CLOTURE.REFCLOT.ETAT.ToString()), fNameTxt);
                CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFCLT), fNameTxt);
                CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFEDI), fNameTxt);
                CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStr(ediAVO.CLOTURE.REFCLOT.CODE.DTEDI), fNameTxt);
                CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFTC), fNameTxt);
                CGlobal.WriteIni("AO", "DTTC", GetDateTimeStr(ediAVO.CLOTURE.REFCLOT.CODE.DTTC), fNameTxt);
                if (ediAVO.CLOTURE.REFCLOT.AFF != null) {
                    CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.IDAFF), fNameTxt);
                    CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.NOMAFF), fNameTxt);
                }
            }
            // Only the first INFOMSG of the first MSG entry is kept, and any further messages are
            // not written. The length tests guard the MSG[0] and INFOMSG[0] accesses.
            if (ediAVO.MSG != null) {
                if (ediAVO.MSG.Length > 0) {
                    if ((ediAVO.MSG.Length >= 1) && (ediAVO.MSG[0].INFOMSG.Length >= 1)) {
                        infoMsg = ediAVO.MSG[0].INFOMSG[0];
                        CGlobal.WriteIni("AO", "IDMSG", GetStringStr(infoMsg.IDMSG), fNameTxt);
                        CGlobal.WriteIni("AO", "LIBMSG", GetStringStr(infoMsg.LIBMSG), fNameTxt);
                        CGlobal.WriteIni("AO", "CPLMSG", GetStringStr(infoMsg.CPLMSG), fNameTxt);
                    }
                }
            }
            // Amount and label entries go to the DEST, CLOTURE and ORIGINE sections rather than
            // AO, and they are produced only for a closing record.
            if (ediAVO.CLOTURE != null) {
                if (ediAVO.CLOTURE.DEST_CLOT != null) {
                    // MNTDESTSpecified is the XmlSerializer presence flag for the optional amount.
                    // When it is false, MNTDEST is written empty instead of the default numeric
                    // value.
                    if (ediAVO.CLOTURE.DEST_CLOT.MNTDESTSpecified)
                        CGlobal.WriteIni("DEST", "MNTDEST", ediAVO.CLOTURE.DEST_CLOT.MNTDEST.ToString(), fNameTxt);
                    else
                        CGlobal.WriteIni("DEST", "MNTDEST", "", fNameTxt);
                }
                if (ediAVO.CLOTURE.LIBS != null) {
                    // NLIB holds the label count, and the loop writes IDLIB_1..IDLIB_n and
                    // TXTLIB_1..TXTLIB_n, so a reader can iterate from 1 to NLIB. An empty LIBS
                    // array gives NLIB=0 and no label keys.
                    CGlobal.WriteIni("CLOTURE", "NLIB", ediAVO.CLOTURE.LIBS.GetLength(0).ToString(), fNameTxt);
                    for (j = 1; j <= ediAVO.CLOTURE.LIBS.Length; j++) {
                        CGlobal.WriteIni("CLOTURE", "IDLIB_" + j.ToString(), GetStringStr(ediAVO.CLOTURE.LIBS[j - 1].IDLIB), fNameTxt);
                        CGlobal.WriteIni("CLOTURE", "TXTLIB_" + j.ToString(), GetStringStr(ediAVO.CLOTURE.LIBS[j - 1].TXTLIB), fNameTxt);
                    }
                }
                if (ediAVO.CLOTURE.ORIGINE_CLOT != null) {
                    // MNTO follows the same rule as MNTDEST: an unspecified origin amount is
                    // stored as an empty value.
                    if (ediAVO.CLOTURE.ORIGINE_CLOT.MNTOSpecified)
                        CGlobal.WriteIni("ORIGINE", "MNTO", ediAVO.CLOTURE.ORIGINE_CLOT.MNTO.ToString(), fNameTxt);
                    else
                        CGlobal.WriteIni("ORIGINE", "MNTO", "", fNameTxt);
                }
            }

            // FileMode.Create truncates any -AO.xml left from an earlier run.
            Stream stream = new FileStream(fnameAO, FileMode.Create);
            // The parameterless UTF8Encoding produces no byte-order mark, so the file starts
            // directly with the XML declaration.
            XmlTextWriter xmlWriter = new XmlTextWriter(stream, new UTF8Encoding());
            XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference100.tAVOPERE));
            serializer.Serialize(xmlWriter, ediAVO);
            // Closing the writer also closes the FileStream. This must happen before
            // ReplaceTextFile reopens and deletes the file.
            xmlWriter.Close();

            // Renames every textual occurrence of tAVOPERE to AVOPERE. The next call depends on
            // this, because it searches for "<AVOPERE".
            ReplaceTextFile(fnameAO, "tAVOPERE", "AVOPERE");
            // Adds a default namespace declaration to every start tag beginning with "<AVOPERE".
            // This is a plain text substitution, not an XML edit.
            ReplaceTextFile(fnameAO, "<AVOPERE", "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
            // Runs after both rewrites, so any backup copy carries the renamed root and the
            // namespace.
            makeBis(fnameAO);

            return;
        }

        /// <summary>
        /// Handles the 11 schema. Compared with execAOSave100, dates use GetDateTimeStrFromUtc,
        /// ETAT is cast to this schema's tETAT before ToString, and the BIC of every destination is
        /// recorded.
        /// </summary>
        private static void execAOSave11(PmsEdiCdc.WebReference11.tAVOPERE ediAVO, string fNameTxt) {
            int i = 0;
            int j = 0;
            PmsEdiCdc.WebReference11.tMSGINFOMSG infoMsg = null;
            string fNameTxt2 = fNameTxt;
            string fnameAO = fNameTxt2.Substring(0, fNameTxt2.Length - 4) + "-AO.xml";
            if (ediAVO.VIREMENT != null) {

                // The cast to WebReference11.tETAT decides which type's ToString produces the
                // stored ETAT text.
                CGlobal.WriteIni("AO", "ETAT", GetStringStr(((PmsEdiCdc.WebReference11.tETAT)ediAVO.VIREMENT.REFVIRT.ETAT).ToString()), fNameTxt);
                CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFCLT), fNameTxt);
                CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEDI), fNameTxt);
                CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStrFromUtc(ediAVO.VIREMENT.REFVIRT.CODE.DTEDI), fNameTxt);
                CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFTC), fNameTxt);
                CGlobal.WriteIni("AO", "DTTC", GetDateTimeStrFromUtc(ediAVO.VIREMENT.REFVIRT.CODE.DTTC), fNameTxt);
                if (ediAVO.VIREMENT.REFVIRT.AFF != null) {
                    CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.IDAFF), fNameTxt);
                    CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.NOMAFF), fNameTxt);
                }

                // With exactly one destination, the BIC goes under the plain key CODEBIC. With
                // several, each BIC is keyed by its 1-based position, so three destinations give
                // CODEBIC1, CODEBIC2 and CODEBIC3 and no plain CODEBIC.
                for (i = 0; i < ediAVO.VIREMENT.LIDEST.GetLength(0); i++) {
                    if (i == 0 && ediAVO.VIREMENT.LIDEST.GetLength(0) == 1) {
                        if (ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic != "") {
                            CGlobal.WriteIni("AO", "CODEBIC", GetStringStr(ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic), fNameTxt);
                        }
                    }
                    else {
                        // An empty CodeBic leaves its numbered key unwritten, so the numbering can
                        // have gaps, such as CODEBIC1 and CODEBIC3 with no CODEBIC2.
                        if (ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic != "") {
                            CGlobal.WriteIni("AO", "CODEBIC" + (i + 1).ToString(), GetStringStr(ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic), fNameTxt);
                        }
                    }
                }
                if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT != null) {
                    if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0) {
                        for (i = 0; i < ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++) {
                            CGlobal.WriteIni("AO", "REFEXT" + (i + 1) + "_NOMCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT), fNameTxt);
                            CGlobal.WriteIni("AO", "REFEXT" + (i + 1) + "_VCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT), fNameTxt);
                        }
                    }
                }
                if (ediAVO.VIREMENT.REFVIRT.CATVIR != null) {
                    CGlobal.WriteIni("AO", "IDCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.IDCATVIR), fNameTxt);
                    CGlobal.WriteIni("AO", "LIBCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.LIBCATVIR), fNameTxt);
                }
                if (ediAVO.VIREMENT.REFVIRT.NATVIR != null) {
                    CGlobal.WriteIni("AO", "IDNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.IDNATVIR), fNameTxt);
                    CGlobal.WriteIni("AO", "LIBNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.LIBNATVIR), fNameTxt);
                }

                if ((ediAVO.VIREMENT.REFVIRT != null) && (ediAVO.VIREMENT.REFVIRT.CRE != null)) {
                    CGlobal.WriteIni("AO", "IDCRE", ediAVO.VIREMENT.REFVIRT.CRE.IDCRE.ToString(), fNameTxt);
                    if (ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE != null)
                        CGlobal.WriteIni("AO", "NOMCRE", ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE, fNameTxt);
                    else
                        CGlobal.WriteIni("AO", "NOMCRE", "", fNameTxt);
                }
            }
            // Written after the VIREMENT block, so for any key that both blocks set, the closing
            // record's value is the one written last.
            if (ediAVO.CLOTURE != null) {
                CGlobal.WriteIni("AO", "ETAT", GetStringStr(((PmsEdiCdc.WebReference11.tETAT)ediAVO.CLOTURE.REFCLOT.ETAT).ToString()), fNameTxt);
                CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFCLT), fNameTxt);
                CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFEDI), fNameTxt);
                CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStrFromUtc(ediAVO.CLOTURE.REFCLOT.CODE.DTEDI), fNameTxt);
                CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFTC), fNameTxt);
                CGlobal.WriteIni("AO", "DTTC", GetDateTimeStrFromUtc(ediAVO.CLOTURE.REFCLOT.CODE.DTTC), fNameTxt);
                if (ediAVO.CLOTURE.REFCLOT.AFF != null) {
                    CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.IDAFF), fNameTxt);
                    CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.NOMAFF), fNameTxt);
                }
            }
            if (ediAVO.MSG != null) {
                if (ediAVO.MSG.Length > 0) {
                    // As in the other routines, only MSG[0].INFOMSG[0] is stored.
                    if ((ediAVO.MSG.Length >= 1) && (ediAVO.MSG[0].INFOMSG.Length >= 1)) {
                        infoMsg = ediAVO.MSG[0].INFOMSG[0];
                        CGlobal.WriteIni("AO", "IDMSG", GetStringStr(infoMsg.IDMSG), fNameTxt);
                        CGlobal.WriteIni("AO", "LIBMSG", GetStringStr(infoMsg.LIBMSG), fNameTxt);
                        CGlobal.WriteIni("AO", "CPLMSG", GetStringStr(infoMsg.CPLMSG), fNameTxt);
                    }
                }
            }
            if (ediAVO.CLOTURE != null) {
                if (ediAVO.CLOTURE.DEST_CLOT != null) {
                    if (ediAVO.CLOTURE.DEST_CLOT.MNTDESTSpecified)
                        CGlobal.WriteIni("DEST", "MNTDEST", ediAVO.CLOTURE.DEST_CLOT.MNTDEST.ToString(), fNameTxt);
                    else
                        CGlobal.WriteIni("DEST", "MNTDEST", "", fNameTxt);
                }
                // Same label layout as the 100 routine: NLIB first, then numbered IDLIB_/TXTLIB_
                // pairs starting at 1.
                if (ediAVO.CLOTURE.LIBS != null) {
                    CGlobal.WriteIni("CLOTURE", "NLIB", ediAVO.CLOTURE.LIBS.GetLength(0).ToString(), fNameTxt);
                    for (j = 1; j <= ediAVO.CLOTURE.LIBS.Length; j++) {
                        CGlobal.WriteIni("CLOTURE", "IDLIB_" + j.ToString(), GetStringStr(ediAVO.CLOTURE.LIBS[j - 1].IDLIB), fNameTxt);
                        CGlobal.WriteIni("CLOTURE", "TXTLIB_" + j.ToString(), GetStringStr(ediAVO.CLOTURE.LIBS[j - 1].TXTLIB), fNameTxt);
                    }
                }
                if (ediAVO.CLOTURE.ORIGINE_CLOT != null) {
                    if (ediAVO.CLOTURE.ORIGINE_CLOT.MNTOSpecified)
                        CGlobal.WriteIni("ORIGINE", "MNTO", ediAVO.CLOTURE.ORIGINE_CLOT.MNTO.ToString(), fNameTxt);
                    else
                        CGlobal.WriteIni("ORIGINE", "MNTO", "", fNameTxt);
                }
            }

            Stream stream = new FileStream(fnameAO, FileMode.Create);
            XmlTextWriter xmlWriter = new XmlTextWriter(stream, new UTF8Encoding());
            // The serializer type has to be the 11 schema's tAVOPERE. Serialize throws if ediAVO
            // is not an instance of the type the serializer was built for.
            XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference11.tAVOPERE));
            serializer.Serialize(xmlWriter, ediAVO);
            xmlWriter.Close();

            // Same two-step rename and namespace insertion, in the same order, followed by the
            // optional backup.
            ReplaceTextFile(fnameAO, "tAVOPERE", "AVOPERE");
            ReplaceTextFile(fnameAO, "<AVOPERE", "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
            makeBis(fnameAO);

            return;
        }

        /// <summary>
        /// Handles the 115 schema. Its logic matches execAOSave11; every type comes from the 115
        /// schema, including the tETAT cast, the message type and the serializer type.
        /// </summary>
        private static void execAOSave115(PmsEdiCdc.WebReference115.tAVOPERE ediAVO, string fNameTxt) {
            int i = 0;
            int j = 0;
            PmsEdiCdc.WebReference115.tMSGINFOMSG infoMsg = null;
            string fNameTxt2 = fNameTxt;
            string fnameAO = fNameTxt2.Substring(0, fNameTxt2.Length - 4) + "-AO.xml";
            if (ediAVO.VIREMENT != null) {

                // ETAT is cast to the 115 tETAT, and the closing record's ETAT below gets the same
                // cast.
                CGlobal.WriteIni("AO", "ETAT", GetStringStr(((PmsEdiCdc.WebReference115.tETAT)ediAVO.VIREMENT.REFVIRT.ETAT).ToString()), fNameTxt);
                CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFCLT), fNameTxt);
                CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEDI), fNameTxt);
                CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStrFromUtc(ediAVO.VIREMENT.REFVIRT.CODE.DTEDI), fNameTxt);
                CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFTC), fNameTxt);
                CGlobal.WriteIni("AO", "DTTC", GetDateTimeStrFromUtc(ediAVO.VIREMENT.REFVIRT.CODE.DTTC), fNameTxt);
                if (ediAVO.VIREMENT.REFVIRT.AFF != null) {
                    CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.IDAFF), fNameTxt);
                    CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.VIREMENT.REFVIRT.AFF.NOMAFF), fNameTxt);
                }

                // Same BIC keying as the 11 routine: one destination gives CODEBIC, and several
                // give CODEBIC1..CODEBICn by position, skipping empty codes.
                for (i = 0; i < ediAVO.VIREMENT.LIDEST.GetLength(0); i++) {
                    if (i == 0 && ediAVO.VIREMENT.LIDEST.GetLength(0) == 1) {
                        if (ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic != "") {
                            CGlobal.WriteIni("AO", "CODEBIC", GetStringStr(ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic), fNameTxt);
                        }
                    }
                    else {
                        if (ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic != "") {
                            CGlobal.WriteIni("AO", "CODEBIC" + (i + 1).ToString(), GetStringStr(ediAVO.VIREMENT.LIDEST[i].CPTDEST.CodeBic), fNameTxt);
                        }
                    }
                }
                if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT != null) {
                    if (ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length > 0) {
                        for (i = 0; i < ediAVO.VIREMENT.REFVIRT.CODE.REFEXT.Length; i++) {
                            CGlobal.WriteIni("AO", "REFEXT" + (i + 1) + "_NOMCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].NOMCLEEXT), fNameTxt);
                            CGlobal.WriteIni("AO", "REFEXT" + (i + 1) + "_VCLEEXT", GetStringStr(ediAVO.VIREMENT.REFVIRT.CODE.REFEXT[i].VCLEEXT), fNameTxt);
                        }
                    }
                }
                if (ediAVO.VIREMENT.REFVIRT.CATVIR != null) {
                    CGlobal.WriteIni("AO", "IDCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.IDCATVIR), fNameTxt);
                    CGlobal.WriteIni("AO", "LIBCATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.CATVIR.LIBCATVIR), fNameTxt);
                }
                if (ediAVO.VIREMENT.REFVIRT.NATVIR != null) {
                    CGlobal.WriteIni("AO", "IDNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.IDNATVIR), fNameTxt);
                    CGlobal.WriteIni("AO", "LIBNATVIR", GetStringStr(ediAVO.VIREMENT.REFVIRT.NATVIR.LIBNATVIR), fNameTxt);
                }

                if ((ediAVO.VIREMENT.REFVIRT != null) && (ediAVO.VIREMENT.REFVIRT.CRE != null)) {
                    CGlobal.WriteIni("AO", "IDCRE", ediAVO.VIREMENT.REFVIRT.CRE.IDCRE.ToString(), fNameTxt);
                    if (ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE != null)
                        CGlobal.WriteIni("AO", "NOMCRE", ediAVO.VIREMENT.REFVIRT.CRE.NOMCRE, fNameTxt);
                    else
                        CGlobal.WriteIni("AO", "NOMCRE", "", fNameTxt);
                }
            }
            // The closing record writes the shared AO keys last, after the VIREMENT block.
            if (ediAVO.CLOTURE != null) {
                CGlobal.WriteIni("AO", "ETAT", GetStringStr(((PmsEdiCdc.WebReference115.tETAT)ediAVO.CLOTURE.REFCLOT.ETAT).ToString()), fNameTxt);
                CGlobal.WriteIni("AO", "REFCLT", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFCLT), fNameTxt);
                CGlobal.WriteIni("AO", "REFEDI", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFEDI), fNameTxt);
                CGlobal.WriteIni("AO", "DTEDI", GetDateTimeStrFromUtc(ediAVO.CLOTURE.REFCLOT.CODE.DTEDI), fNameTxt);
                CGlobal.WriteIni("AO", "REFTC", GetStringStr(ediAVO.CLOTURE.REFCLOT.CODE.REFTC), fNameTxt);
                CGlobal.WriteIni("AO", "DTTC", GetDateTimeStrFromUtc(ediAVO.CLOTURE.REFCLOT.CODE.DTTC), fNameTxt);
                if (ediAVO.CLOTURE.REFCLOT.AFF != null) {
                    CGlobal.WriteIni("AO", "IDAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.IDAFF), fNameTxt);
                    CGlobal.WriteIni("AO", "NOMAFF", GetStringStr(ediAVO.CLOTURE.REFCLOT.AFF.NOMAFF), fNameTxt);
                }
            }
            if (ediAVO.MSG != null) {
                if (ediAVO.MSG.Length > 0) {
                    if ((ediAVO.MSG.Length >= 1) && (ediAVO.MSG[0].INFOMSG.Length >= 1)) {
                        infoMsg = ediAVO.MSG[0].INFOMSG[0];
                        CGlobal.WriteIni("AO", "IDMSG", GetStringStr(infoMsg.IDMSG), fNameTxt);
                        CGlobal.WriteIni("AO", "LIBMSG", GetStringStr(infoMsg.LIBMSG), fNameTxt);
                        CGlobal.WriteIni("AO", "CPLMSG", GetStringStr(infoMsg.CPLMSG), fNameTxt);
                    }
                }
            }
            if (ediAVO.CLOTURE != null) {
                if (ediAVO.CLOTURE.DEST_CLOT != null) {
                    if (ediAVO.CLOTURE.DEST_CLOT.MNTDESTSpecified)
                        CGlobal.WriteIni("DEST", "MNTDEST", ediAVO.CLOTURE.DEST_CLOT.MNTDEST.ToString(), fNameTxt);
                    else
                        CGlobal.WriteIni("DEST", "MNTDEST", "", fNameTxt);
                }
                if (ediAVO.CLOTURE.LIBS != null) {
                    CGlobal.WriteIni("CLOTURE", "NLIB", ediAVO.CLOTURE.LIBS.GetLength(0).ToString(), fNameTxt);
                    for (j = 1; j <= ediAVO.CLOTURE.LIBS.Length; j++) {
                        CGlobal.WriteIni("CLOTURE", "IDLIB_" + j.ToString(), GetStringStr(ediAVO.CLOTURE.LIBS[j - 1].IDLIB), fNameTxt);
                        CGlobal.WriteIni("CLOTURE", "TXTLIB_" + j.ToString(), GetStringStr(ediAVO.CLOTURE.LIBS[j - 1].TXTLIB), fNameTxt);
                    }
                }
                if (ediAVO.CLOTURE.ORIGINE_CLOT != null) {
                    if (ediAVO.CLOTURE.ORIGINE_CLOT.MNTOSpecified)
                        CGlobal.WriteIni("ORIGINE", "MNTO", ediAVO.CLOTURE.ORIGINE_CLOT.MNTO.ToString(), fNameTxt);
                    else
                        CGlobal.WriteIni("ORIGINE", "MNTO", "", fNameTxt);
                }
            }

            Stream stream = new FileStream(fnameAO, FileMode.Create);
            XmlTextWriter xmlWriter = new XmlTextWriter(stream, new UTF8Encoding());
            // Built for the 115 tAVOPERE so that it matches the runtime type of ediAVO.
            XmlSerializer serializer = new XmlSerializer(typeof(PmsEdiCdc.WebReference115.tAVOPERE));
            serializer.Serialize(xmlWriter, ediAVO);
            xmlWriter.Close();

            // The rename must precede the namespace insertion, because the insertion matches the
            // renamed tag.
            ReplaceTextFile(fnameAO, "tAVOPERE", "AVOPERE");
            ReplaceTextFile(fnameAO, "<AVOPERE", "<AVOPERE xmlns=\"elements.schema.notaire.edi.icdc.fr\"");
            makeBis(fnameAO);

            return;
        }
    }
}
