/*
 * Receives COM event callbacks for the IDBNamespaceEvents interface and forwards each one to a
 * matching .NET delegate. Code elsewhere creates the helper, assigns the public delegate fields it
 * wants, and sets m_dwCookie. Each interface method checks its own delegate and invokes it with
 * the same arguments. Callbacks whose delegate is still null are dropped without error.
 */
namespace DBNamespaceLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated, so COM callers reach this
    /// object only through the interfaces it implements, here IDBNamespaceEvents.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class IDBNamespaceEvents_SinkHelper : IDBNamespaceEvents {
        
        /// <summary>
        /// Each of the seven delegate fields receives the calls of one interface method; they start
        /// null, and any left null makes its event a no-op.
        /// </summary>
        public IDBNamespaceEvents_OnObjectOwnerChangedEventHandler m_OnObjectOwnerChangedDelegate;
        
        public IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler m_OnObjectPropertiesChangedDelegate;
        
        public IDBNamespaceEvents_OnObjectRenamedEventHandler m_OnObjectRenamedDelegate;
        
        public IDBNamespaceEvents_OnObjectRemovedEventHandler m_OnObjectRemovedDelegate;
        
        public IDBNamespaceEvents_OnObjectAddedEventHandler m_OnObjectAddedDelegate;
        
        public IDBNamespaceEvents_EndNotificationProcessEventHandler m_EndNotificationProcessDelegate;
        
        public IDBNamespaceEvents_BeginNotificationProcessEventHandler m_BeginNotificationProcessDelegate;
        
        /// <summary>
        /// Starts at 0 in the constructor; this class never reads or changes it afterwards, so its
        /// value is set from outside.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Passes both arguments through unchanged; for example, a renamed owner arrives at the
        /// delegate as the same object and the new owner string.
        /// </summary>
        public void OnObjectOwnerChanged(object Object, string OwnerName) {
            if ((this.m_OnObjectOwnerChangedDelegate != null)) {
                this.m_OnObjectOwnerChangedDelegate(Object, OwnerName);
            }
        }
        
        public void OnObjectPropertiesChanged(object Object) {
            if ((this.m_OnObjectPropertiesChangedDelegate != null)) {
                this.m_OnObjectPropertiesChangedDelegate(Object);
            }
        }
        
        public void OnObjectRenamed(object Object, string Name) {
            if ((this.m_OnObjectRenamedDelegate != null)) {
                this.m_OnObjectRenamedDelegate(Object, Name);
            }
        }
        
        public void OnObjectRemoved(object Object) {
            if ((this.m_OnObjectRemovedDelegate != null)) {
                this.m_OnObjectRemovedDelegate(Object);
            }
        }
        
        public void OnObjectAdded(object Object) {
            if ((this.m_OnObjectAddedDelegate != null)) {
                this.m_OnObjectAddedDelegate(Object);
            }
        }
        
        /// <summary>
        /// Takes no arguments, so the delegate is invoked with none and gets no detail about the
        /// notification.
        /// </summary>
        public void EndNotificationProcess() {
            if ((this.m_EndNotificationProcessDelegate != null)) {
                this.m_EndNotificationProcessDelegate();
            }
        }
        
        public void BeginNotificationProcess() {
            if ((this.m_BeginNotificationProcessDelegate != null)) {
                this.m_BeginNotificationProcessDelegate();
            }
        }
        
        /// <summary>
        /// Being internal, instances can only be created inside this assembly, and every field
        /// begins at its default before any delegate is assigned.
        /// </summary>
        internal IDBNamespaceEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnObjectOwnerChangedDelegate = null;
            this.m_OnObjectPropertiesChangedDelegate = null;
            this.m_OnObjectRenamedDelegate = null;
            this.m_OnObjectRemovedDelegate = null;
            this.m_OnObjectAddedDelegate = null;
            this.m_EndNotificationProcessDelegate = null;
            this.m_BeginNotificationProcessDelegate = null;
        }
    }
}
