/*
 * Connects the control's COM event interface to .NET handlers. Each add method wraps one delegate
 * in a new _DWow2CtlEvents_SinkHelper, registers that helper on a connection point with Advise,
 * stores the returned cookie on it, and appends it to a list shared by all events. Each remove
 * method scans that list for the earliest helper whose slot for its event equals the given
 * delegate, takes that helper out, and ends its registration with Unadvise using the stored
 * cookie. Init looks up the connection point from the container kept by the constructor, and it
 * runs on the first add after a state with no helpers. Removing the last helper of any event
 * releases the connection point and sets it and the list back to null. All adds and removes lock
 * on the instance, so the list, the connection point and the cookies change together, and Dispose
 * hands its work to Finalize.
 */
namespace WOW2Lib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    using System.Threading;

    [CompilerGenerated, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
    internal sealed partial class _DWow2CtlEvents_EventProvider : _DWow2CtlEvents_Event, IDisposable
    {
        /// <summary>
        /// Each .NET handler gets its own COM sink. Nothing is connected when the provider is
        /// built. The connection point is looked up on the first add and released when the last
        /// sink is removed, and the next add then looks it up again. Every add and remove holds the
        /// lock on this instance for its whole body, so the list and both connection fields always
        /// change together. This field holds the container given to the constructor, and it is the
        /// only source the connection point is found from.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per subscribed handler, in the order they were added, across all
        /// events. This list and m_ConnectionPoint are set together in Init and cleared together
        /// when the last helper goes, so they are either both null or both live.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add, and null again after the last remove. The add methods test
        /// this field and the remove methods test the list. Because the two are always assigned as
        /// a pair, both tests agree.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Subscribes one OnBeforeNavigate handler. Each call makes a new sink with its own Advise
        /// cookie. Adding the same delegate twice gives two sinks, and the handler then runs twice
        /// per event.
        /// </summary>
        public void add_OnBeforeNavigate(_DWow2CtlEvents_OnBeforeNavigateEventHandler value)
        {
            // Locks on the instance itself. Adds and removes for every event of this provider
            // share this one lock.
            Monitor.Enter(this);
            // The try starts right after Enter, so the Exit in the finally only ever releases a
            // lock that this call actually took.
            try
            {
                // Sets up lazily. The first subscription of any event, or the first one after the
                // last was removed, finds the connection point and creates an empty list.
                if (this.m_ConnectionPoint == null)
                {
                    // Once Init returns, m_ConnectionPoint is no longer null, so every later add
                    // skips this branch until a remove clears it again.
                    this.Init();
                }
                // The helper is the object the control calls into. It has one delegate slot per
                // event, and only this event's slot is filled.
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                // Advise writes the cookie through the out parameter, so this 0 is never stored.
                // If Advise throws, the lines that would store a cookie do not run.
                int cookie = 0;
                // Advise registers the helper with the connection point and returns a cookie for
                // this one registration. If Advise throws, the helper never reaches the list, and
                // the connection point found by Init stays in place for the next add.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                // Unadvise accepts only this cookie, so the cookie must stay with the helper that
                // owns the registration.
                helper.m_dwCookie = cookie;
                // Only this slot gets a delegate, and the helper's other slots stay null. That is
                // how each remove method tells which event a helper was added for.
                helper.m_OnBeforeNavigateDelegate = value;
                // The helper is added only after Advise succeeded, so every helper in the list has
                // a valid cookie.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                // Runs on normal return and on exception, so a failing Init or Advise never leaves
                // the lock held.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first sink whose OnBeforeNavigate delegate equals value. Nothing
        /// happens for a handler that was never added, or for any call before the first add.
        /// </summary>
        public void remove_OnBeforeNavigate(_DWow2CtlEvents_OnBeforeNavigateEventHandler value)
        {
            // This is the same lock every add takes, so a remove never runs while an add sits
            // between Init and appending its helper.
            Monitor.Enter(this);
            try
            {
                // Null means there are no subscriptions and no connection point is held, so there
                // is nothing to unadvise.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Read before anything is removed, so this count still includes the helper
                    // about to go. For example, with three helpers count is 3, and two remain
                    // after the removal.
                    int count = this.m_aEventSinkHelpers.Count;
                    // The scan stops at the first match, so only the earliest-added equal handler
                    // is removed. A handler added twice needs two removes.
                    for (int i = 0; i < count; i++)
                    {
                        // Items reach the list only through the add methods, which store
                        // _DWow2CtlEvents_SinkHelper objects, so this cast matches what was put
                        // in.
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Delegate equality compares target and method, so a new delegate built
                        // from the same instance method still matches. Helpers added for other
                        // events have this slot null and are skipped.
                        if ((helper.m_OnBeforeNavigateDelegate != null) && helper.m_OnBeforeNavigateDelegate.Equals(value))
                        {
                            // Removed by index before Unadvise. The loop breaks right after this,
                            // so the shifted indices and the stale count are never read.
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // Ends the COM registration for this helper only. Other helpers keep
                            // their own cookies and stay connected.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count covers helpers of every event and was read before the removal.
                            // So 1 means the list is now empty. With 2, one helper of some event
                            // is left, and the connection point must stay.
                            if (count <= 1)
                            {
                                // Drops the wrapper's reference to the connection point, since no
                                // sink is registered on it any more.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                // Clearing both fields together puts back the state the add
                                // methods test for, so the next add calls Init again.
                                this.m_ConnectionPoint = null;
                                // From here until the next add, every remove of any event finds
                                // the list null and returns at once, whatever handler it is given.
                                this.m_aEventSinkHelpers = null;
                            }
                            // This break is required. After RemoveAt the list is one shorter than
                            // count, so scanning on would read past the end or skip a helper.
                            break;
                        }
                    }
                }
            }
            finally
            {
                // Releases the lock even if Unadvise or the release throws.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnChar handler with its own sink and cookie, following the same steps as
        /// OnBeforeNavigate.
        /// </summary>
        public void add_OnChar(_DWow2CtlEvents_OnCharEventHandler value)
        {
            // An OnChar add waits here behind any add or remove for another event, because they
            // all queue on this one lock and run one at a time.
            Monitor.Enter(this);
            try
            {
                // If an earlier remove released the connection point, this is null again. The next
                // OnChar add then looks it up afresh instead of using the released one.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // Creating the helper after Init means a failing Init never leaves a helper
                // behind.
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // The cookie written here is what remove_OnChar later hands back to Unadvise.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // OnChar has its own slot, so this helper never matches in the OnKeyDown or
                // OnKeyUp remove scans, even for an equal delegate.
                helper.m_OnCharDelegate = value;
                // For example, adds for OnChar, OnKeyDown and OnChar again leave three helpers in
                // that order. The first OnChar remove takes index 0, not index 2.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest sink whose OnChar delegate equals value. The connection point is
        /// released only if that sink was the last one of any event.
        /// </summary>
        public void remove_OnChar(_DWow2CtlEvents_OnCharEventHandler value)
        {
            // The lock is taken before the null test, so no other remove can set the list to null
            // between the test and the scan.
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, with one OnChar helper and one OnKeyUp helper, count is 2.
                    // Removing the OnChar one leaves the OnKeyUp helper registered and the
                    // connection point held.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The null test comes first because calling Equals on a null slot would
                        // throw. Helpers added for other events have this slot null.
                        if ((helper.m_OnCharDelegate != null) && helper.m_OnCharDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // The cookie is read from the helper, not worked out from its index,
                            // so the shift that RemoveAt caused does not change which registration
                            // ends.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // A remaining handler of another event keeps count above 1 here, so
                            // OnChar removal alone does not close the connection.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                // Exit runs both when the scan finds no OnChar match and when a match leads to
                // Unadvise and possibly a release.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnClientToHostWindow handler. Like every add, it calls Init first if no
        /// connection point is held.
        /// </summary>
        public void add_OnClientToHostWindow(_DWow2CtlEvents_OnClientToHostWindowEventHandler value)
        {
            // Locking on the provider object means any other code that locks the same object also
            // waits while this add runs.
            Monitor.Enter(this);
            try
            {
                // The two fields are null together, so testing the connection point alone is
                // enough to know that the list needs creating too.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // Every add makes a fresh helper. Helpers are not shared between handlers, so each
                // one can be unadvised by itself.
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnClientToHostWindowDelegate = value;
                // The helper is appended only after both its cookie and its delegate are set, so
                // any helper a remove reads from the list is complete.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest matching OnClientToHostWindow sink. If nothing matches, the list
        /// and the connection are unchanged.
        /// </summary>
        public void remove_OnClientToHostWindow(_DWow2CtlEvents_OnClientToHostWindowEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, with a lone OnClientToHostWindow helper, count is 1 and the
                    // match is at index 0, so the branch below releases the connection point.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // For a multicast value, delegate equality compares the invocation lists.
                        // A combined delegate only matches a helper that was added with the same
                        // combination.
                        if ((helper.m_OnClientToHostWindowDelegate != null) && helper.m_OnClientToHostWindowDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // The release happens under the lock, so an add waiting on this
                                // lock sees the null fields and calls Init rather than Advise on a
                                // released object.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // The stale count is never compared against the shorter list, because
                            // the loop ends here right after the one removal.
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnCommandStateChange handler through a new sink. Duplicates are not
        /// merged, so each add is one more call per event.
        /// </summary>
        public void add_OnCommandStateChange(_DWow2CtlEvents_OnCommandStateChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // When this test is false, the Advise below goes to the connection point found by
                // an earlier Init, shared with all helpers added since.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // This helper has no delegate in any slot until the assignment after Advise.
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // The connection point receives the helper as the sink object. Which of the
                // helper's slots is called depends on the helper's own code, not on this class.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnCommandStateChangeDelegate = value;
                // For example, three adds of the same OnCommandStateChange delegate give three
                // helpers with three cookies, and the handler runs three times per event.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnCommandStateChange sink whose delegate equals value. The other
        /// OnCommandStateChange sinks stay registered.
        /// </summary>
        public void remove_OnCommandStateChange(_DWow2CtlEvents_OnCommandStateChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Removing before any add, or after the last remove, skips the whole body, and
                // nothing throws.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing the example, after the three equal adds count is 3. One remove
                    // leaves two helpers, and the handler then runs twice per event.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnCommandStateChangeDelegate != null) && helper.m_OnCommandStateChangeDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise ends only the registration named by this cookie, so the two
                            // remaining equal helpers keep theirs.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stopping here limits the remove to one helper, even when later
                            // helpers hold an equal delegate.
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnDocumentComplete handler. The helper joins the list only after Advise
        /// returned a cookie.
        /// </summary>
        public void add_OnDocumentComplete(_DWow2CtlEvents_OnDocumentCompleteEventHandler value)
        {
            // Any other code that locks this same provider object waits on these adds too.
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    // Init reads the container stored by the constructor, which sets nothing else,
                    // so an add can follow construction directly.
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate is kept as given. The matching remove finds it by delegate equality
                // with the value passed to it, not by reference.
                helper.m_OnDocumentCompleteDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnDocumentComplete sink equal to value. It unadvises that sink and
        /// drops the connection if the list empties.
        /// </summary>
        public void remove_OnDocumentComplete(_DWow2CtlEvents_OnDocumentCompleteEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, with helpers for OnDocumentComplete, OnTitleChange and
                    // OnDocumentComplete, count is 3 and the match is at index 0. RemoveAt then
                    // shifts the other two down to indexes 0 and 1.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // A helper added for OnTitleChange has this slot null and is stepped over
                        // without calling Equals.
                        if ((helper.m_OnDocumentCompleteDelegate != null) && helper.m_OnDocumentCompleteDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // In that example count is 3, so the connection point stays and the
                            // two remaining helpers are still advised.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnDocWindowActivate handler with its own Advise registration.
        /// </summary>
        public void add_OnDocWindowActivate(_DWow2CtlEvents_OnDocWindowActivateEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // The test and the set happen under one lock, so two first adds on different
                // threads cannot both call Init and overwrite each other's list.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // Advise is made with the lock held, so no remove of any event can release the
                // connection point between Init and this call.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDocWindowActivateDelegate = value;
                // Filling the OnDocWindowActivate slot is what lets remove_OnDocWindowActivate
                // find this helper later. The slot is not checked by any other remove.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnDocWindowActivate sink. Its slot check skips helpers that were added for
        /// other events.
        /// </summary>
        public void remove_OnDocWindowActivate(_DWow2CtlEvents_OnDocWindowActivateEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, one OnDocWindowActivate helper and one OnFrameWindowActivate
                    // helper give count 2. This remove leaves the other one advised.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Only the OnDocWindowActivate slot is checked, so an equal delegate added
                        // under OnFrameWindowActivate is not removed here.
                        if ((helper.m_OnDocWindowActivateDelegate != null) && helper.m_OnDocWindowActivateDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // The helper is already out of the list at this point, so a second
                            // remove with the same value looks for the next equal helper, if there
                            // is one.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // This runs only after the Unadvise above, so the last
                                // registration ends while the wrapper is still usable.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnDownloadBegin handler. Init runs here if this is the first subscription
        /// since the last release.
        /// </summary>
        public void add_OnDownloadBegin(_DWow2CtlEvents_OnDownloadBeginEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // The field is null both before the first add and after the last remove, and in
                // either case this add goes through Init.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, the finally still releases the lock and the exception passes
                // to the caller, with the list unchanged.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // OnDownloadBegin and OnDownloadComplete have separate slots, so subscribing to
                // both takes two adds and makes two helpers.
                helper.m_OnDownloadBeginDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnDownloadBegin sink equal to value. The scan is bounded by the
        /// count read before removal, and it stops at the match.
        /// </summary>
        public void remove_OnDownloadBegin(_DWow2CtlEvents_OnDownloadBeginEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, two equal OnDownloadBegin helpers give count 2. The first
                    // remove takes index 0 and keeps the connection. The second finds the other
                    // helper at index 0 with count 1 and releases the connection.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnDownloadBeginDelegate != null) && helper.m_OnDownloadBeginDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // This cookie is the one Advise returned for this helper in
                            // add_OnDownloadBegin.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnDownloadComplete handler through a fresh sink and cookie.
        /// </summary>
        public void add_OnDownloadComplete(_DWow2CtlEvents_OnDownloadCompleteEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // When this is null the list is null too, and Init creates both, so the Add below
                // never sees a null list.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // Cookies are only meaningful for this connection point. The release path nulls
                // the list as well, so no helper with an old cookie outlives the connection point
                // it came from.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDownloadCompleteDelegate = value;
                // For example, if OnDownloadBegin and OnDownloadComplete are each added once, the
                // list holds two helpers, one per slot, in the order of the adds.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnDownloadComplete sink and ends its COM registration. The shared connection
        /// is released only when no sinks remain.
        /// </summary>
        public void remove_OnDownloadComplete(_DWow2CtlEvents_OnDownloadCompleteEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing that example, count is 2 and the match is at index 1, so the
                    // connection stays for the OnDownloadBegin helper.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnDownloadCompleteDelegate != null) && helper.m_OnDownloadCompleteDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // With count 2 this branch is skipped. Only the remove of the last
                            // helper, whichever event it belongs to, releases the connection
                            // point.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnEnableModeless handler. Each add is a separate registration on the same
        /// connection point.
        /// </summary>
        public void add_OnEnableModeless(_DWow2CtlEvents_OnEnableModelessEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // This is checked after the lock is taken, so it reflects any release a remove
                // made just before this add.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The handler is stored on the helper, so how long it stays subscribed follows the
                // helper's place in the list.
                helper.m_OnEnableModelessDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first OnEnableModeless sink whose delegate equals value. Later equal sinks
        /// stay.
        /// </summary>
        public void remove_OnEnableModeless(_DWow2CtlEvents_OnEnableModelessEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, after two adds of one OnEnableModeless delegate and one add of
                    // a different delegate, count is 3. Removing the different one steps past
                    // indexes 0 and 1 and matches at 2.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // For the first two helpers in that example the slot is set but Equals is
                        // false, so the scan continues.
                        if ((helper.m_OnEnableModelessDelegate != null) && helper.m_OnEnableModelessDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Here count is 3, so the connection stays and the two equal helpers
                            // remain advised.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnFileDownload handler with its own sink and cookie.
        /// </summary>
        public void add_OnFileDownload(_DWow2CtlEvents_OnFileDownloadEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Init is skipped while a connection point is held, so all helpers registered
                // since the last release share that one connection point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // The helper stays advised until a remove_OnFileDownload call with an equal
                // delegate reaches it in the scan.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFileDownloadDelegate = value;
                // The helper is kept in the list so that remove_OnFileDownload can find its cookie
                // later. A helper that is not in the list cannot be unadvised by this class.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnFileDownload sink. A call made before any add, when the list is null, does
        /// nothing.
        /// </summary>
        public void remove_OnFileDownload(_DWow2CtlEvents_OnFileDownloadEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, a lone OnFileDownload helper gives count 1. After RemoveAt the
                    // list is empty, Unadvise ends the registration, and the branch below clears
                    // both fields.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnFileDownloadDelegate != null) && helper.m_OnFileDownloadDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // This drops the runtime wrapper's reference to the connection
                                // point. The next add gets a connection point again from Init.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnFilterDataObject handler. The helper fills only its OnFilterDataObject
        /// slot.
        /// </summary>
        public void add_OnFilterDataObject(_DWow2CtlEvents_OnFilterDataObjectEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // The same lazy set-up applies whichever event is subscribed first, so an
                // OnFilterDataObject add can be the one that calls Init.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // The helper is created inside the lock and after Init, so it is only built once a
                // connection point is ready for it.
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFilterDataObjectDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                // Exit runs here even when Init, Advise or Add threw, so the next add or remove on
                // any thread can go ahead.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnFilterDataObject sink equal to value, then releases the
        /// connection point if it was the last sink.
        /// </summary>
        public void remove_OnFilterDataObject(_DWow2CtlEvents_OnFilterDataObjectEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, one OnFilterDataObject helper among four helpers in total gives
                    // count 4. Removing it leaves three and keeps the connection.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnFilterDataObjectDelegate != null) && helper.m_OnFilterDataObjectDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // This line is reached only after a match, so count is at least 1 and
                            // the test is true only when count is exactly 1.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnFrameWindowActivate handler. The instance lock is held for the whole
        /// add.
        /// </summary>
        public void add_OnFrameWindowActivate(_DWow2CtlEvents_OnFrameWindowActivateEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // A second equal OnFrameWindowActivate add reaches this line too and gets its own
                // cookie, because nothing checks for an existing equal delegate.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFrameWindowActivateDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnFrameWindowActivate sink. The removal and the Unadvise happen under the
        /// same lock as adds.
        /// </summary>
        public void remove_OnFrameWindowActivate(_DWow2CtlEvents_OnFrameWindowActivateEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, with only two OnFrameWindowActivate helpers, count is 2. This
                    // remove leaves one and skips the release.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnFrameWindowActivateDelegate != null) && helper.m_OnFrameWindowActivateDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                // The finally releases the lock on every path out of the scan, including the plain
                // fall-through when nothing matched.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnFullScreen handler through its own Advise cookie.
        /// </summary>
        public void add_OnFullScreen(_DWow2CtlEvents_OnFullScreenEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    // If FindConnectionPoint throws inside Init, the helper below is never made,
                    // and the finally still releases the lock.
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFullScreenDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnFullScreen sink equal to value. Equality is by delegate target
        /// and method.
        /// </summary>
        public void remove_OnFullScreen(_DWow2CtlEvents_OnFullScreenEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, helpers for OnFullScreen and OnTheaterMode give count 2.
                    // Removing the OnFullScreen one leaves the OnTheaterMode helper advised.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // A delegate bound to a different object is not equal, even if it names
                        // the same method, so it does not match here.
                        if ((helper.m_OnFullScreenDelegate != null) && helper.m_OnFullScreenDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnGetDropTarget handler. Adding it twice registers two sinks.
        /// </summary>
        public void add_OnGetDropTarget(_DWow2CtlEvents_OnGetDropTargetEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // Registration happens under the lock, so a remove on another thread cannot run
                // until this add has also put its helper in the list.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnGetDropTargetDelegate = value;
                // After two adds of the same handler the list holds two OnGetDropTarget helpers,
                // each with its own cookie.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnGetDropTarget sink. Removing a handler added twice takes two calls.
        /// </summary>
        public void remove_OnGetDropTarget(_DWow2CtlEvents_OnGetDropTargetEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, after two equal OnGetDropTarget adds and nothing else, count is
                    // 2. The first remove takes index 0 and keeps the connection. The second sees
                    // count 1 and releases it.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnGetDropTargetDelegate != null) && helper.m_OnGetDropTargetDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // This break limits a remove to one helper, and the second equal
                            // helper is left for the next call.
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnGetExternal handler with a new sink and cookie.
        /// </summary>
        public void add_OnGetExternal(_DWow2CtlEvents_OnGetExternalEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Only the add methods call Init, so no remove ever looks up a connection point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnGetExternalDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnGetExternal sink equal to value, and drops the connection when
        /// the list becomes empty.
        /// </summary>
        public void remove_OnGetExternal(_DWow2CtlEvents_OnGetExternalEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, one OnGetExternal helper and one OnGetHostInfo helper give
                    // count 2, so removing the OnGetExternal one keeps the connection for the
                    // other.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnGetExternalDelegate != null) && helper.m_OnGetExternalDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // The connection point is live here, because it is released only
                            // together with setting the list to null, and the test above ruled
                            // that out.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnGetHostInfo handler. Init runs first if the connection point is
        /// currently null.
        /// </summary>
        public void add_OnGetHostInfo(_DWow2CtlEvents_OnGetHostInfoEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Each add call fills exactly one slot, so a helper never carries handlers for two
                // events.
                helper.m_OnGetHostInfoDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnGetHostInfo sink. The count read before RemoveAt decides whether this was
        /// the last sink.
        /// </summary>
        public void remove_OnGetHostInfo(_DWow2CtlEvents_OnGetHostInfoEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, with five helpers of mixed events and the OnGetHostInfo one at
                    // index 3, count is 5. The scan skips indexes 0 to 2, matches at 3, and four
                    // helpers remain.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnGetHostInfoDelegate != null) && helper.m_OnGetHostInfoDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnGetOptionKeyPath handler through its own registration.
        /// </summary>
        public void add_OnGetOptionKeyPath(_DWow2CtlEvents_OnGetOptionKeyPathEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // Advise is the first call after Init that can fail. If it does, the empty list
                // Init made is kept and reused by the next add.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnGetOptionKeyPathDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnGetOptionKeyPath sink equal to value. Nothing else in the list is
        /// touched.
        /// </summary>
        public void remove_OnGetOptionKeyPath(_DWow2CtlEvents_OnGetOptionKeyPathEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, one OnGetOptionKeyPath helper and one OnGetOverrideKeyPath
                    // helper give count 2, so removing either one keeps the connection for the
                    // other.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The OnGetOverrideKeyPath slot is never read here, even though that
                        // helper is scanned.
                        if ((helper.m_OnGetOptionKeyPathDelegate != null) && helper.m_OnGetOptionKeyPathDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnGetOverrideKeyPath handler with its own sink and cookie.
        /// </summary>
        public void add_OnGetOverrideKeyPath(_DWow2CtlEvents_OnGetOverrideKeyPathEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnGetOverrideKeyPath slot, separate from
                // OnGetOptionKeyPath, so removing a handler of one never affects the other.
                helper.m_OnGetOverrideKeyPathDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnGetOverrideKeyPath sink and ends its registration. The connection stays
        /// while other sinks exist.
        /// </summary>
        public void remove_OnGetOverrideKeyPath(_DWow2CtlEvents_OnGetOverrideKeyPathEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnGetOverrideKeyPathDelegate != null) && helper.m_OnGetOverrideKeyPathDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Continuing the example, once the OnGetOptionKeyPath helper is gone,
                            // removing the OnGetOverrideKeyPath helper sees count 1 and releases
                            // the connection point.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnHideUI handler. The helper goes into the list only after a successful
        /// Advise.
        /// </summary>
        public void add_OnHideUI(_DWow2CtlEvents_OnHideUIEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // If an OnShowUI or OnUpdateUI handler is already subscribed, the connection point
                // is held and this add reuses it.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnHideUIDelegate = value;
                // OnHideUI and OnShowUI handlers live in different helpers, so a caller that
                // subscribes to both holds two cookies.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnHideUI sink equal to value.
        /// </summary>
        public void remove_OnHideUI(_DWow2CtlEvents_OnHideUIEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, helpers for OnShowUI, OnHideUI and OnUpdateUI give count 3. The
                    // OnHideUI match is at index 1, and the OnUpdateUI helper then shifts down to
                    // index 1.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnHideUIDelegate != null) && helper.m_OnHideUIDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnKeyDown handler. Its sink is independent of any OnKeyUp or OnChar
        /// sinks.
        /// </summary>
        public void add_OnKeyDown(_DWow2CtlEvents_OnKeyDownEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Whichever of the key events is subscribed first after an idle period goes
                // through Init here or in its own add.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // The OnKeyDown helper gets its own cookie, apart from any OnKeyUp or OnChar
                // registrations on the same connection point.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnKeyDownDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnKeyDown sink. The OnKeyUp and OnChar subscriptions keep the connection
        /// open if any remain.
        /// </summary>
        public void remove_OnKeyDown(_DWow2CtlEvents_OnKeyDownEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnKeyDownDelegate != null) && helper.m_OnKeyDownDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // For example, with OnKeyDown, OnKeyUp and OnChar helpers, count is 3
                            // here, so the connection stays for the other two.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnKeyUp handler through a fresh sink and cookie.
        /// </summary>
        public void add_OnKeyUp(_DWow2CtlEvents_OnKeyUpEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnKeyUpDelegate = value;
                // For example, adding OnKeyDown and then OnKeyUp leaves the key-down helper at
                // index 0 and the key-up helper at index 1.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnKeyUp sink equal to value, and unadvises only that sink.
        /// </summary>
        public void remove_OnKeyUp(_DWow2CtlEvents_OnKeyUpEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing that example, count is 2. The scan checks index 0, whose OnKeyUp
                    // slot is null, and matches at index 1.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnKeyUpDelegate != null) && helper.m_OnKeyUpDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Here count is 2, so the key-down helper keeps the connection open.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnMenuBar handler with its own Advise registration.
        /// </summary>
        public void add_OnMenuBar(_DWow2CtlEvents_OnMenuBarEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, no helper is stored and no cookie is lost, because the cookie
                // would only have been kept on the helper.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnMenuBarDelegate = value;
                // For example, adds for OnMenuBar, OnToolBar and OnStatusBar make three helpers,
                // one per slot, each with its own cookie.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnMenuBar sink. If it was the only sink of any event, the connection point
        /// is released and the fields are cleared.
        /// </summary>
        public void remove_OnMenuBar(_DWow2CtlEvents_OnMenuBarEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // In that example count is 3 and the OnMenuBar helper is at index 0. After
                    // RemoveAt the OnToolBar and OnStatusBar helpers sit at indexes 0 and 1.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnMenuBarDelegate != null) && helper.m_OnMenuBarDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // With count 3 this branch is skipped, and the release waits until the
                            // OnToolBar and OnStatusBar helpers are removed as well.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnNavigateComplete handler. It is separate from any OnBeforeNavigate or
        /// OnNavigateError sinks.
        /// </summary>
        public void add_OnNavigateComplete(_DWow2CtlEvents_OnNavigateCompleteEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // This registers the helper alongside any OnBeforeNavigate or OnNavigateError
                // helpers already on the same connection point.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNavigateCompleteDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnNavigateComplete sink equal to value.
        /// </summary>
        public void remove_OnNavigateComplete(_DWow2CtlEvents_OnNavigateCompleteEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, one helper each for OnBeforeNavigate, OnNavigateComplete and
                    // OnNavigateError gives count 3, and the match is at index 1 if they were
                    // added in that order.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The slots of the other navigation events are not checked here, so only a
                        // helper added through add_OnNavigateComplete can match.
                        if ((helper.m_OnNavigateCompleteDelegate != null) && helper.m_OnNavigateCompleteDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Here count 3 keeps the connection. In that example it is released
                            // only when the last of the three helpers goes.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnNavigateError handler through its own sink and cookie.
        /// </summary>
        public void add_OnNavigateError(_DWow2CtlEvents_OnNavigateErrorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // A null connection point here also means a null list, so the Add below relies on
                // Init having run, either in this call or in an earlier one.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNavigateErrorDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnNavigateError sink. A value that matches nothing leaves everything as it
        /// was.
        /// </summary>
        public void remove_OnNavigateError(_DWow2CtlEvents_OnNavigateErrorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, if OnNavigateError is the only subscription, count is 1 and
                    // this remove also releases the connection point.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // If value is null, Equals returns false for every stored delegate, so the
                        // scan runs to the end and removes nothing.
                        if ((helper.m_OnNavigateErrorDelegate != null) && helper.m_OnNavigateErrorDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnNewWindow handler. This is a different slot from OnNewWindow3, and each
        /// needs its own add.
        /// </summary>
        public void add_OnNewWindow(_DWow2CtlEvents_OnNewWindowEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnNewWindow slot, and this helper's OnNewWindow3 slot
                // stays null.
                helper.m_OnNewWindowDelegate = value;
                // For example, adding handlers to OnNewWindow and OnNewWindow3 makes two helpers,
                // one per slot, even if both handlers are methods of the same object.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnNewWindow sink. OnNewWindow3 sinks are never matched here, because their
        /// OnNewWindow slot is null.
        /// </summary>
        public void remove_OnNewWindow(_DWow2CtlEvents_OnNewWindowEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing that example, count is 2. The OnNewWindow helper is removed and
                    // the OnNewWindow3 helper stays advised.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnNewWindowDelegate != null) && helper.m_OnNewWindowDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnNewWindow3 handler with a new sink and cookie.
        /// </summary>
        public void add_OnNewWindow3(_DWow2CtlEvents_OnNewWindow3EventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // This is the same connection point the OnNewWindow helpers use, since the
                // provider holds one connection point for all its events.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNewWindow3Delegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnNewWindow3 sink equal to value.
        /// </summary>
        public void remove_OnNewWindow3(_DWow2CtlEvents_OnNewWindow3EventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Only the OnNewWindow3 slot is checked, so an equal delegate stored under
                        // OnNewWindow is not a candidate.
                        if ((helper.m_OnNewWindow3Delegate != null) && helper.m_OnNewWindow3Delegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Once the OnNewWindow helper is gone, count is 1 here and the
                            // connection point is released.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnPrintTemplateInstantiation handler through its own registration.
        /// </summary>
        public void add_OnPrintTemplateInstantiation(_DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPrintTemplateInstantiationDelegate = value;
                // For example, one instantiation add and one teardown add leave two helpers
                // sharing one connection point.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnPrintTemplateInstantiation sink. The connection point is released if this
        /// empties the list.
        /// </summary>
        public void remove_OnPrintTemplateInstantiation(_DWow2CtlEvents_OnPrintTemplateInstantiationEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing that example, with only the instantiation and teardown helpers,
                    // count is 2.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnPrintTemplateInstantiationDelegate != null) && helper.m_OnPrintTemplateInstantiationDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // With count 2 the release is skipped, so the teardown helper stays
                            // advised.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnPrintTemplateTeardown handler. It is independent of the instantiation
        /// handler's sink.
        /// </summary>
        public void add_OnPrintTemplateTeardown(_DWow2CtlEvents_OnPrintTemplateTeardownEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // If the instantiation helper is still held, the connection point is not null and
                // this add reuses it.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPrintTemplateTeardownDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnPrintTemplateTeardown sink equal to value.
        /// </summary>
        public void remove_OnPrintTemplateTeardown(_DWow2CtlEvents_OnPrintTemplateTeardownEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnPrintTemplateTeardownDelegate != null) && helper.m_OnPrintTemplateTeardownDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // If the instantiation helper was removed first, count is 1 here and
                            // this remove releases the connection point.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnPrivacyImpactedStateChange handler with its own sink and cookie.
        /// </summary>
        public void add_OnPrivacyImpactedStateChange(_DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPrivacyImpactedStateChangeDelegate = value;
                // The helper is appended after all other steps, so if Advise throws, the list
                // keeps exactly the helpers it had before this call.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnPrivacyImpactedStateChange sink and unadvises it.
        /// </summary>
        public void remove_OnPrivacyImpactedStateChange(_DWow2CtlEvents_OnPrivacyImpactedStateChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, two equal OnPrivacyImpactedStateChange helpers at indexes 2 and
                    // 4 of a list of five give count 5, and only the one at index 2 is removed.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnPrivacyImpactedStateChangeDelegate != null) && helper.m_OnPrivacyImpactedStateChangeDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // The helper that was at index 4 keeps its own cookie and is not
                            // touched by this Unadvise.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnProgressChange handler. Each add registers a new sink, even for an
        /// equal delegate.
        /// </summary>
        public void add_OnProgressChange(_DWow2CtlEvents_OnProgressChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnProgressChangeDelegate = value;
                // For example, three adds of one progress handler leave three helpers and three
                // cookies, so three removes are needed to stop every call.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first OnProgressChange sink equal to value. Any equal duplicates stay
        /// subscribed.
        /// </summary>
        public void remove_OnProgressChange(_DWow2CtlEvents_OnProgressChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing that example, the first remove sees count 3, the second count 2
                    // and the third count 1, and only the third releases the connection.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnProgressChangeDelegate != null) && helper.m_OnProgressChangeDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnPropertyChange handler through a fresh Advise registration.
        /// </summary>
        public void add_OnPropertyChange(_DWow2CtlEvents_OnPropertyChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // This subscription is counted in the same list as every other event's, so while
                // it stays registered no other remove releases the connection point.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPropertyChangeDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnPropertyChange sink. The release happens only when count was 1 before the
        /// removal.
        /// </summary>
        public void remove_OnPropertyChange(_DWow2CtlEvents_OnPropertyChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // A helper whose OnPropertyChange slot is set but holds a different
                        // delegate is passed over, and the scan goes on to the next index.
                        if ((helper.m_OnPropertyChangeDelegate != null) && helper.m_OnPropertyChangeDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // For example, if two OnPropertyChange helpers exist and nothing else,
                            // count is 2 at the first remove and 1 at the second.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnQuit handler with its own sink and cookie.
        /// </summary>
        public void add_OnQuit(_DWow2CtlEvents_OnQuitEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // This add can come after every other handler was removed. In that case the fields
                // are null again and this branch calls Init.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only the OnQuit slot is filled, so OnWindowClosing removes do not see this
                // helper as a match.
                helper.m_OnQuitDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnQuit sink equal to value. This does not release the connection
        /// while other sinks remain.
        /// </summary>
        public void remove_OnQuit(_DWow2CtlEvents_OnQuitEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, if OnQuit and OnWindowClosing each have one helper, count is 2
                    // and this remove keeps the connection for the OnWindowClosing helper.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnQuitDelegate != null) && helper.m_OnQuitDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // When OnQuit was the last subscription, count is 1 and the connection
                            // point is released in the lines below.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                // Setting the connection point to null is what makes the next add
                                // of any event call Init again.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnRaiseEvent handler. This is a different slot from OnRaiseEvent2.
        /// </summary>
        public void add_OnRaiseEvent(_DWow2CtlEvents_OnRaiseEventEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // The cookie from this Advise is the only thing that ties the COM registration to
                // this helper, which is why it is stored on the helper right away.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnRaiseEvent slot, and this helper's OnRaiseEvent2
                // slot stays null.
                helper.m_OnRaiseEventDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnRaiseEvent sink. OnRaiseEvent2 sinks are skipped by the slot check.
        /// </summary>
        public void remove_OnRaiseEvent(_DWow2CtlEvents_OnRaiseEventEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, one OnRaiseEvent helper followed by one OnRaiseEvent2 helper
                    // gives count 2, and the match is at index 0.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The OnRaiseEvent2 slot is not read, so a delegate registered only for
                        // OnRaiseEvent2 never matches here.
                        if ((helper.m_OnRaiseEventDelegate != null) && helper.m_OnRaiseEventDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnRaiseEvent2 handler through its own registration.
        /// </summary>
        public void add_OnRaiseEvent2(_DWow2CtlEvents_OnRaiseEvent2EventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Separate from OnRaiseEvent, so subscribing one handler to both events needs one
                // add of each and makes two helpers.
                helper.m_OnRaiseEvent2Delegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnRaiseEvent2 sink equal to value.
        /// </summary>
        public void remove_OnRaiseEvent2(_DWow2CtlEvents_OnRaiseEvent2EventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing that example, after the OnRaiseEvent helper is gone, count is 1
                    // and the OnRaiseEvent2 match is at index 0.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnRaiseEvent2Delegate != null) && helper.m_OnRaiseEvent2Delegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // In that case count 1 releases the connection point, and the next add
                            // of either event calls Init again.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnResizeBorder handler with a new sink and cookie.
        /// </summary>
        public void add_OnResizeBorder(_DWow2CtlEvents_OnResizeBorderEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // The connection point found here is kept for every later add until the list
                // empties.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnResizeBorder slot, and the helper's slots for all
                // other events stay null.
                helper.m_OnResizeBorderDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnResizeBorder sink and ends its COM registration.
        /// </summary>
        public void remove_OnResizeBorder(_DWow2CtlEvents_OnResizeBorderEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, with three helpers where only the last is for OnResizeBorder,
                    // count is 3. The scan reads indexes 0 and 1, finds those slots null, and
                    // matches at 2.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnResizeBorderDelegate != null) && helper.m_OnResizeBorderDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // The registration ends after the helper was taken out of the list,
                            // and under the same lock.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Reached only when this OnResizeBorder helper was the sole entry
                                // in the list.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnSetSecureLockIcon handler. Init runs first if no connection point is
        /// held.
        /// </summary>
        public void add_OnSetSecureLockIcon(_DWow2CtlEvents_OnSetSecureLockIconEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Init is called at most once between a release and the next release, whichever
                // add comes first.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnSetSecureLockIcon slot, which only
                // remove_OnSetSecureLockIcon reads.
                helper.m_OnSetSecureLockIconDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnSetSecureLockIcon sink equal to value.
        /// </summary>
        public void remove_OnSetSecureLockIcon(_DWow2CtlEvents_OnSetSecureLockIconEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, one OnSetSecureLockIcon helper and one OnStatusTextChange
                    // helper give count 2, so the connection stays after this remove.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // This compares against the OnSetSecureLockIcon slot only, so a helper for
                        // another event is skipped without calling Equals.
                        if ((helper.m_OnSetSecureLockIconDelegate != null) && helper.m_OnSetSecureLockIconDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // This is skipped when other helpers remain. The connection point is
                            // shared and must outlive every registration on it.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnShowContextMenu handler through its own sink.
        /// </summary>
        public void add_OnShowContextMenu(_DWow2CtlEvents_OnShowContextMenuEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Even with dozens of subscriptions across events, this branch runs only once per
                // period between releases.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate is stored only after Advise returned, so no helper in the list
                // holds a delegate without a cookie.
                helper.m_OnShowContextMenuDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnShowContextMenu sink. The lock is held until the list and fields are
        /// consistent again.
        /// </summary>
        public void remove_OnShowContextMenu(_DWow2CtlEvents_OnShowContextMenuEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, if OnShowContextMenu is the only subscription, count is 1 and
                    // the match at index 0 also leads to the release.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // An OnShowContextMenu value that was never added matches nothing, so the
                        // list and connection point stay as they were.
                        if ((helper.m_OnShowContextMenuDelegate != null) && helper.m_OnShowContextMenuDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // When count is 1 the list is already empty here, because RemoveAt ran
                            // first.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnShowUI handler. It is separate from any OnHideUI or OnUpdateUI sinks.
        /// </summary>
        public void add_OnShowUI(_DWow2CtlEvents_OnShowUIEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // If an OnHideUI or OnUpdateUI handler is subscribed, this add shares its
                // connection point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnShowUI slot, and the OnHideUI and OnUpdateUI slots
                // of this helper stay null.
                helper.m_OnShowUIDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnShowUI sink equal to value.
        /// </summary>
        public void remove_OnShowUI(_DWow2CtlEvents_OnShowUIEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, after subscribing OnShowUI twice with different delegates,
                    // count is 2. The scan stops at the first index whose slot equals value.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // In that example, the helper at index 0 holds the other delegate, so
                        // Equals is false and the scan moves on to index 1.
                        if ((helper.m_OnShowUIDelegate != null) && helper.m_OnShowUIDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnStatusBar handler. This is a different slot from OnStatusTextChange.
        /// </summary>
        public void add_OnStatusBar(_DWow2CtlEvents_OnStatusBarEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // The test is repeated in every add because any add may be the first one after the
                // last remove.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnStatusBar slot, which is separate from the
                // OnStatusTextChange slot.
                helper.m_OnStatusBarDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnStatusBar sink. OnStatusTextChange sinks are not candidates.
        /// </summary>
        public void remove_OnStatusBar(_DWow2CtlEvents_OnStatusBarEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, one OnStatusBar helper and one OnStatusTextChange helper give
                    // count 2, so this remove keeps the connection.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Equal delegates registered under OnStatusTextChange are not matched,
                        // because that slot is not read here.
                        if ((helper.m_OnStatusBarDelegate != null) && helper.m_OnStatusBarDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The connection is closed only when this OnStatusBar helper was the
                            // last entry of all events.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnStatusTextChange handler with its own sink and cookie.
        /// </summary>
        public void add_OnStatusTextChange(_DWow2CtlEvents_OnStatusTextChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // This add reuses the connection point held for any OnStatusBar or other
                // subscription still in the list.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                // The connection point answers with a cookie that is unique to this registration,
                // and remove_OnStatusTextChange later hands it back.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnStatusTextChangeDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnStatusTextChange sink equal to value, then releases the
        /// connection if the list is empty.
        /// </summary>
        public void remove_OnStatusTextChange(_DWow2CtlEvents_OnStatusTextChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing the OnStatusBar example, if that helper was removed first, count
                    // is 1 here and this remove releases the connection point.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnStatusTextChangeDelegate != null) && helper.m_OnStatusTextChangeDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The test uses the count read before RemoveAt, so 1 here means the
                            // list has just become empty.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnTheaterMode handler through a fresh registration.
        /// </summary>
        public void add_OnTheaterMode(_DWow2CtlEvents_OnTheaterModeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Init stores both fields before any Advise, so the Advise below always has a
                // connection point to call.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnTheaterMode slot, and only remove_OnTheaterMode
                // reads it.
                helper.m_OnTheaterModeDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnTheaterMode sink and unadvises it.
        /// </summary>
        public void remove_OnTheaterMode(_DWow2CtlEvents_OnTheaterModeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing the OnFullScreen example, with that helper gone, count is 1 and
                    // removing the OnTheaterMode helper releases the connection.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // A value bound to a different object than the stored delegate fails
                        // Equals, so the helper stays.
                        if ((helper.m_OnTheaterModeDelegate != null) && helper.m_OnTheaterModeDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // When this is skipped, the shared connection point stays held for the
                            // helpers still in the list.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnTitleChange handler with a new sink and cookie.
        /// </summary>
        public void add_OnTitleChange(_DWow2CtlEvents_OnTitleChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // After a release, the first add of any event, including this one, calls Init
                // again.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnTitleChange slot, which OnDocumentComplete removes
                // never read.
                helper.m_OnTitleChangeDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnTitleChange sink equal to value.
        /// </summary>
        public void remove_OnTitleChange(_DWow2CtlEvents_OnTitleChangeEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, with helpers for OnDocumentComplete and OnTitleChange, count is
                    // 2 and the OnTitleChange match is at index 1.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The OnDocumentComplete helper at index 0 has this slot null and is
                        // skipped.
                        if ((helper.m_OnTitleChangeDelegate != null) && helper.m_OnTitleChangeDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // In that example count is 2, so the OnDocumentComplete helper keeps
                            // the connection point held.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnTranslateAccelerator handler through its own registration.
        /// </summary>
        public void add_OnTranslateAccelerator(_DWow2CtlEvents_OnTranslateAcceleratorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // The lock was taken before this test, so no remove can clear the fields between
                // the test and the Advise below.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnTranslateAccelerator slot, separate from the key
                // event slots.
                helper.m_OnTranslateAcceleratorDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnTranslateAccelerator sink. A later equal handler stays until it is removed
        /// separately.
        /// </summary>
        public void remove_OnTranslateAccelerator(_DWow2CtlEvents_OnTranslateAcceleratorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, two equal OnTranslateAccelerator helpers and one OnKeyDown
                    // helper give count 3, and this remove takes the earlier of the two equal
                    // ones.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The scan stops at the first helper whose OnTranslateAccelerator slot
                        // equals value, so the second equal helper stays.
                        if ((helper.m_OnTranslateAcceleratorDelegate != null) && helper.m_OnTranslateAcceleratorDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // With count 3 in that example, the connection stays for the two
                            // remaining helpers.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnTranslateUrl handler with its own sink and cookie.
        /// </summary>
        public void add_OnTranslateUrl(_DWow2CtlEvents_OnTranslateUrlEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // This reuses the connection point if any other handler of any event is still
                // subscribed.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnTranslateUrl slot, and only remove_OnTranslateUrl
                // reads it.
                helper.m_OnTranslateUrlDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnTranslateUrl sink equal to value.
        /// </summary>
        public void remove_OnTranslateUrl(_DWow2CtlEvents_OnTranslateUrlEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, if OnTranslateUrl is the only subscription, count is 1, the
                    // match is at index 0, and the connection point is then released.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // A null slot here marks a helper for another event, and it is skipped
                        // before Equals is called.
                        if ((helper.m_OnTranslateUrlDelegate != null) && helper.m_OnTranslateUrlDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The count from before the removal decides this, so a lone
                            // OnTranslateUrl helper triggers the release.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnToolBar handler. This is a different slot from OnMenuBar and
        /// OnStatusBar.
        /// </summary>
        public void add_OnToolBar(_DWow2CtlEvents_OnToolBarEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // OnToolBar shares the connection point with OnMenuBar and OnStatusBar
                // subscriptions if any are held.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnToolBar slot, which is separate from the OnMenuBar
                // and OnStatusBar slots.
                helper.m_OnToolBarDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnToolBar sink and ends its registration.
        /// </summary>
        public void remove_OnToolBar(_DWow2CtlEvents_OnToolBarEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing the OnMenuBar example, after that helper is gone, count is 2 with
                    // the OnToolBar helper at index 0.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The OnStatusBar helper's OnToolBar slot is null, so only the OnToolBar
                        // helper can match.
                        if ((helper.m_OnToolBarDelegate != null) && helper.m_OnToolBarDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // With count 2 the OnStatusBar helper keeps the connection, and it is
                            // released when that helper goes.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnUpdateUI handler through a fresh sink.
        /// </summary>
        public void add_OnUpdateUI(_DWow2CtlEvents_OnUpdateUIEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // If OnShowUI or OnHideUI handlers are subscribed, this test is false and the held
                // connection point is reused.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnUpdateUI slot, and only remove_OnUpdateUI reads it.
                helper.m_OnUpdateUIDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnUpdateUI sink equal to value.
        /// </summary>
        public void remove_OnUpdateUI(_DWow2CtlEvents_OnUpdateUIEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing the OnHideUI example, once that helper is gone, count is 2 with
                    // OnShowUI at index 0 and OnUpdateUI at index 1.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The OnShowUI helper at index 0 has this slot null, so the match is found
                        // at index 1.
                        if ((helper.m_OnUpdateUIDelegate != null) && helper.m_OnUpdateUIDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // In that example count is 2, so the OnShowUI helper keeps the
                            // connection point.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnVisible handler with its own Advise cookie.
        /// </summary>
        public void add_OnVisible(_DWow2CtlEvents_OnVisibleEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // An OnVisible add right after the last remove of any event finds this null and
                // calls Init.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnVisible slot, and this helper's other slots stay
                // null.
                helper.m_OnVisibleDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnVisible sink. The connection is released only if no sinks of any event
        /// remain.
        /// </summary>
        public void remove_OnVisible(_DWow2CtlEvents_OnVisibleEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, if OnVisible was added once and nothing else is subscribed,
                    // count is 1 and this remove ends with the release.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The OnVisible slot of each helper is checked in list order, from index 0
                        // up to count - 1.
                        if ((helper.m_OnVisibleDelegate != null) && helper.m_OnVisibleDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // This is skipped if any helper of any event remains, so the
                            // connection point stays for them.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnWindowClosing handler through its own registration.
        /// </summary>
        public void add_OnWindowClosing(_DWow2CtlEvents_OnWindowClosingEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // This add shares the connection point with an OnQuit subscription if one is still
                // held.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnWindowClosing slot, which OnQuit removes never
                // read.
                helper.m_OnWindowClosingDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnWindowClosing sink equal to value.
        /// </summary>
        public void remove_OnWindowClosing(_DWow2CtlEvents_OnWindowClosingEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing the OnQuit example, if that helper is still present, count is 2
                    // and this remove keeps the connection for it.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The OnQuit helper's OnWindowClosing slot is null, so it is skipped
                        // without calling Equals.
                        if ((helper.m_OnWindowClosingDelegate != null) && helper.m_OnWindowClosingDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // If OnQuit was removed first, count is 1 here and this remove
                            // releases the connection point.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnWindowSetHeight handler. Each window-setting event has its own slot and
        /// needs its own add.
        /// </summary>
        public void add_OnWindowSetHeight(_DWow2CtlEvents_OnWindowSetHeightEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // The window-setting events all share this one connection point once any of them
                // is subscribed.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnWindowSetHeight slot, which is separate from the
                // width, left, top and resizable slots.
                helper.m_OnWindowSetHeightDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnWindowSetHeight sink. Sinks for the other window-setting events are
        /// skipped.
        /// </summary>
        public void remove_OnWindowSetHeight(_DWow2CtlEvents_OnWindowSetHeightEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, one helper each for OnWindowSetHeight and OnWindowSetWidth
                    // gives count 2, so removing the height helper keeps the connection.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnWindowSetHeightDelegate != null) && helper.m_OnWindowSetHeightDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // When other window-setting helpers remain, count is above 1 and this
                            // branch is skipped.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnWindowSetLeft handler with a new sink and cookie.
        /// </summary>
        public void add_OnWindowSetLeft(_DWow2CtlEvents_OnWindowSetLeftEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // If any of the other window-setting events is subscribed, this is false and the
                // held connection point is reused.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnWindowSetLeft slot, which only
                // remove_OnWindowSetLeft reads.
                helper.m_OnWindowSetLeftDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnWindowSetLeft sink equal to value.
        /// </summary>
        public void remove_OnWindowSetLeft(_DWow2CtlEvents_OnWindowSetLeftEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, helpers for OnWindowSetLeft and OnWindowSetTop added in that
                    // order give count 2, and the left match is at index 0.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The OnWindowSetTop helper's OnWindowSetLeft slot is null, so it cannot
                        // match even if its delegate is equal.
                        if ((helper.m_OnWindowSetLeftDelegate != null) && helper.m_OnWindowSetLeftDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // In that example count is 2, so the OnWindowSetTop helper keeps the
                            // connection point held.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnWindowSetResizable handler through its own registration.
        /// </summary>
        public void add_OnWindowSetResizable(_DWow2CtlEvents_OnWindowSetResizableEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // As with every add, the test runs under the lock, so it cannot race with a remove
                // that is releasing the connection point.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnWindowSetResizable slot, and the other
                // window-setting slots stay null.
                helper.m_OnWindowSetResizableDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnWindowSetResizable sink and unadvises it.
        /// </summary>
        public void remove_OnWindowSetResizable(_DWow2CtlEvents_OnWindowSetResizableEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // For example, if OnWindowSetResizable was added twice, count is 2 and this
                    // remove takes the earlier helper at index 0.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnWindowSetResizableDelegate != null) && helper.m_OnWindowSetResizableDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // In that example count is 2, so the second OnWindowSetResizable
                            // helper keeps the connection and needs its own remove.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnWindowSetTop handler with its own sink and cookie.
        /// </summary>
        public void add_OnWindowSetTop(_DWow2CtlEvents_OnWindowSetTopEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // After the last window-setting helper was removed, this is null again and the
                // next OnWindowSetTop add calls Init.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnWindowSetTop slot, which is separate from
                // OnWindowSetLeft.
                helper.m_OnWindowSetTopDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest OnWindowSetTop sink equal to value.
        /// </summary>
        public void remove_OnWindowSetTop(_DWow2CtlEvents_OnWindowSetTopEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing the OnWindowSetLeft example, with that helper removed, count is 1
                    // and the OnWindowSetTop match is at index 0.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_OnWindowSetTopDelegate != null) && helper.m_OnWindowSetTopDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // In that case count 1 releases the connection point and clears both
                            // fields.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes one OnWindowSetWidth handler through a fresh registration.
        /// </summary>
        public void add_OnWindowSetWidth(_DWow2CtlEvents_OnWindowSetWidthEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // This is the last of the add methods, and it works the same way as all the
                // others: Init only when nothing is held.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DWow2CtlEvents_SinkHelper helper = new _DWow2CtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate goes into the OnWindowSetWidth slot, and only
                // remove_OnWindowSetWidth reads it.
                helper.m_OnWindowSetWidthDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OnWindowSetWidth sink. If it was the last sink, the connection point is
        /// released and both fields go back to null.
        /// </summary>
        public void remove_OnWindowSetWidth(_DWow2CtlEvents_OnWindowSetWidthEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Continuing the OnWindowSetHeight example, if the height helper was removed
                    // first, count is 1 and this remove releases the connection.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _DWow2CtlEvents_SinkHelper helper = (_DWow2CtlEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // The OnWindowSetHeight slot is not read here, so an equal delegate stored
                        // there is not removed.
                        if ((helper.m_OnWindowSetWidthDelegate != null) && helper.m_OnWindowSetWidthDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The count from before the removal counts helpers of every event, so
                            // with any other helper left this is skipped.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // The loop ends here, so the list that RemoveAt just shortened is not
                            // read again.
                            break;
                        }
                    }
                }
            }
            finally
            {
                // The lock taken at the start is released here whether or not a matching helper
                // was found.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Finds the connection point for this event interface and starts an empty helper list. It
        /// is called only from the add methods, under the lock, and only while m_ConnectionPoint is
        /// null.
        /// </summary>
        private void Init()
        {
            // A separate local is used because FindConnectionPoint hands the connection point back
            // through an out parameter.
            IConnectionPoint connectionPoint = null;
            // Interface ID of the event interface on the container. It must match the interface
            // the helper answers, or the lookup finds a different connection point or none at all.
            Guid guid = new Guid(new byte[] { 0xf8, 0xb6, 0xce, 0x75, 0xd9, 0x10, 0x42, 0x42, 0xa3, 0xee, 0x63, 0x6f, 0xc3, 0xee, 0xcf, 0x15 });
            // If this call throws, neither field below is assigned, so m_ConnectionPoint stays
            // null and the next add tries again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out connectionPoint);
            // This is assigned just before the list, and both assignments complete under the
            // caller's lock, so no add or remove sees one set without the other.
            this.m_ConnectionPoint = connectionPoint;
            // A new list is made each time, because the remove path sets the list to null along
            // with the connection point.
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// The container must implement IConnectionPointContainer, or the cast throws here rather
        /// than at the first add. No connection is made until an add.
        /// </summary>
        public _DWow2CtlEvents_EventProvider(object container)
        {
            // Only the container is kept. m_ConnectionPoint and the list stay null until the first
            // add, which is the state the add methods' null test looks for.
            this.m_ConnectionPointContainer = (IConnectionPointContainer) container;
        }

        /// <summary>
        /// Dispose forwards to Finalize and then tells the garbage collector not to finalize this
        /// object. What gets released is decided by Finalize, not here.
        /// </summary>
        public void Dispose()
        {
            // Runs the clean-up in Finalize, a plain method that unadvises the sinks.
            this.Finalize();
            // The class declares no finalizer, so this call is harmless.
            GC.SuppressFinalize(this);
        }
    }
}
