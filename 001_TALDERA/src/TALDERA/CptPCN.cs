/*
 * One entry of the chart-of-accounts list offered by ucCptCompta: the account root that a ledger
 * account is renumbered under, and the label shown in the list. The label starts with the account
 * number, so searching the list by the text of an entry finds it by its number.
 */
namespace TALDERA
{
    public class CptPCN
    {
        /// <summary>
        /// Account root, or "??????" for the placeholder and "000000" for the closing entry.
        /// </summary>
        public string sNCPT;
        public string sLibelle;

        public CptPCN(string sNCPT, string sLibelle)
        {
            this.sNCPT = sNCPT;
            this.sLibelle = sLibelle;
        }

        public override string ToString()
        {
            return sLibelle;
        }
    }
}
