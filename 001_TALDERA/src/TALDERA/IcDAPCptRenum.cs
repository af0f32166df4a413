/*
 * COM interfaces of cDAPCptRenum (one account renumbering) and cDAPCptRenumList (the list of
 * them, saved to and loaded from XML). The generic items list stays off the COM interface;
 * COM clients go through itemsCount and GetItem.
 */
using System;
using System.Runtime.InteropServices;

namespace TALDERA
{
    [Guid("E78AD278-8FBD-4873-AD7D-96A79976A2B4")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IcDAPCptRenum
    {
        string newNCPT { get; }
        string newIntitule { get; set; }
        string oldNCPT { get; }
        string oldIntitule { get; }
        double solde { get; }
    }

    [Guid("973135A4-98F6-426A-A15A-9DDE9DC06C66")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IcDAPCptRenumList
    {
        int itemsCount { get; }
        void Dispose();
        void SaveToXml(string sFileNameXML);
        void LoadFromXml(string sFileNameXML);
        void SortOnNewNCPT();
        void AddItem(cDAPCptRenum item);
        cDAPCptRenum GetItem(int index);
    }
}
