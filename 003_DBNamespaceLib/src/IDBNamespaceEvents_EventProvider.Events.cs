/*
 * Implements each IDBNamespaceEvents_Event event explicitly, forwarding the handler to the
 * provider's add_ or remove_ method of the same name. Subscribing through that interface, which
 * the ComEventInterface attribute ties to this provider, therefore reaches those methods.
 */
namespace DBNamespaceLib
{
   /// <summary>
   /// The IDBNamespaceEvents_Event interface that the provider implements, each event handed to
   /// the provider's add_ and remove_ method of the same name.
   /// </summary>
   internal sealed partial class IDBNamespaceEvents_EventProvider
   {
      /// <summary>
      /// Only the OnObjectOwnerChanged and OnObjectRenamed handlers take a string besides the
      /// object. EndNotificationProcess and BeginNotificationProcess take no arguments.
      /// </summary>
      event IDBNamespaceEvents_OnObjectOwnerChangedEventHandler IDBNamespaceEvents_Event.OnObjectOwnerChanged { add { add_OnObjectOwnerChanged(value); } remove { remove_OnObjectOwnerChanged(value); } }
      event IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler IDBNamespaceEvents_Event.OnObjectPropertiesChanged { add { add_OnObjectPropertiesChanged(value); } remove { remove_OnObjectPropertiesChanged(value); } }
      event IDBNamespaceEvents_OnObjectRenamedEventHandler IDBNamespaceEvents_Event.OnObjectRenamed { add { add_OnObjectRenamed(value); } remove { remove_OnObjectRenamed(value); } }
      event IDBNamespaceEvents_OnObjectRemovedEventHandler IDBNamespaceEvents_Event.OnObjectRemoved { add { add_OnObjectRemoved(value); } remove { remove_OnObjectRemoved(value); } }
      event IDBNamespaceEvents_OnObjectAddedEventHandler IDBNamespaceEvents_Event.OnObjectAdded { add { add_OnObjectAdded(value); } remove { remove_OnObjectAdded(value); } }
      event IDBNamespaceEvents_EndNotificationProcessEventHandler IDBNamespaceEvents_Event.EndNotificationProcess { add { add_EndNotificationProcess(value); } remove { remove_EndNotificationProcess(value); } }
      event IDBNamespaceEvents_BeginNotificationProcessEventHandler IDBNamespaceEvents_Event.BeginNotificationProcess { add { add_BeginNotificationProcess(value); } remove { remove_BeginNotificationProcess(value); } }
   }
}
