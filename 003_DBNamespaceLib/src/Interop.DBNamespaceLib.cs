namespace DBNamespaceLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The catalog server's notifications, as its connection point calls them on each advised
    /// sink. The Guid is the IID by which the event provider finds that connection point.
    /// </summary>
    [Guid("A6DC01BE-76D9-44D7-954E-80E990596A1A")]
    public interface IDBNamespaceEvents {
        
        void OnObjectOwnerChanged(object Object, string OwnerName);
        
        void OnObjectPropertiesChanged(object Object);
        
        void OnObjectRenamed(object Object, string Name);
        
        void OnObjectRemoved(object Object);
        
        void OnObjectAdded(object Object);
        
        void EndNotificationProcess();
        
        void BeginNotificationProcess();
    }
    
    /// <summary>
    /// The notifications as events: each add or remove goes to the provider's add_ or remove_
    /// method of the same name.
    /// </summary>
    [ComEventInterface(typeof(IDBNamespaceEvents), typeof(IDBNamespaceEvents_EventProvider))]
    [ComVisible(false)]
    public interface IDBNamespaceEvents_Event {
        
        event IDBNamespaceEvents_OnObjectOwnerChangedEventHandler OnObjectOwnerChanged;
        
        event IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler OnObjectPropertiesChanged;
        
        event IDBNamespaceEvents_OnObjectRenamedEventHandler OnObjectRenamed;
        
        event IDBNamespaceEvents_OnObjectRemovedEventHandler OnObjectRemoved;
        
        event IDBNamespaceEvents_OnObjectAddedEventHandler OnObjectAdded;
        
        event IDBNamespaceEvents_EndNotificationProcessEventHandler EndNotificationProcess;
        
        event IDBNamespaceEvents_BeginNotificationProcessEventHandler BeginNotificationProcess;
    }
    
    [ComVisible(false)]
    public delegate void IDBNamespaceEvents_OnObjectOwnerChangedEventHandler(object Object, string OwnerName);
    
    [ComVisible(false)]
    public delegate void IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler(object Object);
    
    [ComVisible(false)]
    public delegate void IDBNamespaceEvents_OnObjectRenamedEventHandler(object Object, string Name);
    
    [ComVisible(false)]
    public delegate void IDBNamespaceEvents_OnObjectRemovedEventHandler(object Object);
    
    [ComVisible(false)]
    public delegate void IDBNamespaceEvents_OnObjectAddedEventHandler(object Object);
    
    [ComVisible(false)]
    public delegate void IDBNamespaceEvents_EndNotificationProcessEventHandler();
    
    [ComVisible(false)]
    public delegate void IDBNamespaceEvents_BeginNotificationProcessEventHandler();
}
