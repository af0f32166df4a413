/*
 * COM interface of cDAPEvent: the event type and its argument, both read-only.
 */
using System;
using System.Runtime.InteropServices;

namespace TALDERA
{
    [Guid("016A5173-D82D-4EEA-8222-BAAA5D274EDB")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IcDAPEvent
    {
        enumEventType eventType { get; }
        object eventArg { get; }
    }
}
