using System.Collections;
using System.Runtime.InteropServices;
namespace DBNamespaceLib
{
   internal sealed partial class IDBNamespaceEvents_EventProvider : IDBNamespaceEvents_Event, System.IDisposable
   {
      
      /// <summary>
      /// Kept from construction for the provider's lifetime and never released here. The connection
      /// point is looked up from it on each add that finds no connection.
      /// </summary>
      private UCOMIConnectionPointContainer m_ConnectionPointContainer;

      /// <summary>
      /// One sink helper per add call, each carrying a single delegate and its own cookie. It is
      /// null until the first add runs Init, and null again after the last remove.
      /// </summary>
      private ArrayList m_aEventSinkHelpers;

      /// <summary>
      /// Null means not connected. The add methods test this field, not the list, to decide whether
      /// to run Init.
      /// </summary>
      private UCOMIConnectionPoint m_ConnectionPoint;

      /// <summary>
      /// Runs only under the lock and only when m_ConnectionPoint is null. If FindConnectionPoint
      /// throws, m_ConnectionPoint stays null and the next add tries again. The list is replaced
      /// only after a connection point is found.
      /// </summary>
      private void Init()
      {
         // tempGuid set to IID of IDBNamespaceEvents
         UCOMIConnectionPoint tempConnectionPoint = null;
         // Guid(byte[]) requires exactly 16 bytes and reads its first three fields little-endian,
         // so this array is not the textual GUID written out in order.
         System.Guid tempGuid = new System.Guid(new byte[]{0xBE, 0x01, 0xDC, 0xA6, 0xD9, 0x76, 0xD7, 0x44, 0x95, 0x4E, 0x80, 0xE9, 0x90, 0x59, 0x6A, 0x1A});

         // Find the connection point for the supplied interface.
         m_ConnectionPointContainer.FindConnectionPoint(ref tempGuid, out tempConnectionPoint);

         // Set member var. to the new connection point.
         m_ConnectionPoint = tempConnectionPoint;

         // Create the array that will hold the event sink helpers.
         m_aEventSinkHelpers = new ArrayList();
      }

