/*
 * Sorts cDAPCptRenum entries by their sNewNCPT text.
 */
using System;
using System.Collections.Generic;

namespace TALDERA {
    public class cDAPCptRenumComparer : IComparer<cDAPCptRenum> {
        public int Compare(cDAPCptRenum elem1, cDAPCptRenum elem2) {
            string sNCPT1;
            string sNCPT2;
            sNCPT1 = elem1.sNewNCPT;
            sNCPT2 = elem2.sNewNCPT;
            // The order is culture-sensitive text, not numeric, so "10" sorts before "9"; a null
            // elem1 or elem1.sNewNCPT throws.
            return sNCPT1.CompareTo(sNCPT2);
        }
    }
}
