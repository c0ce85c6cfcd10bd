/*
 * Connects .NET handlers to a COM object's outgoing event interface through the connection-point
 * mechanism. The constructor keeps the container, and the first subscription of any event calls
 * Init to find the connection point and create the list of sink helpers. Each add method creates a
 * fresh sink helper and advises it to get a cookie. It stores the cookie and one handler in the
 * helper and appends it to the list that all events share. Each remove method unadvises and drops
 * the first helper whose field for that event equals the handler; when that was the last helper it
 * releases the connection point and clears both fields, so the next add starts over. Every add and
 * remove runs under a lock on the instance.
 */
#pragma warning disable 1591
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Collections;


namespace WOW2Lib
{
    internal sealed partial class IWow2CtlEvents_EventProvider :
        WOW2Lib.IWow2CtlEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Set once by the constructor from the object passed in. Init asks it for the connection
        /// point each time the list has to be rebuilt, so it is kept for the provider's whole life
        /// and never released here.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Null until the first subscription, and null again after the last remaining helper is
        /// removed. The add methods test this field, not the list, to decide whether Init has to
        /// run.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Holds one entry per successful Advise and is shared by every event type. Each entry
        /// carries its own cookie and the one delegate field set by the add method that created it.
        /// It is null in the same states as the connection point, so the remove methods return
        /// early on it.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Looks up the connection point for the event interface and starts an empty helper list.
        /// It takes no lock itself, so it must be called only from a method already holding the
        /// lock on this instance, as every add method does.
        /// </summary>
        private void Init()
        {
            // Kept in a local and copied to the field only after the call returns. If
            // FindConnectionPoint throws, the field stays null and the next add method calls Init
            // again.
            IConnectionPoint connectionPoint = null;
            // The Guid(byte[]) constructor needs exactly 16 bytes, which this array supplies; the
            // value names the outgoing interface whose connection point is requested.
            Guid guid = new Guid(new byte[] { //{F09FABB6-55F9-4618-A7E5-924316B5A868}
                182,
                171, 159, 240, 249, 85, 24, 70, 167, 229, 146, 67, 22, 181, 168, 104
            });

            // The guid goes by reference because the interop signature declares it so; the
            // container hands back the matching connection point through the out parameter.
            m_ConnectionPointContainer.FindConnectionPoint(ref guid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            // Whenever the connection point is null the list is null too, because the remove
            // methods clear both together. This new list therefore replaces nothing still in use.
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Subscribes handler by advising a new sink helper of its own. Two calls with the same
        /// handler give two helpers and two cookies, and each later remove takes out only one of
        /// them.
        /// </summary>
        public void add_OnRaiseEvent(WOW2Lib.IWow2CtlEvents_OnRaiseEventEventHandler handler)
        {
            // Serializes every add and remove on this instance, so the null check, Init and the
            // list update act as one step. Any other code that locks on this object also waits
            // here.
            lock (this)
            {
                // Tested on the connection point rather than on the list. Both become non-null
                // together in Init and null together in the remove methods.
                if (m_ConnectionPoint == null)
                    Init();
                // A new helper per subscription gives each one its own cookie, so it can be
                // unadvised alone without touching the other handlers.
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                // Advise registers the helper as a sink and returns the cookie that Unadvise needs
                // later. If Advise throws, nothing below runs and the helper never joins the list,
                // though the connection point found by Init stays in place.
                m_ConnectionPoint.Advise(helper, out cookie);
                // Stored on the helper itself, because the remove methods find the helper by its
                // delegate and then need this cookie to unadvise it.
                helper.m_dwCookie = cookie;
                // Only this one delegate field is set here, and the remove methods for other
                // events skip a helper whose field for them is null. A null handler leaves this
                // field null, and then no remove call matches the helper.
                helper.m_OnRaiseEventDelegate = handler;
                // Appended only after Advise succeeded, so every entry in the list has a valid
                // cookie.
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unsubscribes the earliest helper whose OnRaiseEvent delegate equals handler. Delegate
        /// equality is used, so a separately created delegate for the same method and target also
        /// matches. If nothing matches, the call does nothing.
        /// </summary>
        public void remove_OnRaiseEvent(WOW2Lib.IWow2CtlEvents_OnRaiseEventEventHandler handler)
        {
            lock (this)
            {
                // The list is null before any subscription and after the last one was removed.
                // Returning here makes a remove in those states a no-op instead of a null
                // dereference.
                if (m_aEventSinkHelpers == null)
                    return;
                // The count is taken before any removal, so below, len greater than 1 means at
                // least one other helper stays after this one goes. Example: with three helpers
                // len is 3 and the connection point is kept; with one helper len is 1 and it is
                // released.
                int len = m_aEventSinkHelpers.Count;
                // Scans from index 0, so among duplicates the earliest-added helper is the one
                // removed.
                for (int i = 0; i < len; i++)
                {
                    // The cast holds because only the add methods put items into the list, and
                    // each adds a sink helper.
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // The null check skips helpers created for other events, whose field for this
                    // event was never set; the shared list holds helpers for all events mixed
                    // together.
                    if ((helper.m_OnRaiseEventDelegate != null) && (helper.m_OnRaiseEventDelegate.Equals(handler)))
                    {
                        // The entry leaves the list before Unadvise runs. If Unadvise throws, the
                        // helper is already gone from the list and the exception leaves this
                        // method.
                        m_aEventSinkHelpers.RemoveAt(i);
                        // The cookie saved by the add method tells the connection point which sink
                        // to drop.
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // Leaves the loop at once, because RemoveAt shifted the later entries and
                        // len no longer matches the count. The other helpers still need the
                        // connection point.
                        if (len > 1) break;
                        // Reached only when this was the sole helper. With the last sink gone, the
                        // runtime wrapper for the connection point is released.
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        // Both fields are cleared together, so the next add method sees a null
                        // connection point and runs Init again, which creates a fresh list.
                        // Example: add, then remove, then add calls Init twice.
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        // Stops the loop; without it, the next pass would index into a list that
                        // was just set to null.
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same steps as every other add method and differs only in the delegate field
        /// it sets. This helper is reached by the OnRaiseEvent2 remove method and ignored by the
        /// removers of all other events.
        /// </summary>
        public void add_OnRaiseEvent2(WOW2Lib.IWow2CtlEvents_OnRaiseEvent2EventHandler handler)
        {
            lock (this)
            {
                // The first add of any event type triggers Init. Later adds of any type reuse the
                // connection point it found, so all events share one connection point and one
                // list.
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnRaiseEvent2Delegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matching here looks only at the OnRaiseEvent2 field, yet release depends on the total
        /// count of helpers of all events. Example: one OnRaiseEvent2 helper plus one OnChar helper
        /// gives len 2, so this removal keeps the connection point.
        /// </summary>
        public void remove_OnRaiseEvent2(WOW2Lib.IWow2CtlEvents_OnRaiseEvent2EventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnRaiseEvent2Delegate != null) && (helper.m_OnRaiseEvent2Delegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Each call adds one entry to the shared list. Three OnChar subscriptions and one
        /// OnKeyDown subscription leave four helpers and four live cookies on the one connection
        /// point.
        /// </summary>
        public void add_OnChar(WOW2Lib.IWow2CtlEvents_OnCharEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnCharDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Finds an OnChar helper by delegate equality. Example: helpers [A OnChar h, B OnKeyDown
        /// g, C OnChar h] and handler h. At i 0, A matches and is removed and unadvised; len 3 is
        /// above 1, so the loop stops with B and C still in place.
        /// </summary>
        public void remove_OnChar(WOW2Lib.IWow2CtlEvents_OnCharEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnCharDelegate != null) && (helper.m_OnCharDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Holds the lock across Advise, so a remove on another thread cannot release the
        /// connection point between the null check and the call to Advise.
        /// </summary>
        public void add_OnKeyDown(WOW2Lib.IWow2CtlEvents_OnKeyDownEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnKeyDownDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example with helpers [B OnKeyDown g, C OnChar h] and handler g: B matches at index 0,
        /// len 2 keeps the connection point, and C alone remains.
        /// </summary>
        public void remove_OnKeyDown(WOW2Lib.IWow2CtlEvents_OnKeyDownEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnKeyDownDelegate != null) && (helper.m_OnKeyDownDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The helper joins the list only after Advise returns its cookie, so the list never holds
        /// an entry the connection point has not accepted.
        /// </summary>
        public void add_OnKeyUp(WOW2Lib.IWow2CtlEvents_OnKeyUpEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnKeyUpDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// With a single OnKeyUp helper and nothing else subscribed, len is 1. The helper is
        /// unadvised, the connection point released and both fields set to null, so the next add of
        /// any event calls Init again.
        /// </summary>
        public void remove_OnKeyUp(WOW2Lib.IWow2CtlEvents_OnKeyUpEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnKeyUpDelegate != null) && (helper.m_OnKeyUpDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// A handler added twice here is advised as two separate sinks. Removing it once leaves the
        /// second registration advised.
        /// </summary>
        public void add_OnShowContextMenu(WOW2Lib.IWow2CtlEvents_OnShowContextMenuEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnShowContextMenuDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Called before any add, or after the last helper was removed, the list is null and the
        /// method returns without touching the connection point.
        /// </summary>
        public void remove_OnShowContextMenu(WOW2Lib.IWow2CtlEvents_OnShowContextMenuEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnShowContextMenuDelegate != null) && (helper.m_OnShowContextMenuDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Each helper keeps its cookie together with its handler, so no separate map from handlers
        /// to cookies is needed for unadvising.
        /// </summary>
        public void add_OnGetHostInfo(WOW2Lib.IWow2CtlEvents_OnGetHostInfoEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnGetHostInfoDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A handler that was never added, or was already removed, matches no helper. The loop runs
        /// to len and the method returns with no change and no exception.
        /// </summary>
        public void remove_OnGetHostInfo(WOW2Lib.IWow2CtlEvents_OnGetHostInfoEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnGetHostInfoDelegate != null) && (helper.m_OnGetHostInfoDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The delegate type fixes which field is set, so handlers of different events never share
        /// a helper, even when they wrap the same method.
        /// </summary>
        public void add_OnShowUI(WOW2Lib.IWow2CtlEvents_OnShowUIEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnShowUIDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Delegate equality decides the match. A delegate built anew from the same method and
        /// target as the added one still finds the helper; one bound to another target does not.
        /// </summary>
        public void remove_OnShowUI(WOW2Lib.IWow2CtlEvents_OnShowUIEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnShowUIDelegate != null) && (helper.m_OnShowUIDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Init runs inside the lock, so two threads adding their first handlers at once still end
        /// with one connection point and one list.
        /// </summary>
        public void add_OnHideUI(WOW2Lib.IWow2CtlEvents_OnHideUIEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnHideUIDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Stops at the first OnHideUI match, so each call undoes at most one earlier add, however
        /// many times the same handler was added.
        /// </summary>
        public void remove_OnHideUI(WOW2Lib.IWow2CtlEvents_OnHideUIEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnHideUIDelegate != null) && (helper.m_OnHideUIDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// After a full release, this add finds the connection point null and runs Init. Init asks
        /// the stored container again and builds an empty list before the new helper is advised.
        /// </summary>
        public void add_OnUpdateUI(WOW2Lib.IWow2CtlEvents_OnUpdateUIEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnUpdateUIDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// When two OnUpdateUI helpers are removed one after the other, the first call sees len 2
        /// and only breaks; the second sees len 1 and releases the connection point.
        /// </summary>
        public void remove_OnUpdateUI(WOW2Lib.IWow2CtlEvents_OnUpdateUIEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnUpdateUIDelegate != null) && (helper.m_OnUpdateUIDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Advise receives the managed helper; the cookie it returns identifies this one sink among
        /// all those advised on the connection point.
        /// </summary>
        public void add_OnEnableModeless(WOW2Lib.IWow2CtlEvents_OnEnableModelessEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnEnableModelessDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The test reads only the OnEnableModeless field. A helper made by another add method has
        /// that field null and is passed over by the &amp;&amp; short circuit before Equals is
        /// called.
        /// </summary>
        public void remove_OnEnableModeless(WOW2Lib.IWow2CtlEvents_OnEnableModelessEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnEnableModelessDelegate != null) && (helper.m_OnEnableModelessDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The list has no size limit here: every call appends one helper, and only the remove
        /// methods take helpers out.
        /// </summary>
        public void add_OnDocWindowActivate(WOW2Lib.IWow2CtlEvents_OnDocWindowActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDocWindowActivateDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Because len is read once, the break after RemoveAt is needed; without it the loop would
        /// run on with indices past the end of the shortened list.
        /// </summary>
        public void remove_OnDocWindowActivate(WOW2Lib.IWow2CtlEvents_OnDocWindowActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnDocWindowActivateDelegate != null) && (helper.m_OnDocWindowActivateDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Like the other adds, a failed Advise leaves the connection point in place. The list then
        /// holds no helper for this call, and no later remove has anything of it to undo.
        /// </summary>
        public void add_OnFrameWindowActivate(WOW2Lib.IWow2CtlEvents_OnFrameWindowActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFrameWindowActivateDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// When this removal empties the list, ReleaseComObject runs on the connection point while
        /// the container stays held, so a later Init can look the connection point up again.
        /// </summary>
        public void remove_OnFrameWindowActivate(WOW2Lib.IWow2CtlEvents_OnFrameWindowActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnFrameWindowActivateDelegate != null) && (helper.m_OnFrameWindowActivateDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Entries keep the order of the add calls across all events, and that is the order the
        /// remove loops scan them.
        /// </summary>
        public void add_OnResizeBorder(WOW2Lib.IWow2CtlEvents_OnResizeBorderEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnResizeBorderDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example with helpers [X OnResizeBorder h, Y OnResizeBorder h]: the first call removes X
        /// at index 0 with len 2. The second finds Y, now at index 0, with len 1 and releases the
        /// connection point.
        /// </summary>
        public void remove_OnResizeBorder(WOW2Lib.IWow2CtlEvents_OnResizeBorderEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnResizeBorderDelegate != null) && (helper.m_OnResizeBorderDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Nothing here compares the new handler against existing helpers, so duplicates are
        /// allowed and each gets its own Advise.
        /// </summary>
        public void add_OnTranslateAccelerator(WOW2Lib.IWow2CtlEvents_OnTranslateAcceleratorEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnTranslateAcceleratorDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// After the last removal the list is set to null rather than cleared, and that null is
        /// what the early return at the top of every remove method tests.
        /// </summary>
        public void remove_OnTranslateAccelerator(WOW2Lib.IWow2CtlEvents_OnTranslateAcceleratorEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnTranslateAcceleratorDelegate != null) && (helper.m_OnTranslateAcceleratorDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Init is lazy: a provider that is constructed but never subscribed to never calls
        /// FindConnectionPoint.
        /// </summary>
        public void add_OnGetOptionKeyPath(WOW2Lib.IWow2CtlEvents_OnGetOptionKeyPathEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnGetOptionKeyPathDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unadvise receives the cookie of the matching helper, so among duplicate registrations
        /// only the one found first is dropped.
        /// </summary>
        public void remove_OnGetOptionKeyPath(WOW2Lib.IWow2CtlEvents_OnGetOptionKeyPathEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnGetOptionKeyPathDelegate != null) && (helper.m_OnGetOptionKeyPathDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Every add method ends in the same state: one more helper in the list, advised and
        /// holding both its cookie and the handler for this event.
        /// </summary>
        public void add_OnTranslateUrl(WOW2Lib.IWow2CtlEvents_OnTranslateUrlEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnTranslateUrlDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The parameter is typed to this event's delegate, so a handler added through another
        /// event's method cannot be removed here.
        /// </summary>
        public void remove_OnTranslateUrl(WOW2Lib.IWow2CtlEvents_OnTranslateUrlEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnTranslateUrlDelegate != null) && (helper.m_OnTranslateUrlDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The lock is taken on the provider object itself, so add and remove calls for different
        /// events also wait on each other.
        /// </summary>
        public void add_OnGetOverrideKeyPath(WOW2Lib.IWow2CtlEvents_OnGetOverrideKeyPathEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnGetOverrideKeyPathDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example with helpers [P OnTitleChange, Q OnGetOverrideKeyPath h]: this call skips P on
        /// its null field and matches Q at index 1. len 2 then keeps the connection point for P.
        /// </summary>
        public void remove_OnGetOverrideKeyPath(WOW2Lib.IWow2CtlEvents_OnGetOverrideKeyPathEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnGetOverrideKeyPathDelegate != null) && (helper.m_OnGetOverrideKeyPathDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// If FindConnectionPoint throws inside Init, the lock statement releases the lock as the
        /// exception leaves. Both fields stay null, and a later add starts over.
        /// </summary>
        public void add_OnGetExternal(WOW2Lib.IWow2CtlEvents_OnGetExternalEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnGetExternalDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Returns quietly when no subscription exists at all; there is no check that this
        /// particular handler was ever added.
        /// </summary>
        public void remove_OnGetExternal(WOW2Lib.IWow2CtlEvents_OnGetExternalEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnGetExternalDelegate != null) && (helper.m_OnGetExternalDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// One helper per call keeps the list count equal to the number of successful adds minus
        /// the helpers removed, across all events.
        /// </summary>
        public void add_OnGetDropTarget(WOW2Lib.IWow2CtlEvents_OnGetDropTargetEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnGetDropTargetDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// RemoveAt at index i shifts every later entry down by one, and the break right after
        /// keeps the loop from reading the shifted entries with a stale len.
        /// </summary>
        public void remove_OnGetDropTarget(WOW2Lib.IWow2CtlEvents_OnGetDropTargetEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnGetDropTargetDelegate != null) && (helper.m_OnGetDropTargetDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Only the OnFilterDataObject field is assigned here; the remove methods for other events
        /// skip a helper whose field for them is null.
        /// </summary>
        public void add_OnFilterDataObject(WOW2Lib.IWow2CtlEvents_OnFilterDataObjectEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFilterDataObjectDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Release happens only on a match. If the list holds one helper for another event, len is
        /// 1 but nothing matches, so the connection point is kept.
        /// </summary>
        public void remove_OnFilterDataObject(WOW2Lib.IWow2CtlEvents_OnFilterDataObjectEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnFilterDataObjectDelegate != null) && (helper.m_OnFilterDataObjectDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Every add method repeats these steps with a different delegate field, so a change to how
        /// helpers are created or advised has to be made in each of them alike.
        /// </summary>
        public void add_OnBeforeNavigate(WOW2Lib.IWow2CtlEvents_OnBeforeNavigateEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnBeforeNavigateDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example with a lone OnBeforeNavigate helper added with h: len is 1 and it matches at 0.
        /// RemoveAt and Unadvise with its cookie follow, there is no break, and then the release
        /// sets both fields to null.
        /// </summary>
        public void remove_OnBeforeNavigate(WOW2Lib.IWow2CtlEvents_OnBeforeNavigateEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnBeforeNavigateDelegate != null) && (helper.m_OnBeforeNavigateDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Calling this after a full release works. The null connection point sends it through Init
        /// first, so the helper is advised on a newly found connection point.
        /// </summary>
        public void add_OnNavigateComplete(WOW2Lib.IWow2CtlEvents_OnNavigateCompleteEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNavigateCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Among helpers wrapping the same handler, list order decides which is removed, and that
        /// order is the order in which the add calls were made.
        /// </summary>
        public void remove_OnNavigateComplete(WOW2Lib.IWow2CtlEvents_OnNavigateCompleteEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnNavigateCompleteDelegate != null) && (helper.m_OnNavigateCompleteDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Advise is called while the lock is held, so a slow Advise delays every other add and
        /// remove on this provider.
        /// </summary>
        public void add_OnDownloadComplete(WOW2Lib.IWow2CtlEvents_OnDownloadCompleteEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDownloadCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The &amp;&amp; stops before Equals when the field is null, so helpers for other events
        /// never lead to a call to Equals on a null receiver.
        /// </summary>
        public void remove_OnDownloadComplete(WOW2Lib.IWow2CtlEvents_OnDownloadCompleteEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnDownloadCompleteDelegate != null) && (helper.m_OnDownloadCompleteDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Each successful call here adds one sink on the connection point and one entry to the
        /// list.
        /// </summary>
        public void add_OnDownloadBegin(WOW2Lib.IWow2CtlEvents_OnDownloadBeginEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDownloadBeginDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Take two helpers, one OnDownloadBegin and one OnDownloadComplete. Removing the
        /// OnDownloadBegin handler sees len 2, so only the break runs and the connection point
        /// stays for the other helper.
        /// </summary>
        public void remove_OnDownloadBegin(WOW2Lib.IWow2CtlEvents_OnDownloadBeginEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnDownloadBeginDelegate != null) && (helper.m_OnDownloadBeginDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Init is reached only through the add methods, never through removal, so a remove call
        /// cannot recreate a released connection point.
        /// </summary>
        public void add_OnDocumentComplete(WOW2Lib.IWow2CtlEvents_OnDocumentCompleteEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDocumentCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A handler added twice must be removed twice to drop both helpers, since each call stops
        /// after one match.
        /// </summary>
        public void remove_OnDocumentComplete(WOW2Lib.IWow2CtlEvents_OnDocumentCompleteEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnDocumentCompleteDelegate != null) && (helper.m_OnDocumentCompleteDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The cookie is an int returned through out and means something only to the connection
        /// point that issued it, which is why it lives beside the handler in the same helper.
        /// </summary>
        public void add_OnStatusTextChange(WOW2Lib.IWow2CtlEvents_OnStatusTextChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnStatusTextChangeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The last-helper steps run in order. The connection point is unadvised and released
        /// before its field is nulled, and the list is nulled last, so the next add sees both
        /// fields null.
        /// </summary>
        public void remove_OnStatusTextChange(WOW2Lib.IWow2CtlEvents_OnStatusTextChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnStatusTextChangeDelegate != null) && (helper.m_OnStatusTextChangeDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// A handler added here stays advised until a matching remove; nothing in the add path
        /// expires or replaces older helpers.
        /// </summary>
        public void add_OnCommandStateChange(WOW2Lib.IWow2CtlEvents_OnCommandStateChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnCommandStateChangeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The loop runs at most len times and makes at most one removal, so its cost grows with
        /// the total number of helpers of all events.
        /// </summary>
        public void remove_OnCommandStateChange(WOW2Lib.IWow2CtlEvents_OnCommandStateChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnCommandStateChangeDelegate != null) && (helper.m_OnCommandStateChangeDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The null check before Init covers both the first use and the state left by a complete
        /// release.
        /// </summary>
        public void add_OnProgressChange(WOW2Lib.IWow2CtlEvents_OnProgressChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnProgressChangeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Trace with helpers [A OnQuit, B OnProgressChange h, C OnProgressChange h]: i 0 skips A
        /// and i 1 matches B. len 3 keeps the connection point, and C stays for a later call.
        /// </summary>
        public void remove_OnProgressChange(WOW2Lib.IWow2CtlEvents_OnProgressChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnProgressChangeDelegate != null) && (helper.m_OnProgressChangeDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// All events share one helper type, and which event a helper serves is recorded only by
        /// which of its delegate fields this code set.
        /// </summary>
        public void add_OnFileDownload(WOW2Lib.IWow2CtlEvents_OnFileDownloadEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFileDownloadDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// On an empty but non-null list, as after a failed Advise, len is 0, the loop body never
        /// runs, and the method returns with no effect.
        /// </summary>
        public void remove_OnFileDownload(WOW2Lib.IWow2CtlEvents_OnFileDownloadEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnFileDownloadDelegate != null) && (helper.m_OnFileDownloadDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Nothing is returned to the caller. The cookie stays inside the helper, so only a remove
        /// call with an equal handler can unadvise it.
        /// </summary>
        public void add_OnNavigateError(WOW2Lib.IWow2CtlEvents_OnNavigateErrorEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNavigateErrorDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// ReleaseComObject is called only when the matched helper was the last entry in the list,
        /// so it never runs while other helpers still use the same connection point.
        /// </summary>
        public void remove_OnNavigateError(WOW2Lib.IWow2CtlEvents_OnNavigateErrorEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnNavigateErrorDelegate != null) && (helper.m_OnNavigateErrorDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The handler is stored in the helper's OnNewWindow field; handlers added through
        /// OnNewWindow3 use a separate field and a separate remove method.
        /// </summary>
        public void add_OnNewWindow(WOW2Lib.IWow2CtlEvents_OnNewWindowEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNewWindowDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removal through this method never touches OnNewWindow3 helpers, because the match reads
        /// only the OnNewWindow field.
        /// </summary>
        public void remove_OnNewWindow(WOW2Lib.IWow2CtlEvents_OnNewWindowEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnNewWindowDelegate != null) && (helper.m_OnNewWindowDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Two threads adding at the same time each get their own helper and cookie, and the lock
        /// orders their appends so both end up in the list.
        /// </summary>
        public void add_OnPrivacyImpactedStateChange(WOW2Lib.IWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPrivacyImpactedStateChangeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The index i is valid on every pass, because the list changes only inside the lock and
        /// the loop leaves right after its one RemoveAt.
        /// </summary>
        public void remove_OnPrivacyImpactedStateChange(WOW2Lib.IWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnPrivacyImpactedStateChangeDelegate != null) && (helper.m_OnPrivacyImpactedStateChangeDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// After the Init check both the connection point and the list are non-null; the Advise and
        /// Add calls below rely on Init having set them together.
        /// </summary>
        public void add_OnSetSecureLockIcon(WOW2Lib.IWow2CtlEvents_OnSetSecureLockIconEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSetSecureLockIconDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A helper created with a null handler is never matched here, since the null check fails
        /// first, and it counts toward len in every later removal.
        /// </summary>
        public void remove_OnSetSecureLockIcon(WOW2Lib.IWow2CtlEvents_OnSetSecureLockIconEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnSetSecureLockIconDelegate != null) && (helper.m_OnSetSecureLockIconDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The steps run in a fixed order: ensure a connection point exists, create the helper,
        /// advise it, record cookie and handler, then append it.
        /// </summary>
        public void add_OnClientToHostWindow(WOW2Lib.IWow2CtlEvents_OnClientToHostWindowEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnClientToHostWindowDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The stored delegate's Equals is called with the passed handler; a multicast handler
        /// matches only a stored delegate with an equal invocation list.
        /// </summary>
        public void remove_OnClientToHostWindow(WOW2Lib.IWow2CtlEvents_OnClientToHostWindowEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnClientToHostWindowDelegate != null) && (helper.m_OnClientToHostWindowDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscriptions to this event add to the same count that decides release for every other
        /// event, so one live helper of any kind keeps the connection point.
        /// </summary>
        public void add_OnFullScreen(WOW2Lib.IWow2CtlEvents_OnFullScreenEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFullScreenDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Breaking right after Unadvise when others remain means at most one helper leaves per
        /// call; the loop does not look for further matches.
        /// </summary>
        public void remove_OnFullScreen(WOW2Lib.IWow2CtlEvents_OnFullScreenEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnFullScreenDelegate != null) && (helper.m_OnFullScreenDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Nothing guards against a handler already present. Calling this twice with the same
        /// handler produces two entries with different cookies.
        /// </summary>
        public void add_OnMenuBar(WOW2Lib.IWow2CtlEvents_OnMenuBarEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnMenuBarDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example with list [M OnMenuBar h]: a remove with a different delegate k finds no match,
        /// and nothing is released, because release happens only inside the match branch.
        /// </summary>
        public void remove_OnMenuBar(WOW2Lib.IWow2CtlEvents_OnMenuBarEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnMenuBarDelegate != null) && (helper.m_OnMenuBarDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// With a null container, the first add fails in Init on the FindConnectionPoint call and
        /// leaves no helper behind.
        /// </summary>
        public void add_OnQuit(WOW2Lib.IWow2CtlEvents_OnQuitEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnQuitDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// After a full release both fields are null, so calling this again returns at the list
        /// check and never touches the released connection point.
        /// </summary>
        public void remove_OnQuit(WOW2Lib.IWow2CtlEvents_OnQuitEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnQuitDelegate != null) && (helper.m_OnQuitDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Every add shares m_ConnectionPoint and m_aEventSinkHelpers with every remove, and the
        /// lock on this instance keeps their reads and writes consistent.
        /// </summary>
        public void add_OnTheaterMode(WOW2Lib.IWow2CtlEvents_OnTheaterModeEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnTheaterModeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The local helper still refers to the removed entry, so its cookie can be read for
        /// Unadvise after RemoveAt has taken it out of the list.
        /// </summary>
        public void remove_OnTheaterMode(WOW2Lib.IWow2CtlEvents_OnTheaterModeEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnTheaterModeDelegate != null) && (helper.m_OnTheaterModeDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The cookie is copied into the helper right after Advise returns, before the handler
        /// field is set and before the Add, all while the lock is held.
        /// </summary>
        public void add_OnToolBar(WOW2Lib.IWow2CtlEvents_OnToolBarEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnToolBarDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// After the last removal the list is set to null rather than left empty, so later removes
        /// stop at the null check before reaching the loop.
        /// </summary>
        public void remove_OnToolBar(WOW2Lib.IWow2CtlEvents_OnToolBarEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnToolBarDelegate != null) && (helper.m_OnToolBarDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// OnStatusBar and OnStatusTextChange are separate fields on the helper, so adding one does
        /// not subscribe the other.
        /// </summary>
        public void add_OnStatusBar(WOW2Lib.IWow2CtlEvents_OnStatusBarEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnStatusBarDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example with only [S OnStatusBar h]: len is 1 and S matches, and RemoveAt leaves the
        /// list empty. Unadvise drops the sink, then ReleaseComObject runs and both fields are set
        /// to null.
        /// </summary>
        public void remove_OnStatusBar(WOW2Lib.IWow2CtlEvents_OnStatusBarEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnStatusBarDelegate != null) && (helper.m_OnStatusBarDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Each add costs one Advise call on the connection point, so many handlers mean many
        /// separate sinks rather than one sink fanning out.
        /// </summary>
        public void add_OnVisible(WOW2Lib.IWow2CtlEvents_OnVisibleEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnVisibleDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The len snapshot counts helpers of all events, so removing the only OnVisible helper
        /// keeps the connection point whenever any other event still has one.
        /// </summary>
        public void remove_OnVisible(WOW2Lib.IWow2CtlEvents_OnVisibleEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnVisibleDelegate != null) && (helper.m_OnVisibleDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The helper holds the handler and the list holds the helper, so the handler's target
        /// stays reachable at least while its helper is in the list.
        /// </summary>
        public void add_OnPropertyChange(WOW2Lib.IWow2CtlEvents_OnPropertyChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPropertyChangeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unadvise runs before the release check, so the sink is dropped from the connection point
        /// whether or not other helpers remain.
        /// </summary>
        public void remove_OnPropertyChange(WOW2Lib.IWow2CtlEvents_OnPropertyChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnPropertyChangeDelegate != null) && (helper.m_OnPropertyChangeDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscriptions are not tied to the caller: any code holding an equal delegate can later
        /// remove the helper made here.
        /// </summary>
        public void add_OnTitleChange(WOW2Lib.IWow2CtlEvents_OnTitleChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnTitleChangeDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Because len is taken before RemoveAt, a list whose only entry matches always takes the
        /// release path, and a list of two entries never does in this call.
        /// </summary>
        public void remove_OnTitleChange(WOW2Lib.IWow2CtlEvents_OnTitleChangeEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnTitleChangeDelegate != null) && (helper.m_OnTitleChangeDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The list entry is the only place this class keeps the helper, so removing it from the
        /// list ends this class's hold on it.
        /// </summary>
        public void add_OnWindowClosing(WOW2Lib.IWow2CtlEvents_OnWindowClosingEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnWindowClosingDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Returns early only when the list is null. A non-null connection point with an empty
        /// list, possible after a failed Advise, falls through to an empty loop.
        /// </summary>
        public void remove_OnWindowClosing(WOW2Lib.IWow2CtlEvents_OnWindowClosingEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnWindowClosingDelegate != null) && (helper.m_OnWindowClosingDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Like each add method, it reaches Init only through the null check, so Init never
        /// replaces a connection point that is still in use.
        /// </summary>
        public void add_OnWindowSetResizable(WOW2Lib.IWow2CtlEvents_OnWindowSetResizableEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnWindowSetResizableDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The cast from object is needed because ArrayList stores untyped entries; it holds
        /// because only the add methods put items into the list.
        /// </summary>
        public void remove_OnWindowSetResizable(WOW2Lib.IWow2CtlEvents_OnWindowSetResizableEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnWindowSetResizableDelegate != null) && (helper.m_OnWindowSetResizableDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Handlers for OnWindowSetLeft, OnWindowSetTop, OnWindowSetWidth and OnWindowSetHeight
        /// each get their own field, so subscribing to one does not subscribe the others.
        /// </summary>
        public void add_OnWindowSetLeft(WOW2Lib.IWow2CtlEvents_OnWindowSetLeftEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnWindowSetLeftDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example with helpers [L1 Left h, T1 Top h] and handler h: L1 matches at index 0, len 2
        /// keeps the connection point, and T1 stays advised.
        /// </summary>
        public void remove_OnWindowSetLeft(WOW2Lib.IWow2CtlEvents_OnWindowSetLeftEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnWindowSetLeftDelegate != null) && (helper.m_OnWindowSetLeftDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The caller gets no handle back. The helper can only be found again through an equal
        /// handler passed to the OnWindowSetTop remove method.
        /// </summary>
        public void add_OnWindowSetTop(WOW2Lib.IWow2CtlEvents_OnWindowSetTopEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnWindowSetTopDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Example with only [T1 Top h]: len is 1 and T1 matches. It is unadvised, and the
        /// connection point is released with both fields set to null.
        /// </summary>
        public void remove_OnWindowSetTop(WOW2Lib.IWow2CtlEvents_OnWindowSetTopEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnWindowSetTopDelegate != null) && (helper.m_OnWindowSetTopDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Init is private and reached only from these add methods, always with the lock held and
        /// only while the connection point is null.
        /// </summary>
        public void add_OnWindowSetWidth(WOW2Lib.IWow2CtlEvents_OnWindowSetWidthEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnWindowSetWidthDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Both conditions must hold to match: the OnWindowSetWidth field is non-null and equals
        /// handler. A helper for another event fails the first test.
        /// </summary>
        public void remove_OnWindowSetWidth(WOW2Lib.IWow2CtlEvents_OnWindowSetWidthEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnWindowSetWidthDelegate != null) && (helper.m_OnWindowSetWidthDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The helper is appended rather than inserted, so the earliest subscriptions are the ones
        /// the remove loops find first.
        /// </summary>
        public void add_OnWindowSetHeight(WOW2Lib.IWow2CtlEvents_OnWindowSetHeightEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnWindowSetHeightDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unadvise is given the matched helper's own cookie, and the sinks of every other helper
        /// stay advised on the same connection point.
        /// </summary>
        public void remove_OnWindowSetHeight(WOW2Lib.IWow2CtlEvents_OnWindowSetHeightEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnWindowSetHeightDelegate != null) && (helper.m_OnWindowSetHeightDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The add and remove methods for each event form a pair that must use the same delegate
        /// field; with a field mismatch, no remove method could find the helpers.
        /// </summary>
        public void add_OnPrintTemplateInstantiation(WOW2Lib.IWow2CtlEvents_OnPrintTemplateInstantiationEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPrintTemplateInstantiationDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Stops at the first helper whose OnPrintTemplateInstantiation field equals handler;
        /// helpers for OnPrintTemplateTeardown are never matched here.
        /// </summary>
        public void remove_OnPrintTemplateInstantiation(WOW2Lib.IWow2CtlEvents_OnPrintTemplateInstantiationEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnPrintTemplateInstantiationDelegate != null) && (helper.m_OnPrintTemplateInstantiationDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribing here while OnPrintTemplateInstantiation helpers exist reuses the same
        /// connection point, and Init does not run again.
        /// </summary>
        public void add_OnPrintTemplateTeardown(WOW2Lib.IWow2CtlEvents_OnPrintTemplateTeardownEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPrintTemplateTeardownDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        public void remove_OnPrintTemplateTeardown(WOW2Lib.IWow2CtlEvents_OnPrintTemplateTeardownEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnPrintTemplateTeardownDelegate != null) && (helper.m_OnPrintTemplateTeardownDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Like the other add methods, it creates, advises and appends one helper under the lock,
        /// here setting only its OnNewWindow3 field.
        /// </summary>
        public void add_OnNewWindow3(WOW2Lib.IWow2CtlEvents_OnNewWindow3EventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();
                WOW2Lib.IWow2CtlEvents_SinkHelper helper = new WOW2Lib.IWow2CtlEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNewWindow3Delegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Like every remove method, it releases the connection point only when its match was the
        /// last helper of any event, and it never calls Init.
        /// </summary>
        public void remove_OnNewWindow3(WOW2Lib.IWow2CtlEvents_OnNewWindow3EventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    WOW2Lib.IWow2CtlEvents_SinkHelper helper = (WOW2Lib.IWow2CtlEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnNewWindow3Delegate != null) && (helper.m_OnNewWindow3Delegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len > 1) break;
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Stores the container and nothing more; no connection point is looked up until the first
        /// add method calls Init.
        /// </summary>
        public IWow2CtlEvents_EventProvider(object container)
        {
            // The cast throws InvalidCastException when the object does not implement
            // IConnectionPointContainer. A null container passes the cast and fails only when Init
            // first calls FindConnectionPoint.
            m_ConnectionPointContainer = (IConnectionPointContainer)container;
        }

        /// <summary>
        /// Calls Finalize directly, then GC.SuppressFinalize. Because the suppress comes second, an
        /// exception from Finalize (a plain method that unadvises the sinks) skips the harmless suppress.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            // Harmless: the class declares no finalizer for the garbage collector to run.
            GC.SuppressFinalize(this);
        }
    }

}
#pragma warning restore 1591
