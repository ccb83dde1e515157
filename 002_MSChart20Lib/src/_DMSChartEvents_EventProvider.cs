/*
 * Connects .NET event handlers to a COM object's outgoing event interface through the COM
 * connection-point protocol. The constructor keeps the object's connection-point container. The
 * first add_ call of any kind runs Init, which fetches the connection point for the events
 * interface and starts an empty helper list. Each add_ call advises a new sink helper that carries
 * one delegate, and lists it with its cookie. Each remove_ call unadvises the first helper whose
 * delegate of that kind equals the handler, and releases the connection point when that helper was
 * the last one listed. Dispose runs the finalizer body early.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;

namespace MSChart20Lib {
  internal sealed partial class _DMSChartEvents_EventProvider : _DMSChartEvents_Event, IDisposable {
    /// <summary>
    /// Set once by the constructor and never replaced. Init queries it each time the connection
    /// point is null, so it must stay usable for the provider's whole life.
    /// </summary>
    private UCOMIConnectionPointContainer m_ConnectionPointContainer; 
    /// <summary>
    /// Holds one sink helper per successful add_ call, with every event kind mixed together in add
    /// order. Init creates it alongside m_ConnectionPoint, and the last remove and the finalizer
    /// null the two together.
    /// </summary>
    private ArrayList m_aEventSinkHelpers; 
    /// <summary>
    /// Null until the first add_ call, and null again after the last helper is removed or the
    /// finalizer body runs. Every add_ method tests it to decide whether Init must run first.
    /// </summary>
    private UCOMIConnectionPoint m_ConnectionPoint; 
    /// <summary>
    /// Replaces both shared fields, so it runs only from the add_ methods, each of which already
    /// holds the provider lock.
    /// </summary>
    private void Init() { 
      UCOMIConnectionPoint pICP = null; 
      // Interface identifier handed to FindConnectionPoint. The connection point returned is the
      // one for that outgoing interface, and Advise on it expects sinks that implement the same
      // interface.
      Guid eventsInterfaceId = new Guid(0x3A2B370B, 0xBA0A, 0x11d1, 0xB1, 0x37, 0x00, 0x00, 0xF8, 0x75, 0x3F, 0x5D);
      // If this call throws, m_ConnectionPoint is never assigned and stays null, so the next add_
      // call tries Init again.
      m_ConnectionPointContainer.FindConnectionPoint(ref eventsInterfaceId, out pICP); 
      // Starts a new empty list even if an old one existed. Init only runs while m_ConnectionPoint
      // is null, and the remove and finalizer paths null the list at the same moment they null the
      // connection point.
      m_ConnectionPoint = pICP; m_aEventSinkHelpers = new ArrayList(); 
    } 
    /// <summary>
    /// Subscribes handler to MouseUp by giving it a sink helper of its own. Calling this twice with
    /// the same handler advises two helpers with two cookies, and two remove_MouseUp calls are then
    /// needed to drop both.
    /// </summary>
    public void add_MouseUp(_DMSChartEvents_MouseUpEventHandler handler) { 
      // Locks the provider instance itself, so add_, remove_ and the finalizer body for every
      // event kind run one at a time. The finally block releases the lock even when Init or Advise
      // throws.
      System.Threading.Monitor.Enter(this); 
      try { 
        // No connection point is fetched until a handler is actually added. After the last
        // removal, this branch fetches a new one.
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        // Advise runs before the helper is stored, so if it throws, the list is left as it was and
        // no cookie is kept.
        // The cookie is the only key Unadvise accepts for this sink, so it travels with the helper
        // until removal.
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        // A null handler is stored as given. remove_MouseUp can never match it, because that
        // method skips helpers whose MouseUp field is null.
        helper.m_MouseUpDelegate = handler; 
        // Listing the helper is what lets remove_MouseUp and the finalizer find its cookie later.
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Removes at most one helper: the first one, in add order, whose MouseUp delegate equals
    /// handler. Example: after add_Click(a), add_MouseUp(b), add_MouseUp(b), the list is [Click a,
    /// MouseUp b, MouseUp b]. remove_MouseUp(b) skips index 0 because it has no MouseUp delegate,
    /// removes index 1, and leaves one MouseUp b helper advised.
    /// </summary>
    public void remove_MouseUp(_DMSChartEvents_MouseUpEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        // len is read once before the loop, but the loop breaks right after RemoveAt, so the
        // shortened list is never indexed with the old count. If no helper matches, or there is
        // no list (before the first add, after the last remove), the loop runs out and nothing
        // changes.
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          // The null test passes over helpers with no MouseUp delegate and keeps Equals from being
          // called on null. Delegate Equals compares target and method, so a newly built delegate
          // for the same method on the same object matches the one that was added.
          if (helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler)) { 
            // The helper leaves the list before Unadvise runs. If Unadvise throws, the helper is
            // already out of the list and the release below is skipped.
            m_aEventSinkHelpers.RemoveAt(i); 
            // Uses the cookie that Advise returned for this helper. Once this succeeds, the object
            // stops calling the helper.
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            // len is the count taken before RemoveAt, so len == 1 means the list is now empty.
            // Example: with one Click helper and this MouseUp helper, len is 2 and nothing is
            // released. Removing the remaining Click helper later gives len 1 and triggers the
            // release.
            if (len == 1) { 
              // Decrements the runtime callable wrapper's reference count on the connection point,
              // so the COM reference is let go now instead of at garbage collection.
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              // Nulling both fields together returns the provider to its starting state, so the
              // next add_ call of any kind runs Init again.
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Takes the same path as add_MouseUp, but stores handler in the helper's MouseMove field. Only
    /// that field is assigned here, and only remove_MouseMove compares it.
    /// </summary>
    public void add_MouseMove(_DMSChartEvents_MouseMoveEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        // If Advise throws, the finally block still releases the lock. Any connection point Init
        // fetched during this call is kept for later calls.
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_MouseMoveDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Walks the shared list from index 0. With two helpers holding the same MouseMove handler, the
    /// earlier one is removed and the later one stays advised.
    /// </summary>
    public void remove_MouseMove(_DMSChartEvents_MouseMoveEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// A MouseDown handler gets its own helper and cookie even when the same object already handles
    /// MouseUp through another helper. The two subscriptions are added and removed independently.
    /// </summary>
    public void add_MouseDown(_DMSChartEvents_MouseDownEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_MouseDownDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Passing a handler that was never added, or one added only under another event kind, walks
    /// the whole list and changes nothing. No exception signals the miss.
    /// </summary>
    public void remove_MouseDown(_DMSChartEvents_MouseDownEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            // The release depends on the total count across all kinds. Removing the last MouseDown
            // handler while KeyUp handlers remain leaves the connection point held.
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Init runs only if no connection point is held, so adding a KeyUp handler after earlier adds
    /// reuses the connection point and list created by the first add.
    /// </summary>
    public void add_KeyUp(_DMSChartEvents_KeyUpEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_KeyUpDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Example: the list is [KeyUp h]. remove_KeyUp(h) reads len 1, removes index 0 and unadvises
    /// it. Because len was 1, it then releases the connection point and nulls both fields.
    /// </summary>
    public void remove_KeyUp(_DMSChartEvents_KeyUpEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The helper is listed only after its KeyPress delegate is set, so a remove_KeyPress that runs
    /// later under the lock always sees that field filled.
    /// </summary>
    public void add_KeyPress(_DMSChartEvents_KeyPressEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_KeyPressDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Delegate equality decides the match, not reference identity. A newly created delegate for
    /// the same method and target removes the helper, but a delegate for the same method on a
    /// different object does not match.
    /// </summary>
    public void remove_KeyPress(_DMSChartEvents_KeyPressEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Every call allocates a new helper and makes one more Advise on the connection point,
    /// whatever the handler is.
    /// </summary>
    public void add_KeyDown(_DMSChartEvents_KeyDownEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_KeyDownDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Only the KeyDown field is compared. If that field holds a multicast delegate, it matches
    /// only a handler with the same invocation list.
    /// </summary>
    public void remove_KeyDown(_DMSChartEvents_KeyDownEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// As in every add_ method, the whole body runs under the provider lock, so two threads adding
    /// handlers at the same time cannot both run Init.
    /// </summary>
    public void add_DblClick(_DMSChartEvents_DblClickEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_DblClickDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// After a release triggered here, m_aEventSinkHelpers is null, so a following remove_ call of
    /// any kind sees len 0 and returns at once.
    /// </summary>
    public void remove_DblClick(_DMSChartEvents_DblClickEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If Init throws, no helper is created and nothing is listed. The exception leaves through the
    /// finally block with the lock released.
    /// </summary>
    public void add_Click(_DMSChartEvents_ClickEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_ClickDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Example: the list is [Click a, DblClick a]. remove_Click(a) reads len 2, matches index 0,
    /// then removes and unadvises it. len is not 1, so the connection point stays for the DblClick
    /// helper.
    /// </summary>
    public void remove_Click(_DMSChartEvents_ClickEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The first subscription of any kind fetches the connection point. This call adds one advised
    /// helper, and only the matching remove, Dispose or the finalizer undoes it.
    /// </summary>
    public void add_DonePainting(_DMSChartEvents_DonePaintingEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_DonePaintingDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The cookie passed to Unadvise is the one written into the helper by Advise at add time.
    /// Nothing here changes it while the helper is listed.
    /// </summary>
    public void remove_DonePainting(_DMSChartEvents_DonePaintingEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_DonePaintingDelegate != null && helper.m_DonePaintingDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Adding several different DataUpdated handlers creates one helper per handler, in add order.
    /// Each one is removed by its own remove_DataUpdated call.
    /// </summary>
    public void add_DataUpdated(_DMSChartEvents_DataUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_DataUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The provider lock is held across Unadvise and the possible release, so no add_ call can run
    /// Advise in between on a connection point that is about to be released.
    /// </summary>
    public void remove_DataUpdated(_DMSChartEvents_DataUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_DataUpdatedDelegate != null && helper.m_DataUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The list holds this class's only record of the helper's cookie. Once a helper leaves the
    /// list, nothing here can unadvise it.
    /// </summary>
    public void add_TitleUpdated(_DMSChartEvents_TitleUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_TitleUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Helpers of every kind share one list, so each call scans up to len entries: all
    /// subscriptions, not just the TitleUpdated ones.
    /// </summary>
    public void remove_TitleUpdated(_DMSChartEvents_TitleUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_TitleUpdatedDelegate != null && helper.m_TitleUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Because all kinds share m_ConnectionPoint, the SeriesUpdated helper is advised on the same
    /// connection point as every earlier listed helper.
    /// </summary>
    public void add_SeriesUpdated(_DMSChartEvents_SeriesUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_SeriesUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Removing a SeriesUpdated handler leaves every helper of another kind advised. Only the count
    /// test below can end the connection.
    /// </summary>
    public void remove_SeriesUpdated(_DMSChartEvents_SeriesUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_SeriesUpdatedDelegate != null && helper.m_SeriesUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If this is the first add_ call since construction or since the last release, Init runs first
    /// and this helper becomes the only entry in a new list.
    /// </summary>
    public void add_PointLabelUpdated(_DMSChartEvents_PointLabelUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_PointLabelUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Example: the list is [PointLabelUpdated p, PointUpdated q]. remove_PointLabelUpdated(q)
    /// finds no PointLabelUpdated field equal to q, because index 1 has no such delegate, so the
    /// loop ends with nothing changed.
    /// </summary>
    public void remove_PointLabelUpdated(_DMSChartEvents_PointLabelUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_PointLabelUpdatedDelegate != null && helper.m_PointLabelUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Calling this twice with the same handler gives two entries and two cookies. Removing both
    /// brings the list back to its size before the adds.
    /// </summary>
    public void add_PointUpdated(_DMSChartEvents_PointUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_PointUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// A release here frees only the connection point. The helpers removed earlier were already
    /// unadvised one by one, and this one is unadvised just before.
    /// </summary>
    public void remove_PointUpdated(_DMSChartEvents_PointUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_PointUpdatedDelegate != null && helper.m_PointUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Follows the same steps as the other add_ methods: lock, lazy Init, new helper, Advise for a
    /// cookie, store the delegate, list the helper, unlock.
    /// </summary>
    public void add_PlotUpdated(_DMSChartEvents_PlotUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_PlotUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If the list holds only helpers that don't match, the loop runs all len iterations and exits
    /// without calling Unadvise or releasing anything.
    /// </summary>
    public void remove_PlotUpdated(_DMSChartEvents_PlotUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_PlotUpdatedDelegate != null && helper.m_PlotUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The delegate goes into the LegendUpdated field only, so only remove_LegendUpdated compares
    /// it when searching for this helper.
    /// </summary>
    public void add_LegendUpdated(_DMSChartEvents_LegendUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_LegendUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Comparing the count before removal with 1 is the same as checking that the list is empty
    /// after RemoveAt. Either way, removing the last helper of any kind ends the connection.
    /// </summary>
    public void remove_LegendUpdated(_DMSChartEvents_LegendUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_LegendUpdatedDelegate != null && helper.m_LegendUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// A handler added here stays advised until remove_FootnoteUpdated finds it, Dispose runs, or
    /// the finalizer runs. No other path in this class unadvises it.
    /// </summary>
    public void add_FootnoteUpdated(_DMSChartEvents_FootnoteUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_FootnoteUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Unadvise runs while the lock is held, so a Dispose called on another thread waits until this
    /// removal ends and never walks a list in mid-change.
    /// </summary>
    public void remove_FootnoteUpdated(_DMSChartEvents_FootnoteUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_FootnoteUpdatedDelegate != null && helper.m_FootnoteUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Advise writes the cookie straight into helper.m_dwCookie, so the cookie is in the helper
    /// from the moment the advise succeeds.
    /// </summary>
    public void add_ChartUpdated(_DMSChartEvents_ChartUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_ChartUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// A match removes exactly one helper and makes exactly one Unadvise call. At most one release
    /// follows, and only when that helper was the last in the list.
    /// </summary>
    public void remove_ChartUpdated(_DMSChartEvents_ChartUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_ChartUpdatedDelegate != null && helper.m_ChartUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// A subscription made after Dispose still goes through: Dispose leaves m_ConnectionPoint null,
    /// so this call runs Init and starts a fresh list.
    /// </summary>
    public void add_AxisTitleUpdated(_DMSChartEvents_AxisTitleUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_AxisTitleUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Removing a handler that was added twice leaves the second helper in place, because the loop
    /// stops at the first equal AxisTitleUpdated delegate.
    /// </summary>
    public void remove_AxisTitleUpdated(_DMSChartEvents_AxisTitleUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_AxisTitleUpdatedDelegate != null && helper.m_AxisTitleUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Each helper carries a single AxisLabelUpdated delegate. More handlers mean more helpers;
    /// delegates are never merged into one helper.
    /// </summary>
    public void add_AxisLabelUpdated(_DMSChartEvents_AxisLabelUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_AxisLabelUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If the matched helper is the only entry, len 1 makes this call end the connection. The next
    /// subscription of any kind then fetches a new connection point through Init.
    /// </summary>
    public void remove_AxisLabelUpdated(_DMSChartEvents_AxisLabelUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_AxisLabelUpdatedDelegate != null && helper.m_AxisLabelUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// While a connection point is held, this method never touches m_ConnectionPointContainer. Only
    /// Init queries the container.
    /// </summary>
    public void add_AxisUpdated(_DMSChartEvents_AxisUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_AxisUpdatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Helpers whose AxisUpdated field is null are skipped without calling Equals, so this method
    /// never removes a helper that was made by another add_ method.
    /// </summary>
    public void remove_AxisUpdated(_DMSChartEvents_AxisUpdatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_AxisUpdatedDelegate != null && helper.m_AxisUpdatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Under the lock the order is fixed: the connection point must exist before Advise, and the
    /// cookie must exist before the helper is listed.
    /// </summary>
    public void add_SeriesActivated(_DMSChartEvents_SeriesActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_SeriesActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Example: the list is [SeriesActivated s, SeriesActivated s, Click c].
    /// remove_SeriesActivated(s) reads len 3, then removes and unadvises index 0. The list becomes
    /// [SeriesActivated s, Click c], and the connection point stays.
    /// </summary>
    public void remove_SeriesActivated(_DMSChartEvents_SeriesActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_SeriesActivatedDelegate != null && helper.m_SeriesActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If Advise throws, the helper created here is never listed, and the provider keeps no
    /// reference to it.
    /// </summary>
    public void add_PointLabelActivated(_DMSChartEvents_PointLabelActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_PointLabelActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Matching uses the PointLabelActivated field only. A helper whose field equals handler is
    /// removed wherever it sits in the list.
    /// </summary>
    public void remove_PointLabelActivated(_DMSChartEvents_PointLabelActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_PointLabelActivatedDelegate != null && helper.m_PointLabelActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Each add_ call advises one helper, so the connection point sees one sink per call, not one
    /// per event kind.
    /// </summary>
    public void add_PointActivated(_DMSChartEvents_PointActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_PointActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// RemoveAt keeps the remaining helpers in their order, so the finalizer later unadvises them
    /// in the order they were added.
    /// </summary>
    public void remove_PointActivated(_DMSChartEvents_PointActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_PointActivatedDelegate != null && helper.m_PointActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The lock is held across Init, Advise and Add, so any other add_ or remove_ call waits for
    /// the whole sequence to finish.
    /// </summary>
    public void add_AxisTitleActivated(_DMSChartEvents_AxisTitleActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_AxisTitleActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Passing null as handler never matches. Helpers with a null field fail the first test, and
    /// Equals(null) on a stored delegate is false.
    /// </summary>
    public void remove_AxisTitleActivated(_DMSChartEvents_AxisTitleActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_AxisTitleActivatedDelegate != null && helper.m_AxisTitleActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Any handler value, null included, is accepted: a helper is advised and listed for it.
    /// </summary>
    public void add_AxisLabelActivated(_DMSChartEvents_AxisLabelActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_AxisLabelActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// For the matched helper, Unadvise is the only COM call made, unless it was the last helper,
    /// in which case ReleaseComObject follows.
    /// </summary>
    public void remove_AxisLabelActivated(_DMSChartEvents_AxisLabelActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_AxisLabelActivatedDelegate != null && helper.m_AxisLabelActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Two threads adding the same handler at once each produce a helper. The lock orders the two
    /// adds but doesn't merge them.
    /// </summary>
    public void add_AxisActivated(_DMSChartEvents_AxisActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_AxisActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Once this returns, the removed helper is no longer in the provider's list, and the object
    /// stops calling it once Unadvise has succeeded.
    /// </summary>
    public void remove_AxisActivated(_DMSChartEvents_AxisActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_AxisActivatedDelegate != null && helper.m_AxisActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// After Init the list exists, so the Add below never sees a null list while the lock is held.
    /// </summary>
    public void add_PlotActivated(_DMSChartEvents_PlotActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_PlotActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Example: the list is [PlotActivated x] and remove_PlotActivated(y) is called with y not
    /// equal to x. len is 1, but there is no match, so nothing is released: the len test is only
    /// reached inside a match.
    /// </summary>
    public void remove_PlotActivated(_DMSChartEvents_PlotActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_PlotActivatedDelegate != null && helper.m_PlotActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The helper is advised before it is listed, so the list only holds helpers that already have
    /// a cookie.
    /// </summary>
    public void add_LegendActivated(_DMSChartEvents_LegendActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_LegendActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Searching from the front removes the oldest matching helper first, so adds and removes of
    /// one handler pair up first in, first out.
    /// </summary>
    public void remove_LegendActivated(_DMSChartEvents_LegendActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_LegendActivatedDelegate != null && helper.m_LegendActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Reuses the connection point from earlier adds. Init is skipped whenever m_ConnectionPoint is
    /// non-null.
    /// </summary>
    public void add_FootnoteActivated(_DMSChartEvents_FootnoteActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_FootnoteActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Whether this call ends the connection depends on len alone. The kinds of the remaining
    /// helpers don't matter, since the list holds every kind.
    /// </summary>
    public void remove_FootnoteActivated(_DMSChartEvents_FootnoteActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_FootnoteActivatedDelegate != null && helper.m_FootnoteActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If the last remove_ of any kind has released the connection point, this call creates a new
    /// one, along with an empty list, before advising.
    /// </summary>
    public void add_TitleActivated(_DMSChartEvents_TitleActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_TitleActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If the list is null because the connection was released, len is 0 and m_ConnectionPoint is
    /// never touched, so the null connection point is not dereferenced.
    /// </summary>
    public void remove_TitleActivated(_DMSChartEvents_TitleActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_TitleActivatedDelegate != null && helper.m_TitleActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Makes one Advise per call. The cookie identifies this subscription alone, so removing it
    /// later cannot disturb another helper's advise.
    /// </summary>
    public void add_ChartActivated(_DMSChartEvents_ChartActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_ChartActivatedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Example: the list holds only [ChartActivated a]. remove_ChartActivated(a) unadvises it, then
    /// len 1 triggers ReleaseComObject and both fields become null.
    /// </summary>
    public void remove_ChartActivated(_DMSChartEvents_ChartActivatedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_ChartActivatedDelegate != null && helper.m_ChartActivatedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The helper's delegate is written after Advise but before the lock is released, so any
    /// remove_SeriesSelected call sees it filled.
    /// </summary>
    public void add_SeriesSelected(_DMSChartEvents_SeriesSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_SeriesSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The cast expects each list entry to be a sink helper, which is what every add_ method here
    /// puts in.
    /// </summary>
    public void remove_SeriesSelected(_DMSChartEvents_SeriesSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_SeriesSelectedDelegate != null && helper.m_SeriesSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The new helper goes to the end of the list, after every helper of any kind that was added
    /// earlier.
    /// </summary>
    public void add_PointLabelSelected(_DMSChartEvents_PointLabelSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_PointLabelSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// A match that is not the last helper leaves the connection point and list in place; only the
    /// removed helper's advise ends.
    /// </summary>
    public void remove_PointLabelSelected(_DMSChartEvents_PointLabelSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_PointLabelSelectedDelegate != null && helper.m_PointLabelSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If Dispose holds the lock on another thread, this call waits. If Dispose finishes first,
    /// this call finds m_ConnectionPoint null, runs Init and starts over.
    /// </summary>
    public void add_PointSelected(_DMSChartEvents_PointSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_PointSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Equality is checked per delegate value. Two PointSelected handlers with different targets
    /// are removed by separate calls, each matching its own helper.
    /// </summary>
    public void remove_PointSelected(_DMSChartEvents_PointSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_PointSelectedDelegate != null && helper.m_PointSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// An exception from Init or Advise reaches the caller with no helper listed. Only a connection
    /// point that Init already fetched during this call is kept.
    /// </summary>
    public void add_AxisTitleSelected(_DMSChartEvents_AxisTitleSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_AxisTitleSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Only the first helper whose AxisTitleSelected delegate equals handler is removed, and it can
    /// sit anywhere in the mixed list.
    /// </summary>
    public void remove_AxisTitleSelected(_DMSChartEvents_AxisTitleSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_AxisTitleSelectedDelegate != null && helper.m_AxisTitleSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Add uses either the list Init just created or the one from an earlier add. Both are set
    /// under this same lock.
    /// </summary>
    public void add_AxisLabelSelected(_DMSChartEvents_AxisLabelSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_AxisLabelSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Every listed helper was advised on the current m_ConnectionPoint, because that field is
    /// replaced only after the list has been emptied and nulled. So Unadvise goes to the same
    /// connection point that issued the cookie.
    /// </summary>
    public void remove_AxisLabelSelected(_DMSChartEvents_AxisLabelSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_AxisLabelSelectedDelegate != null && helper.m_AxisLabelSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Each add_ call pairs one Advise with one list entry, so every entry stands for one advise on
    /// the current connection point.
    /// </summary>
    public void add_AxisSelected(_DMSChartEvents_AxisSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_AxisSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Example: the list is [AxisSelected a, AxisSelected b]. remove_AxisSelected(b) reads len 2,
    /// skips index 0 because a does not equal b, removes index 1, and keeps the connection point.
    /// </summary>
    public void remove_AxisSelected(_DMSChartEvents_AxisSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_AxisSelectedDelegate != null && helper.m_AxisSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Because Init runs lazily here, constructing a provider makes no COM calls until a handler is
    /// added.
    /// </summary>
    public void add_PlotSelected(_DMSChartEvents_PlotSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_PlotSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// When nothing matches, the list and connection point stay as they were, and the caller gets
    /// no signal that the handler was absent.
    /// </summary>
    public void remove_PlotSelected(_DMSChartEvents_PlotSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_PlotSelectedDelegate != null && helper.m_PlotSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The list entry is the provider's record of this helper. remove_LegendSelected and the
    /// finalizer reach it only through the list.
    /// </summary>
    public void add_LegendSelected(_DMSChartEvents_LegendSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_LegendSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The release happens inside the lock. An add_ call waiting on the lock then sees
    /// m_ConnectionPoint null and runs Init, instead of advising on a released connection point.
    /// </summary>
    public void remove_LegendSelected(_DMSChartEvents_LegendSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_LegendSelectedDelegate != null && helper.m_LegendSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The helper joins helpers of every other kind in the single list that the finalizer walks.
    /// </summary>
    public void add_FootnoteSelected(_DMSChartEvents_FootnoteSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_FootnoteSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Once a release or Dispose has nulled the list, this call does nothing, because those paths
    /// already unadvised every helper.
    /// </summary>
    public void remove_FootnoteSelected(_DMSChartEvents_FootnoteSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_FootnoteSelectedDelegate != null && helper.m_FootnoteSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Advise writes the cookie into the helper, and nothing here changes it afterward; it is the
    /// value Unadvise needs later.
    /// </summary>
    public void add_TitleSelected(_DMSChartEvents_TitleSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_TitleSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Example: the list is [TitleSelected t, ChartSelected u, TitleSelected t].
    /// remove_TitleSelected(t) removes index 0. A second call finds the other helper at index 1
    /// and, with len 2, still keeps the connection point.
    /// </summary>
    public void remove_TitleSelected(_DMSChartEvents_TitleSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_TitleSelectedDelegate != null && helper.m_TitleSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If the connection point is null because Dispose ran, this call fetches a fresh one from the
    /// same container.
    /// </summary>
    public void add_ChartSelected(_DMSChartEvents_ChartSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_ChartSelectedDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Follows the shared rule: the first equal delegate in add order is removed, with one
    /// Unadvise, and a release only if that emptied the list.
    /// </summary>
    public void remove_ChartSelected(_DMSChartEvents_ChartSelectedEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_ChartSelectedDelegate != null && helper.m_ChartSelectedDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The OLE events get no special handling here; they use the same helper type, list and
    /// connection point as every other kind.
    /// </summary>
    public void add_OLEDragDrop(_DMSChartEvents_OLEDragDropEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_OLEDragDropDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Delegates of this kind are compared with Equals like the others, so a new delegate for the
    /// same method and target removes the helper.
    /// </summary>
    public void remove_OLEDragDrop(_DMSChartEvents_OLEDragDropEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_OLEDragDropDelegate != null && helper.m_OLEDragDropDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The lock makes each subscription one step for any other add_ or remove_ call on this
    /// provider.
    /// </summary>
    public void add_OLEDragOver(_DMSChartEvents_OLEDragOverEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_OLEDragOverDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// When this removes the last helper, the len test runs after Unadvise, so the connection point
    /// is released only after the object has been told to stop calling the helper.
    /// </summary>
    public void remove_OLEDragOver(_DMSChartEvents_OLEDragOverEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_OLEDragOverDelegate != null && helper.m_OLEDragOverDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// A new helper is created even when an equal handler is already listed. Duplicates are allowed
    /// and are tracked separately.
    /// </summary>
    public void add_OLECompleteDrag(_DMSChartEvents_OLECompleteDragEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_OLECompleteDragDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Uses the same lookup as the other remove_ methods, on the OLECompleteDrag field. The null
    /// test passes over helpers made by other add_ methods.
    /// </summary>
    public void remove_OLECompleteDrag(_DMSChartEvents_OLECompleteDragEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_OLECompleteDragDelegate != null && helper.m_OLECompleteDragDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Init is skipped whenever a connection point is held, so its cost is paid once per connect
    /// and release cycle.
    /// </summary>
    public void add_OLESetData(_DMSChartEvents_OLESetDataEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_OLESetDataDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Example: the list is [OLESetData s]. remove_OLESetData(s) empties it, unadvises, releases,
    /// and nulls the fields. A later add_OLESetData(s) runs Init and gets a new cookie.
    /// </summary>
    public void remove_OLESetData(_DMSChartEvents_OLESetDataEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_OLESetDataDelegate != null && helper.m_OLESetDataDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Every piece of state this method touches, m_ConnectionPoint and m_aEventSinkHelpers, is
    /// shared with every other add_ and remove_ method, which is why they all take the same lock.
    /// </summary>
    public void add_OLEGiveFeedback(_DMSChartEvents_OLEGiveFeedbackEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_OLEGiveFeedbackDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// If Unadvise throws here, the exception leaves through the finally block with the lock
    /// released, and RemoveAt has already taken the helper out of the list.
    /// </summary>
    public void remove_OLEGiveFeedback(_DMSChartEvents_OLEGiveFeedbackEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_OLEGiveFeedbackDelegate != null && helper.m_OLEGiveFeedbackDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Like the other add_ methods, this leaves the helper advised until a matching remove, Dispose
    /// or finalization.
    /// </summary>
    public void add_OLEStartDrag(_DMSChartEvents_OLEStartDragEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        if (m_ConnectionPoint == null) 
          Init(); 
        _DMSChartEvents_SinkHelper helper = new _DMSChartEvents_SinkHelper();
        m_ConnectionPoint.Advise(helper, out helper.m_dwCookie); 
        helper.m_OLEStartDragDelegate = handler; 
        m_aEventSinkHelpers.Add(helper); 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// After the last remove of any kind, the provider holds no connection point; only the
    /// container reference kept by the constructor remains.
    /// </summary>
    public void remove_OLEStartDrag(_DMSChartEvents_OLEStartDragEventHandler handler) { 
      System.Threading.Monitor.Enter(this); 
      try { 
        int len = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0 ; i < len ; i++) { 
          _DMSChartEvents_SinkHelper helper = (_DMSChartEvents_SinkHelper) m_aEventSinkHelpers[i];
          if (helper.m_OLEStartDragDelegate != null && helper.m_OLEStartDragDelegate.Equals(handler)) { 
            m_aEventSinkHelpers.RemoveAt(i); 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
            if (len == 1) { 
              Marshal.ReleaseComObject(m_ConnectionPoint); 
              m_ConnectionPoint = null; 
              m_aEventSinkHelpers = null; 
            } break; 
          }
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// Runs from Dispose or from the runtime. Unadvises every sink helper still listed and lets go
    /// of the connection point, as the remove methods do for the last handler; a connection point
    /// that isn't a COM object (there is no COM under Mono) has no reference to release.
    /// </summary>
    ~_DMSChartEvents_EventProvider() { 
      // Takes the same lock as the add_ and remove_ methods, so a Dispose on one thread cannot
      // interleave with a subscription change on another.
      System.Threading.Monitor.Enter(this); 
      try { 
        // Null means nothing was added, the last handler was removed, or this body already ran
        // from Dispose. In each case there is nothing to unadvise, and a second run does nothing.
        if (m_ConnectionPoint != null) { 
          // The list is non-null here, because Init creates it together with the connection point
          // and every path that nulls one also nulls the other. Cookies are unadvised in add
          // order.
          foreach (_DMSChartEvents_SinkHelper helper in m_aEventSinkHelpers) 
            m_ConnectionPoint.Unadvise(helper.m_dwCookie); 
          // The IsComObject check guards ReleaseComObject, which throws ArgumentException for an
          // object that is not a COM object.
          if (Marshal.IsComObject(m_ConnectionPoint)) 
            Marshal.ReleaseComObject(m_ConnectionPoint); 
          // Clearing the fields lets a later add_ call start over through Init, and makes any
          // second run of this body skip the branch.
          m_ConnectionPoint = null; 
          m_aEventSinkHelpers = null; 
        } 
      } finally { 
        System.Threading.Monitor.Exit(this); 
      }
    }
    /// <summary>
    /// The cast makes a container that is not a connection-point container fail with
    /// InvalidCastException here. A null container passes the cast and fails only when the first
    /// add_ call runs Init.
    /// </summary>
    public _DMSChartEvents_EventProvider(object container) { 
      m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container; 
    } 
    /// <summary>
    /// Calls Finalize (through reflection, since C# refuses a direct call), then tells the runtime
    /// not to call it again for this object.
    /// </summary>
    public void Dispose() { 
      // MethodInfo.Invoke dispatches virtually, so the finalizer defined above is the one that
      // runs. An exception from its body reaches the caller wrapped in TargetInvocationException,
      // and SuppressFinalize below is then skipped.
      typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null); 
      // The finalizer body has already run, so the runtime doesn't need to queue this object for
      // finalization. If it did run again, the null check on m_ConnectionPoint would make it do
      // nothing.
      GC.SuppressFinalize(this); 
    }
  } 
} 