      /// <summary>
      /// Subscribes one handler by advising a new sink on the shared connection point, creating
      /// that connection on first use.
      /// </summary>
      public void add_OnObjectOwnerChanged(IDBNamespaceEvents_OnObjectOwnerChangedEventHandler value)
      {
         // Lock so we can't add and remove at the same time and leave the array in an unstable state.
         System.Threading.Monitor.Enter(this);
         // The lock is taken on this instance, so any outside code that locks the provider object
         // contends with subscribe and unsubscribe.
         try
         {
            // If not previously initialized ...
            if (m_ConnectionPoint == null)
            {
               // ... initialize the Connection Point.
               Init();
            }

            // Create an instance of the sink helper.
            IDBNamespaceEvents_SinkHelper EventSinkHelper = new IDBNamespaceEvents_SinkHelper();

            // Every add advises its own sink and gets its own cookie, even for a handler that is
            // already subscribed.
            // If Advise throws, the helper never reaches the list, so every entry in the list
            // holds a valid cookie. A connection point that Init obtained just before stays held
            // with an empty list.
            // The cookie is the only way Unadvise can identify this sink later.
            m_ConnectionPoint.Advise(EventSinkHelper, out EventSinkHelper.m_dwCookie);

            EventSinkHelper.m_OnObjectOwnerChangedDelegate = value;

            m_aEventSinkHelpers.Add(EventSinkHelper);
         }
         finally
         {
            // Releasing in finally keeps the lock from staying held when Init or Advise throws.
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Unsubscribes one handler: drops its sink, unadvises it, and releases the connection point
      /// once no sinks remain.
      /// </summary>
      public void remove_OnObjectOwnerChanged(IDBNamespaceEvents_OnObjectOwnerChangedEventHandler value)
      {
         // Lock so no other threads can hit the list while we're doing this.
         System.Threading.Monitor.Enter(this);
         try
         {
            // Go through the list of sinks until the sink is found; with no list (before the
            // first add, after the last remove) there is nothing to go through.
            int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
            // count is read once, before the loop. That is only sound because the loop breaks
            // right after RemoveAt, so the shrunken list is never indexed with the old bound.
            for (int index = 0; index < count; ++index)
            {
               // Get the current sink.
               IDBNamespaceEvents_SinkHelper EventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[index];

               // Delegate equality compares target and method (and the whole invocation list for
               // multicast delegates), so a fresh delegate built from the same method still
               // matches. Sinks made for other events leave this field null and are skipped. The
               // entry leaves the list before Unadvise runs, so if Unadvise throws, the sink is
               // already gone from the list. A handler that was never added leaves both the list
               // and the connection untouched.
               if ((EventSinkHelper.m_OnObjectOwnerChangedDelegate != null) && EventSinkHelper.m_OnObjectOwnerChangedDelegate.Equals(value))
               {
                  // We found the sink so remove it from the list.
                  m_aEventSinkHelpers.RemoveAt(index);

                  // Unadvise the corresponding sink.
                  m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);

                  // If the list is empty ...
                  if (count == 1)
                  {
                     // .. release the outgoing interface.
                     Marshal.ReleaseComObject(m_ConnectionPoint);

                     // count == 1 means the list has just become empty. Nulling this field is what
                     // makes the next add call Init again, which looks up a fresh connection point
                     // through the container held since construction.
                     m_ConnectionPoint = null;

                     //  Set the event sink array to null.
                     m_aEventSinkHelpers = null;
                  }
                  // One call removes one subscription, so a handler added twice needs two removes.
                  break;
               }
            }
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same steps as add_OnObjectOwnerChanged; only the delegate field set on the sink differs.
      /// </summary>
      public void add_OnObjectPropertiesChanged(IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler value)
      {
         // Lock so we can't add and remove at the same time and leave the array in an unstable state.
         System.Threading.Monitor.Enter(this);
         try
         {
            // If not previously initialized ...
            if (m_ConnectionPoint == null)
            {
               // ... initialize the Connection Point.
               Init();
            }

            // Create an instance of the sink helper.
            IDBNamespaceEvents_SinkHelper EventSinkHelper = new IDBNamespaceEvents_SinkHelper();

            m_ConnectionPoint.Advise(EventSinkHelper, out EventSinkHelper.m_dwCookie);

            EventSinkHelper.m_OnObjectPropertiesChangedDelegate = value;

            m_aEventSinkHelpers.Add(EventSinkHelper);
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same search and release as remove_OnObjectOwnerChanged, matching on
      /// m_OnObjectPropertiesChangedDelegate.
      /// </summary>
      public void remove_OnObjectPropertiesChanged(IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler value)
      {
         // Lock so no other threads can hit the list while we're doing this.
         System.Threading.Monitor.Enter(this);
         try
         {
            // Go through the list of sinks until the sink is found; with no list (before the
            // first add, after the last remove) there is nothing to go through.
            int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
            for (int index = 0; index < count; ++index)
            {
               // Get the current sink.
               IDBNamespaceEvents_SinkHelper EventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[index];

               if ((EventSinkHelper.m_OnObjectPropertiesChangedDelegate != null) && EventSinkHelper.m_OnObjectPropertiesChangedDelegate.Equals(value))
               {
                  // We found the sink so remove it from the list.
                  m_aEventSinkHelpers.RemoveAt(index);

                  // Unadvise the corresponding sink.
                  m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);

                  // If the list is empty ...
                  if (count == 1)
                  {
                     // .. release the outgoing interface.
                     Marshal.ReleaseComObject(m_ConnectionPoint);

                     m_ConnectionPoint = null;

                     //  Set the event sink array to null.
                     m_aEventSinkHelpers = null;
                  }
                  break;
               }
            }
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same steps as add_OnObjectOwnerChanged; only the delegate field set on the sink differs.
      /// </summary>
      public void add_OnObjectRenamed(IDBNamespaceEvents_OnObjectRenamedEventHandler value)
      {
         // Lock so we can't add and remove at the same time and leave the array in an unstable state.
         System.Threading.Monitor.Enter(this);
         try
         {
            // If not previously initialized ...
            if (m_ConnectionPoint == null)
            {
               // ... initialize the Connection Point.
               Init();
            }

            // Create an instance of the sink helper.
            IDBNamespaceEvents_SinkHelper EventSinkHelper = new IDBNamespaceEvents_SinkHelper();

            m_ConnectionPoint.Advise(EventSinkHelper, out EventSinkHelper.m_dwCookie);

            EventSinkHelper.m_OnObjectRenamedDelegate = value;

            m_aEventSinkHelpers.Add(EventSinkHelper);
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same search and release as remove_OnObjectOwnerChanged, matching on
      /// m_OnObjectRenamedDelegate.
      /// </summary>
      public void remove_OnObjectRenamed(IDBNamespaceEvents_OnObjectRenamedEventHandler value)
      {
         // Lock so no other threads can hit the list while we're doing this.
         System.Threading.Monitor.Enter(this);
         try
         {
            // Go through the list of sinks until the sink is found; with no list (before the
            // first add, after the last remove) there is nothing to go through.
            int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
            for (int index = 0; index < count; ++index)
            {
               // Get the current sink.
               IDBNamespaceEvents_SinkHelper EventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[index];

               if ((EventSinkHelper.m_OnObjectRenamedDelegate != null) && EventSinkHelper.m_OnObjectRenamedDelegate.Equals(value))
               {
                  // We found the sink so remove it from the list.
                  m_aEventSinkHelpers.RemoveAt(index);

                  // Unadvise the corresponding sink.
                  m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);

                  // If the list is empty ...
                  if (count == 1)
                  {
                     // .. release the outgoing interface.
                     Marshal.ReleaseComObject(m_ConnectionPoint);

                     m_ConnectionPoint = null;

                     //  Set the event sink array to null.
                     m_aEventSinkHelpers = null;
                  }
                  break;
               }
            }
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same steps as add_OnObjectOwnerChanged; only the delegate field set on the sink differs.
      /// </summary>
      public void add_OnObjectRemoved(IDBNamespaceEvents_OnObjectRemovedEventHandler value)
      {
         // Lock so we can't add and remove at the same time and leave the array in an unstable state.
         System.Threading.Monitor.Enter(this);
         try
         {
            // If not previously initialized ...
            if (m_ConnectionPoint == null)
            {
               // ... initialize the Connection Point.
               Init();
            }

            // Create an instance of the sink helper.
            IDBNamespaceEvents_SinkHelper EventSinkHelper = new IDBNamespaceEvents_SinkHelper();

            m_ConnectionPoint.Advise(EventSinkHelper, out EventSinkHelper.m_dwCookie);

            EventSinkHelper.m_OnObjectRemovedDelegate = value;

            m_aEventSinkHelpers.Add(EventSinkHelper);
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same search and release as remove_OnObjectOwnerChanged, matching on
      /// m_OnObjectRemovedDelegate.
      /// </summary>
      public void remove_OnObjectRemoved(IDBNamespaceEvents_OnObjectRemovedEventHandler value)
      {
         // Lock so no other threads can hit the list while we're doing this.
         System.Threading.Monitor.Enter(this);
         try
         {
            // Go through the list of sinks until the sink is found; with no list (before the
            // first add, after the last remove) there is nothing to go through.
            int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
            for (int index = 0; index < count; ++index)
            {
               // Get the current sink.
               IDBNamespaceEvents_SinkHelper EventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[index];

               if ((EventSinkHelper.m_OnObjectRemovedDelegate != null) && EventSinkHelper.m_OnObjectRemovedDelegate.Equals(value))
               {
                  // We found the sink so remove it from the list.
                  m_aEventSinkHelpers.RemoveAt(index);

                  // Unadvise the corresponding sink.
                  m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);

                  // If the list is empty ...
                  if (count == 1)
                  {
                     // .. release the outgoing interface.
                     Marshal.ReleaseComObject(m_ConnectionPoint);

                     m_ConnectionPoint = null;

                     //  Set the event sink array to null.
                     m_aEventSinkHelpers = null;
                  }
                  break;
               }
            }
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same steps as add_OnObjectOwnerChanged; only the delegate field set on the sink differs.
      /// </summary>
      public void add_OnObjectAdded(IDBNamespaceEvents_OnObjectAddedEventHandler value)
      {
         // Lock so we can't add and remove at the same time and leave the array in an unstable state.
         System.Threading.Monitor.Enter(this);
         try
         {
            // If not previously initialized ...
            if (m_ConnectionPoint == null)
            {
               // ... initialize the Connection Point.
               Init();
            }

            // Create an instance of the sink helper.
            IDBNamespaceEvents_SinkHelper EventSinkHelper = new IDBNamespaceEvents_SinkHelper();

            m_ConnectionPoint.Advise(EventSinkHelper, out EventSinkHelper.m_dwCookie);

            EventSinkHelper.m_OnObjectAddedDelegate = value;

            m_aEventSinkHelpers.Add(EventSinkHelper);
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same search and release as remove_OnObjectOwnerChanged, matching on
      /// m_OnObjectAddedDelegate.
      /// </summary>
      public void remove_OnObjectAdded(IDBNamespaceEvents_OnObjectAddedEventHandler value)
      {
         // Lock so no other threads can hit the list while we're doing this.
         System.Threading.Monitor.Enter(this);
         try
         {
            // Go through the list of sinks until the sink is found; with no list (before the
            // first add, after the last remove) there is nothing to go through.
            int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
            for (int index = 0; index < count; ++index)
            {
               // Get the current sink.
               IDBNamespaceEvents_SinkHelper EventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[index];

               if ((EventSinkHelper.m_OnObjectAddedDelegate != null) && EventSinkHelper.m_OnObjectAddedDelegate.Equals(value))
               {
                  // We found the sink so remove it from the list.
                  m_aEventSinkHelpers.RemoveAt(index);

                  // Unadvise the corresponding sink.
                  m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);

                  // If the list is empty ...
                  if (count == 1)
                  {
                     // .. release the outgoing interface.
                     Marshal.ReleaseComObject(m_ConnectionPoint);

                     m_ConnectionPoint = null;

                     //  Set the event sink array to null.
                     m_aEventSinkHelpers = null;
                  }
                  break;
               }
            }
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same steps as add_OnObjectOwnerChanged; only the delegate field set on the sink differs.
      /// </summary>
      public void add_EndNotificationProcess(IDBNamespaceEvents_EndNotificationProcessEventHandler value)
      {
         // Lock so we can't add and remove at the same time and leave the array in an unstable state.
         System.Threading.Monitor.Enter(this);
         try
         {
            // If not previously initialized ...
            if (m_ConnectionPoint == null)
            {
               // ... initialize the Connection Point.
               Init();
            }

            // Create an instance of the sink helper.
            IDBNamespaceEvents_SinkHelper EventSinkHelper = new IDBNamespaceEvents_SinkHelper();

            m_ConnectionPoint.Advise(EventSinkHelper, out EventSinkHelper.m_dwCookie);

            EventSinkHelper.m_EndNotificationProcessDelegate = value;

            m_aEventSinkHelpers.Add(EventSinkHelper);
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same search and release as remove_OnObjectOwnerChanged, matching on
      /// m_EndNotificationProcessDelegate.
      /// </summary>
      public void remove_EndNotificationProcess(IDBNamespaceEvents_EndNotificationProcessEventHandler value)
      {
         // Lock so no other threads can hit the list while we're doing this.
         System.Threading.Monitor.Enter(this);
         try
         {
            // Go through the list of sinks until the sink is found; with no list (before the
            // first add, after the last remove) there is nothing to go through.
            int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
            for (int index = 0; index < count; ++index)
            {
               // Get the current sink.
               IDBNamespaceEvents_SinkHelper EventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[index];

               if ((EventSinkHelper.m_EndNotificationProcessDelegate != null) && EventSinkHelper.m_EndNotificationProcessDelegate.Equals(value))
               {
                  // We found the sink so remove it from the list.
                  m_aEventSinkHelpers.RemoveAt(index);

                  // Unadvise the corresponding sink.
                  m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);

                  // If the list is empty ...
                  if (count == 1)
                  {
                     // .. release the outgoing interface.
                     Marshal.ReleaseComObject(m_ConnectionPoint);

                     m_ConnectionPoint = null;

                     //  Set the event sink array to null.
                     m_aEventSinkHelpers = null;
                  }
                  break;
               }
            }
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same steps as add_OnObjectOwnerChanged; only the delegate field set on the sink differs.
      /// </summary>
      public void add_BeginNotificationProcess(IDBNamespaceEvents_BeginNotificationProcessEventHandler value)
      {
         // Lock so we can't add and remove at the same time and leave the array in an unstable state.
         System.Threading.Monitor.Enter(this);
         try
         {
            // If not previously initialized ...
            if (m_ConnectionPoint == null)
            {
               // ... initialize the Connection Point.
               Init();
            }

            // Create an instance of the sink helper.
            IDBNamespaceEvents_SinkHelper EventSinkHelper = new IDBNamespaceEvents_SinkHelper();

            m_ConnectionPoint.Advise(EventSinkHelper, out EventSinkHelper.m_dwCookie);

            EventSinkHelper.m_BeginNotificationProcessDelegate = value;

            m_aEventSinkHelpers.Add(EventSinkHelper);
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Same search and release as remove_OnObjectOwnerChanged, matching on
      /// m_BeginNotificationProcessDelegate.
      /// </summary>
      public void remove_BeginNotificationProcess(IDBNamespaceEvents_BeginNotificationProcessEventHandler value)
      {
         // Lock so no other threads can hit the list while we're doing this.
         System.Threading.Monitor.Enter(this);
         try
         {
            // Go through the list of sinks until the sink is found; with no list (before the
            // first add, after the last remove) there is nothing to go through.
            int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
            for (int index = 0; index < count; ++index)
            {
               // Get the current sink.
               IDBNamespaceEvents_SinkHelper EventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[index];

               if ((EventSinkHelper.m_BeginNotificationProcessDelegate != null) && EventSinkHelper.m_BeginNotificationProcessDelegate.Equals(value))
               {
                  // We found the sink so remove it from the list.
                  m_aEventSinkHelpers.RemoveAt(index);

                  // Unadvise the corresponding sink.
                  m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);

                  // If the list is empty ...
                  if (count == 1)
                  {
                     // .. release the outgoing interface.
                     Marshal.ReleaseComObject(m_ConnectionPoint);

                     m_ConnectionPoint = null;

                     //  Set the event sink array to null.
                     m_aEventSinkHelpers = null;
                  }
                  break;
               }
            }
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      /// <summary>
      /// Runs from Dispose or from the runtime. Unadvises every sink helper still listed and lets
      /// go of the connection point, as the remove methods do for the last handler; a connection
      /// point that isn't a COM object (there is no COM under Mono) has no reference to release.
      /// </summary>
      ~IDBNamespaceEvents_EventProvider()
      {
         System.Threading.Monitor.Enter(this);
         try
         {
            if (m_ConnectionPoint != null)
            {
               foreach (IDBNamespaceEvents_SinkHelper EventSinkHelper in m_aEventSinkHelpers)
               {
                  m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
               }
               if (Marshal.IsComObject(m_ConnectionPoint))
               {
                  Marshal.ReleaseComObject(m_ConnectionPoint);
               }
               m_ConnectionPoint = null;
               m_aEventSinkHelpers = null;
            }
         }
         finally
         {
            System.Threading.Monitor.Exit(this);
         }
      }

      // Constructor for the IDBNamespaceEvents_EventProvider class.
      public IDBNamespaceEvents_EventProvider(object ConnectionPointContainer)
      {
         // Store the reference to the connection point container.
         m_ConnectionPointContainer = (UCOMIConnectionPointContainer) ConnectionPointContainer;
      }

      /// <summary>
      /// Invoking Finalize through reflection dispatches virtually, so whatever Finalize this
      /// object carries runs here on the calling thread. SuppressFinalize then keeps the runtime
      /// from running it a second time on the finalizer thread.
      /// </summary>
      public void Dispose()
      {
         // Perform application-defined tasks associated with freeing, releasing,or resetting unmanaged resources.
         typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);

         // Request that the runtime not call the Finalize method of the current object.
         System.GC.SuppressFinalize(this);
      }
   }
}
