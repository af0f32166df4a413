/*
 * Pairs an event type with an argument for COM clients, which reach it only through IcDAPEvent
 * because no class interface is generated. Both values are set once, in the constructor.
 */
using System;
using System.Runtime.InteropServices;

namespace TALDERA
{
	/// <SUMMARY>
	/// Summary description for DAPEvent.
	/// </SUMMARY>
	[Guid("979E8913-CF8F-4d7b-96D6-2AA930DFCD92")]
	[ClassInterface(ClassInterfaceType.None)]
	public class cDAPEvent : IcDAPEvent
	{

		private enumEventType _eventType;
		private object _eventArg;

		/// <summary>
		/// The argument is stored as given, null included.
		/// </summary>
		public cDAPEvent(enumEventType eventType, object eventArg)
		{
			this._eventType = eventType;
			this._eventArg = eventArg;
		}

		#region IcDAPEvent Membres

		public TALDERA.enumEventType eventType
		{
			get
			{
				return _eventType;
			}
		}

		public object eventArg
		{
			get
			{
				return _eventArg;
			}
		}

		#endregion

	}
}
