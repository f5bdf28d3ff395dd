/*
 * Connects a COM control's outgoing event interface to .NET delegates. Each handler added for an
 * event gets its own sink helper. That helper is advised on one shared connection point and kept
 * in a list together with the cookie the advise returned. The connection point is looked up from
 * the constructor's container on the first add and released when the last helper is removed, so a
 * later add looks it up again. Removal finds the first helper holding an equal delegate for that
 * event, unadvises it by its cookie and drops it, and Dispose unadvises all that remain. Every
 * add, remove and Dispose runs under a lock on the provider.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace VECAD_OCXLib
{
	// Helper class containing Add and Remove event methods for _DVecadEvents_Event


	internal sealed class _DVecadEvents_EventProvider : _DVecadEvents_Event, IDisposable
	{
		/// <summary>
		/// The control's container, cast in the constructor. Only Init reads it, to ask for the
		/// event connection point. It is kept for the provider's whole life so the point can be
		/// looked up again after the last remove has released it.
		/// </summary>
		System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One sink helper per handler currently added, for all events in a single list. Each
		/// helper has its event's delegate field set by the add method, plus its advise cookie. The
		/// list is null before the first add, after the last helper is removed and after Dispose,
		/// and it is non-null whenever m_ConnectionPoint is.
		/// </summary>
		ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// The connection point every helper is advised on. Null means no handler is subscribed and
		/// the next add must call Init first. The add methods and Dispose both use this null test
		/// to decide whether a point is held.
		/// </summary>
		System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Looks up the connection point for the event interface and starts an empty helper list.
		/// Only the add methods call it, under their lock and only while m_ConnectionPoint is null,
		/// so it never replaces a point that still has advised helpers.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint aPoint;
			// The event interface ID, as its Guid attribute declares it. The lookup below is keyed
			// on it.
			Guid eventInterfaceId = typeof(_DVecadEvents).GUID;
			// The point comes back through an out parameter. If the container has no point for
			// this interface ID, the failure surfaces as an exception and leaves m_ConnectionPoint
			// and the list untouched, so the add that called Init fails before advising anything.
			m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out aPoint);
			m_ConnectionPoint = aPoint;
			// m_aEventSinkHelpers is null whenever Init runs, because every path that nulls the
			// point also nulls the list; no helper from an earlier point carries over.
			this.m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Subscribes a handler to CCmdLBUp through its own advised sink helper. The lock stops
		/// this add from interleaving with a remove or Dispose that could release the point between
		/// the null test and Advise. If no point is held, whether on the first add or after the
		/// last remove, Init fetches one first.
		/// </summary>
		public void add_CCmdLBUp(_DVecadEvents_CCmdLBUpEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				// The starting 0 is never used; Advise writes the out parameter, and the value
				// stored on the helper is always the one Advise returned.
				int aCookie = 0;

				// Advise registers the helper with the control and returns the cookie that names
				// this one connection; Unadvise later needs exactly this cookie. If Advise throws,
				// the helper is neither given a delegate nor recorded, so a failed add leaves no
				// helper in the list.
				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CCmdLBUpDelegate = securedDelegate;
				// The helper is recorded only after Advise has succeeded, so every helper in the
				// list has a cookie that remove and Dispose can unadvise.
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Unsubscribes one CCmdLBUp handler. A null list means nothing is subscribed to any event,
		/// and the call does nothing. Otherwise the scan looks for the first helper whose
		/// m_CCmdLBUpDelegate is set and equals the argument. Helpers added for other events leave
		/// this field unset, so the null test skips them.
		/// </summary>
		public void remove_CCmdLBUp(_DVecadEvents_CCmdLBUpEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					// The count is read once, before the loop. That works only because the loop
					// breaks right after RemoveAt, so it never reads an index the removal has
					// shifted or dropped.
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						// Delegate equality compares target and method, so a new delegate built
						// from the same method on the same object still matches the one that was
						// added. If nothing matches, for example a delegate that was never added,
						// the loop ends and nothing changes.
						if (aEventSinkHelper.m_CCmdLBUpDelegate != null && aEventSinkHelper.m_CCmdLBUpDelegate.Equals(securedDelegate))
						{
							// The helper leaves the list before Unadvise. The local reference
							// still holds the cookie needed on the next line.
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							// helperCount was the size before this removal, so 1 means the list is
							// now empty. Example: with only [CCmdLBUp] listed, the count is 1, so
							// the point is released and both fields return to null, the state
							// before any add. With [CCmdLBUp, Paint] the count is 2, and the point
							// stays for the Paint helper.
							if (helperCount == 1)
							{
								// ReleaseComObject drops the runtime wrapper's reference to the
								// connection point. The field is nulled next so that no later call
								// reaches the released wrapper, and the next add's null test sends
								// it through Init for a fresh lookup.
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		/// <summary>
		/// Same flow as the other adds, storing the handler in m_CCmdRBDownDelegate. Adding the
		/// same delegate twice advises two helpers with two different cookies, so the control holds
		/// two connections for it.
		/// </summary>
		public void add_CCmdRBDown(_DVecadEvents_CCmdRBDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CCmdRBDownDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Removes at most one helper per call. After the first helper whose m_CCmdRBDownDelegate
		/// equals the argument is unadvised, the loop breaks, so a handler added twice needs two
		/// calls before its second connection ends.
		/// </summary>
		public void remove_CCmdRBDown(_DVecadEvents_CCmdRBDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CCmdRBDownDelegate != null && aEventSinkHelper.m_CCmdRBDownDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CCmdMouseMove handler at the cost of one Advise call to the control and one list
		/// entry. Handlers for different events never share a helper, so three handlers on three
		/// events mean three cookies on the one connection point.
		/// </summary>
		public void add_CCmdMouseMove(_DVecadEvents_CCmdMouseMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CCmdMouseMoveDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// The scan starts at index 0. Example: with [Paint, CCmdMouseMove h, CCmdMouseMove h], a
		/// call with h removes index 1 and unadvises its cookie. The list becomes [Paint, h], and
		/// since the count was 3 the point is kept.
		/// </summary>
		public void remove_CCmdMouseMove(_DVecadEvents_CCmdMouseMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CCmdMouseMoveDelegate != null && aEventSinkHelper.m_CCmdMouseMoveDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Stores the handler in m_CCmdRedrawDelegate after Advise. A null argument is not
		/// rejected: a helper is still advised and listed. The matching remove skips helpers whose
		/// field is null, so only Dispose ends that connection.
		/// </summary>
		public void add_CCmdRedraw(_DVecadEvents_CCmdRedrawEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CCmdRedrawDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// A null argument matches nothing, because a helper qualifies only when its
		/// m_CCmdRedrawDelegate is non-null and that delegate's Equals returns true for the
		/// argument.
		/// </summary>
		public void remove_CCmdRedraw(_DVecadEvents_CCmdRedrawEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CCmdRedrawDelegate != null && aEventSinkHelper.m_CCmdRedrawDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Runs under the same lock as every other add, remove and Dispose. Two threads adding
		/// handlers for different events therefore see a single Init between them and append to one
		/// list in turn.
		/// </summary>
		public void add_CCmdPutValue(_DVecadEvents_CCmdPutValueEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CCmdPutValueDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// When the removed CCmdPutValue helper was the only one listed, the connection point is
		/// released. Any handler added later, for this event or another, looks the point up again
		/// through Init.
		/// </summary>
		public void remove_CCmdPutValue(_DVecadEvents_CCmdPutValueEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CCmdPutValueDelegate != null && aEventSinkHelper.m_CCmdPutValueDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to CEntGetName. The cookie is copied onto the helper right after Advise, so
		/// the helper carries it to whichever later remove or Dispose unadvises this connection.
		/// </summary>
		public void add_CEntGetName(_DVecadEvents_CEntGetNameEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntGetNameDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Called before any add or after Dispose, this finds a null list and returns at once. No
		/// Unadvise is attempted and no connection point is touched.
		/// </summary>
		public void remove_CEntGetName(_DVecadEvents_CEntGetNameEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntGetNameDelegate != null && aEventSinkHelper.m_CEntGetNameDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CEntGetProps handler. Only m_CEntGetPropsDelegate is assigned on the new helper,
		/// and that is what lets the remove methods tell apart helpers for different events in the
		/// shared list.
		/// </summary>
		public void add_CEntGetProps(_DVecadEvents_CEntGetPropsEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntGetPropsDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Unadvises with the cookie stored on the matched helper at add time. The argument is used
		/// only for comparison and is neither stored nor invoked.
		/// </summary>
		public void remove_CEntGetProps(_DVecadEvents_CEntGetPropsEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntGetPropsDelegate != null && aEventSinkHelper.m_CEntGetPropsDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Only the first add, or the first after a release, goes through Init. Later adds reuse
		/// the held point, so CEntPutProp handlers and those of every other event share one
		/// connection point and one list.
		/// </summary>
		public void add_CEntPutProp(_DVecadEvents_CEntPutPropEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntPutPropDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with helpers [CEntPutProp h, Regen g], removing h sees helperCount 2, drops
		/// index 0, unadvises it and keeps the point. A following remove_Regen(g) then sees 1 and
		/// releases the point.
		/// </summary>
		public void remove_CEntPutProp(_DVecadEvents_CEntPutPropEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntPutPropDelegate != null && aEventSinkHelper.m_CEntPutPropDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CEntGetExts handler. The provider holds the delegate only inside its helper, so
		/// the list is the sole record of this subscription and is where remove must find it.
		/// </summary>
		public void add_CEntGetExts(_DVecadEvents_CEntGetExtsEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntGetExtsDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// When no helper matches, nothing is sent to the control; Unadvise and ReleaseComObject
		/// are reached only inside the branch for a found helper.
		/// </summary>
		public void remove_CEntGetExts(_DVecadEvents_CEntGetExtsEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntGetExtsDelegate != null && aEventSinkHelper.m_CEntGetExtsDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to CEntNumGrips. An exception from Init or Advise reaches the caller of this
		/// accessor, and the lock statement releases the lock on the way out.
		/// </summary>
		public void add_CEntNumGrips(_DVecadEvents_CEntNumGripsEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntNumGripsDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// The index i that matched is passed straight to RemoveAt. The lock keeps any other add or
		/// remove from changing the list between the comparison and the removal.
		/// </summary>
		public void remove_CEntNumGrips(_DVecadEvents_CEntNumGripsEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntNumGripsDelegate != null && aEventSinkHelper.m_CEntNumGripsDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CEntGetGrip handler. If Init has just run, Advise is the first call made on the
		/// fresh point, and the list it creates receives this helper as its first entry.
		/// </summary>
		public void add_CEntGetGrip(_DVecadEvents_CEntGetGripEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntGetGripDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Searches the whole list, including helpers of every other event, but compares only
		/// m_CEntGetGripDelegate. Its cost grows with the total number of handlers subscribed
		/// across all events.
		/// </summary>
		public void remove_CEntGetGrip(_DVecadEvents_CEntGetGripEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntGetGripDelegate != null && aEventSinkHelper.m_CEntGetGripDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to CEntMoveGrip. Each successful call makes the list one entry longer, and
		/// that entry stays until a matching remove or Dispose.
		/// </summary>
		public void add_CEntMoveGrip(_DVecadEvents_CEntMoveGripEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntMoveGripDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with [CEntMoveGrip a] and a call passing a different delegate b, nothing
		/// matches. helperCount stays 1 without any release, because the release is reached only
		/// after a match.
		/// </summary>
		public void remove_CEntMoveGrip(_DVecadEvents_CEntMoveGripEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntMoveGripDelegate != null && aEventSinkHelper.m_CEntMoveGripDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CEntMove handler, which is separate from the EntMove event that has its own add
		/// method and helper field. A delegate given here is stored only in m_CEntMoveDelegate.
		/// </summary>
		public void add_CEntMove(_DVecadEvents_CEntMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntMoveDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Only helpers carrying m_CEntMoveDelegate are candidates here. A handler subscribed
		/// through add_EntMove stays advised, because its field on the helper is a different one.
		/// </summary>
		public void remove_CEntMove(_DVecadEvents_CEntMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntMoveDelegate != null && aEventSinkHelper.m_CEntMoveDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to CEntRotate. The helper is created fresh on every call, so the same
		/// delegate added twice ends up in two distinct helper objects with distinct cookies.
		/// </summary>
		public void add_CEntRotate(_DVecadEvents_CEntRotateEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntRotateDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// The unadvise comes after RemoveAt, while m_ConnectionPoint is still the point this
		/// helper was advised on. The release inside the count check happens only after that
		/// Unadvise.
		/// </summary>
		public void remove_CEntRotate(_DVecadEvents_CEntRotateEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntRotateDelegate != null && aEventSinkHelper.m_CEntRotateDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CEntScale handler. Advise hands the helper object itself to the control, so the
		/// control keeps a reference to it until the cookie is unadvised.
		/// </summary>
		public void add_CEntScale(_DVecadEvents_CEntScaleEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntScaleDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with [CEntScale s, CEntScale s, CEntScale t], removing t skips indices 0 and 1
		/// because their delegate differs, then drops index 2. The count was 3, so two helpers and
		/// the point remain.
		/// </summary>
		public void remove_CEntScale(_DVecadEvents_CEntScaleEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntScaleDelegate != null && aEventSinkHelper.m_CEntScaleDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to CEntMirror. The null test on m_ConnectionPoint also covers a provider that
		/// was disposed: Dispose nulls the point, so an add afterwards runs Init again and resumes
		/// advising.
		/// </summary>
		public void add_CEntMirror(_DVecadEvents_CEntMirrorEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntMirrorDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Once the matching CEntMirror helper is found, its cookie ends its connection. The other
		/// helpers' cookies stay valid, because each connection on the point is separate.
		/// </summary>
		public void remove_CEntMirror(_DVecadEvents_CEntMirrorEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntMirrorDelegate != null && aEventSinkHelper.m_CEntMirrorDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CEntDisplay handler. The helper's delegate field is written after Advise returns;
		/// until then the helper exists only as a local here and in the control's connection.
		/// </summary>
		public void add_CEntDisplay(_DVecadEvents_CEntDisplayEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CEntDisplayDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// If the removal empties the list, both fields become null together. That preserves the
		/// rule that the list is non-null exactly when a connection point is held, which the add
		/// methods and Dispose rely on.
		/// </summary>
		public void remove_CEntDisplay(_DVecadEvents_CEntDisplayEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CEntDisplayDelegate != null && aEventSinkHelper.m_CEntDisplayDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to Regen with a fresh helper. Its m_RegenDelegate is the value the Regen
		/// remove compares against, so the same delegate instance, or an equal one, must be passed
		/// to unsubscribe.
		/// </summary>
		public void add_Regen(_DVecadEvents_RegenEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_RegenDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// A scan finding nothing, for example after the handler was already removed once, returns
		/// quietly. Removing twice costs no extra Unadvise and raises no error here.
		/// </summary>
		public void remove_Regen(_DVecadEvents_RegenEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_RegenDelegate != null && aEventSinkHelper.m_RegenDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a LoadSave handler. As with every add, this cannot fail because the list is null:
		/// when the point is null Init creates the list, and when it is not, the list is non-null
		/// too.
		/// </summary>
		public void add_LoadSave(_DVecadEvents_LoadSaveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_LoadSaveDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with helpers [LoadSave x] only, remove_LoadSave(x) finds index 0 with
		/// helperCount 1. It drops the helper, unadvises it, releases the point and nulls both
		/// fields, so a later add_Paint runs Init.
		/// </summary>
		public void remove_LoadSave(_DVecadEvents_LoadSaveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_LoadSaveDelegate != null && aEventSinkHelper.m_LoadSaveDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to Paint. Each Paint handler is its own connection to the control, separate
		/// from other Paint handlers, so removing one leaves the rest advised.
		/// </summary>
		public void add_Paint(_DVecadEvents_PaintEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_PaintDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Only the first equal m_PaintDelegate is removed. With helpers [Paint p, Paint p] and a
		/// call with p, index 0 goes, one p connection remains, and the point stays because
		/// helperCount was 2.
		/// </summary>
		public void remove_Paint(_DVecadEvents_PaintEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_PaintDelegate != null && aEventSinkHelper.m_PaintDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a Distance handler. The lock is held across the Advise call to the control, so no
		/// other add, remove or Dispose on this provider proceeds until the control answers.
		/// </summary>
		public void add_Distance(_DVecadEvents_DistanceEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_DistanceDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// For Distance, the count check compares against 1, not 0. The count was read before
		/// RemoveAt, so a value of 1 means the removed helper was the only one left.
		/// </summary>
		public void remove_Distance(_DVecadEvents_DistanceEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_DistanceDelegate != null && aEventSinkHelper.m_DistanceDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to Area. The new helper is appended at the end of the list, so when equal
		/// handlers are later removed, earlier additions go first.
		/// </summary>
		public void add_Area(_DVecadEvents_AreaEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_AreaDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// The loop stops at the first Area match. It never unadvises more than one cookie per
		/// call, and at most one ReleaseComObject follows it.
		/// </summary>
		public void remove_Area(_DVecadEvents_AreaEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_AreaDelegate != null && aEventSinkHelper.m_AreaDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a DrawImage handler. Advise and the list append both happen under the lock, so
		/// Dispose cannot run between them and miss a helper that was already advised.
		/// </summary>
		public void add_DrawImage(_DVecadEvents_DrawImageEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_DrawImageDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with helpers [DrawImage d, MouseUp m, Paint p], removing d sees helperCount 3
		/// and drops index 0. It unadvises d's cookie and leaves [MouseUp m, Paint p] on the point.
		/// </summary>
		public void remove_DrawImage(_DVecadEvents_DrawImageEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_DrawImageDelegate != null && aEventSinkHelper.m_DrawImageDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to SaveDib. The cookie is kept as an int on the helper and passed back
		/// unchanged to Unadvise, never interpreted.
		/// </summary>
		public void add_SaveDib(_DVecadEvents_SaveDibEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_SaveDibDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// A SaveDib helper qualifies only when its m_SaveDibDelegate is non-null, so helpers from
		/// every other add method, whose SaveDib field was never set, fail the first test and are
		/// passed over.
		/// </summary>
		public void remove_SaveDib(_DVecadEvents_SaveDibEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_SaveDibDelegate != null && aEventSinkHelper.m_SaveDibDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a SelCodepage handler. If the container cannot supply the event point, Init throws
		/// before any helper is created, and a later add simply tries the lookup again.
		/// </summary>
		public void add_SelCodepage(_DVecadEvents_SelCodepageEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_SelCodepageDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// After a match the list shrinks by one. When it is now empty, ReleaseComObject is called
		/// once for the whole point, not once per helper.
		/// </summary>
		public void remove_SelCodepage(_DVecadEvents_SelCodepageEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_SelCodepageDelegate != null && aEventSinkHelper.m_SelCodepageDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to FontReplace. The subscription lasts until this exact delegate, or an equal
		/// one, is passed to remove_FontReplace, or until Dispose.
		/// </summary>
		public void add_FontReplace(_DVecadEvents_FontReplaceEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_FontReplaceDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with [FontReplace f] alone, helperCount is 1, so after RemoveAt and Unadvise
		/// the point is released. The next add, for any event, calls Init and advises on a freshly
		/// found point.
		/// </summary>
		public void remove_FontReplace(_DVecadEvents_FontReplaceEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_FontReplaceDelegate != null && aEventSinkHelper.m_FontReplaceDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a Prompt handler. The helper is created before Advise because Advise needs the sink
		/// object to register, and the cookie exists only once Advise returns.
		/// </summary>
		public void add_Prompt(_DVecadEvents_PromptEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_PromptDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Comparison uses Equals on the stored m_PromptDelegate, not reference identity, so a
		/// fresh delegate for the same method and target still removes the subscription.
		/// </summary>
		public void remove_Prompt(_DVecadEvents_PromptEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_PromptDelegate != null && aEventSinkHelper.m_PromptDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to SelPage. One point serves all events, so the first SelPage handler added
		/// after a Paint handler costs only one more Advise on the existing point.
		/// </summary>
		public void add_SelPage(_DVecadEvents_SelPageEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_SelPageDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// The SelPage helper is unadvised with its own cookie. No other helper's cookie is read or
		/// changed, so connections for other events and other SelPage handlers are unaffected.
		/// </summary>
		public void remove_SelPage(_DVecadEvents_SelPageEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_SelPageDelegate != null && aEventSinkHelper.m_SelPageDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a MouseMove handler, separate from CCmdMouseMove, which has its own field. Only
		/// m_MouseMoveDelegate on the new helper holds this delegate.
		/// </summary>
		public void add_MouseMove(_DVecadEvents_MouseMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_MouseMoveDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Helpers added through add_CCmdMouseMove are never matched here, because only
		/// m_MouseMoveDelegate is compared. The two mouse-move events must each be unsubscribed
		/// through their own remove.
		/// </summary>
		public void remove_MouseMove(_DVecadEvents_MouseMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_MouseMoveDelegate != null && aEventSinkHelper.m_MouseMoveDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to MouseDown. Advising under the lock means the list order matches the order
		/// in which handlers were advised on the point.
		/// </summary>
		public void add_MouseDown(_DVecadEvents_MouseDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_MouseDownDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with helpers [MouseDown a, MouseDown b], removing b skips index 0, whose
		/// delegate is not equal, and drops index 1. The count was 2, so [MouseDown a] stays
		/// advised.
		/// </summary>
		public void remove_MouseDown(_DVecadEvents_MouseDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_MouseDownDelegate != null && aEventSinkHelper.m_MouseDownDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a MouseUp handler. Until the matching remove or Dispose, the helper and its
		/// delegate stay reachable through the list, so the delegate's target is not collected
		/// while subscribed.
		/// </summary>
		public void add_MouseUp(_DVecadEvents_MouseUpEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_MouseUpDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// On the last MouseUp helper, when no other helper of any event remains, the release
		/// brings the provider back to its just-constructed state, with only the container held.
		/// </summary>
		public void remove_MouseUp(_DVecadEvents_MouseUpEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_MouseUpDelegate != null && aEventSinkHelper.m_MouseUpDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to KeyDown. A provider can hold any number of KeyDown helpers, each with its
		/// own cookie; nothing limits the list's length.
		/// </summary>
		public void add_KeyDown(_DVecadEvents_KeyDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_KeyDownDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// KeyDown removal ends only the first matching connection. The break also skips the
		/// remaining indices, whose positions shifted after RemoveAt.
		/// </summary>
		public void remove_KeyDown(_DVecadEvents_KeyDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_KeyDownDelegate != null && aEventSinkHelper.m_KeyDownDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds an EntChange handler. The connection point is shared, so when it was already
		/// advised for other events, this call does no lookup and only advises one more helper.
		/// </summary>
		public void add_EntChange(_DVecadEvents_EntChangeEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_EntChangeDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: removing an EntChange handler from [Regen r, EntChange e, Paint p] finds it at
		/// index 1 with helperCount 3. It unadvises that cookie and leaves [Regen r, Paint p].
		/// </summary>
		public void remove_EntChange(_DVecadEvents_EntChangeEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_EntChangeDelegate != null && aEventSinkHelper.m_EntChangeDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to EntCreate. Like every add, it returns only after the helper is advised and
		/// recorded, or throws with the list unchanged.
		/// </summary>
		public void add_EntCreate(_DVecadEvents_EntCreateEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_EntCreateDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// The EntCreate match checks null before Equals, so a helper whose m_EntCreateDelegate was
		/// never set is skipped without a call on a null reference.
		/// </summary>
		public void remove_EntCreate(_DVecadEvents_EntCreateEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_EntCreateDelegate != null && aEventSinkHelper.m_EntCreateDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds an Execute handler. The delegate reaches the helper only through m_ExecuteDelegate;
		/// the provider itself never invokes it.
		/// </summary>
		public void add_Execute(_DVecadEvents_ExecuteEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_ExecuteDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with only [Execute x] listed, a call with a different delegate y matches
		/// nothing, so the connection for x and the point both stay.
		/// </summary>
		public void remove_Execute(_DVecadEvents_ExecuteEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_ExecuteDelegate != null && aEventSinkHelper.m_ExecuteDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to GripDrag, which is separate from GripMove; a helper made here has only
		/// m_GripDragDelegate assigned.
		/// </summary>
		public void add_GripDrag(_DVecadEvents_GripDragEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_GripDragDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Unadvising the matched GripDrag cookie ends that one connection. The release that
		/// follows happens only if this helper was the list's sole entry.
		/// </summary>
		public void remove_GripDrag(_DVecadEvents_GripDragEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_GripDragDelegate != null && aEventSinkHelper.m_GripDragDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a GripMove handler. The same lock object guards all events, so GripMove and
		/// GripDrag subscriptions from different threads are applied one at a time.
		/// </summary>
		public void add_GripMove(_DVecadEvents_GripMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_GripMoveDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with [GripDrag d, GripMove m], removing m finds index 1 with helperCount 2. It
		/// unadvises m's cookie and keeps the point for d.
		/// </summary>
		public void remove_GripMove(_DVecadEvents_GripMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_GripMoveDelegate != null && aEventSinkHelper.m_GripMoveDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to CmdStart, which is separate from CCmdStart; the handler is stored only in
		/// m_CmdStartDelegate.
		/// </summary>
		public void add_CmdStart(_DVecadEvents_CmdStartEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CmdStartDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Helpers for CCmdStart use a different field and are skipped here, so each of the two
		/// start events is unsubscribed only through its own remove.
		/// </summary>
		public void remove_CmdStart(_DVecadEvents_CmdStartEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CmdStartDelegate != null && aEventSinkHelper.m_CmdStartDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CmdLBDown handler. The new helper gets a cookie of its own even when an equal
		/// delegate is already listed.
		/// </summary>
		public void add_CmdLBDown(_DVecadEvents_CmdLBDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CmdLBDownDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with [CmdLBDown a, CmdLBDown a], the first call removes index 0 and keeps the
		/// point because helperCount was 2. The second call sees 1 and releases the point.
		/// </summary>
		public void remove_CmdLBDown(_DVecadEvents_CmdLBDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CmdLBDownDelegate != null && aEventSinkHelper.m_CmdLBDownDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to CmdFinish. The add never checks whether the delegate is already listed, so
		/// each call opens a new connection.
		/// </summary>
		public void add_CmdFinish(_DVecadEvents_CmdFinishEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CmdFinishDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// For CmdFinish the release branch runs only when a match was found and it was the last
		/// helper. A call that matches nothing never releases the point.
		/// </summary>
		public void remove_CmdFinish(_DVecadEvents_CmdFinishEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CmdFinishDelegate != null && aEventSinkHelper.m_CmdFinishDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds an EntSelect handler. Once Advise returns, the control holds this helper as a sink,
		/// and the helper stays listed until remove_EntSelect or Dispose.
		/// </summary>
		public void add_EntSelect(_DVecadEvents_EntSelectEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_EntSelectDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with helpers [EntSelect s] and a call passing s, the count is 1. The helper is
		/// dropped and unadvised, the point is released, and both fields become null.
		/// </summary>
		public void remove_EntSelect(_DVecadEvents_EntSelectEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_EntSelectDelegate != null && aEventSinkHelper.m_EntSelectDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to MouseDblClk. A failure in Advise leaves any earlier helpers and their
		/// connections exactly as they were.
		/// </summary>
		public void add_MouseDblClk(_DVecadEvents_MouseDblClkEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_MouseDblClkDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// The MouseDblClk search reads each helper through a cast to the helper type; only helper
		/// objects are ever added, so each cast succeeds.
		/// </summary>
		public void remove_MouseDblClk(_DVecadEvents_MouseDblClkEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_MouseDblClkDelegate != null && aEventSinkHelper.m_MouseDblClkDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a View handler, stored in m_ViewDelegate after its helper is advised on the shared
		/// point.
		/// </summary>
		public void add_View(_DVecadEvents_ViewEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_ViewDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Once the View helper is out of the list, Dispose no longer sees it, so each cookie is
		/// unadvised at most once through this provider.
		/// </summary>
		public void remove_View(_DVecadEvents_ViewEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_ViewDelegate != null && aEventSinkHelper.m_ViewDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to Engrave. The helper enters the list only after Advise, so a failed Advise
		/// leaves nothing for Dispose to unadvise.
		/// </summary>
		public void add_Engrave(_DVecadEvents_EngraveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_EngraveDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with [Paint p, Engrave e, Engrave e], removing e drops index 1 and unadvises
		/// it. The count was 3, so the point stays with [Paint p, Engrave e].
		/// </summary>
		public void remove_Engrave(_DVecadEvents_EngraveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_EngraveDelegate != null && aEventSinkHelper.m_EngraveDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds an EntErase handler, one helper and one cookie per call, under the shared lock.
		/// </summary>
		public void add_EntErase(_DVecadEvents_EntEraseEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_EntEraseDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// A matching EntErase helper is removed and unadvised in that order. When it was the only
		/// helper, the point is released after its Unadvise, never before.
		/// </summary>
		public void remove_EntErase(_DVecadEvents_EntEraseEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_EntEraseDelegate != null && aEventSinkHelper.m_EntEraseDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to EntMove, which is separate from CEntMove; only m_EntMoveDelegate is
		/// assigned on the new helper.
		/// </summary>
		public void add_EntMove(_DVecadEvents_EntMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_EntMoveDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Only m_EntMoveDelegate is compared, so a handler added through add_CEntMove stays
		/// advised even when the same method backs both delegates.
		/// </summary>
		public void remove_EntMove(_DVecadEvents_EntMoveEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_EntMoveDelegate != null && aEventSinkHelper.m_EntMoveDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CCmdStart handler, stored in m_CCmdStartDelegate and separate from the CmdStart
		/// subscription.
		/// </summary>
		public void add_CCmdStart(_DVecadEvents_CCmdStartEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CCmdStartDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with [CmdStart a, CCmdStart b], removing b passes over index 0, whose CCmdStart
		/// field is null, and drops index 1. The count was 2, so the point stays for the CmdStart
		/// helper.
		/// </summary>
		public void remove_CCmdStart(_DVecadEvents_CCmdStartEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CCmdStartDelegate != null && aEventSinkHelper.m_CCmdStartDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Subscribes to CCmdFinish; the handler lives in m_CCmdFinishDelegate, separate from the
		/// CmdFinish field.
		/// </summary>
		public void add_CCmdFinish(_DVecadEvents_CCmdFinishEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CCmdFinishDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Ends one CCmdFinish connection. A CmdFinish helper with an equal method is not touched,
		/// because its CCmdFinish field is null.
		/// </summary>
		public void remove_CCmdFinish(_DVecadEvents_CCmdFinishEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CCmdFinishDelegate != null && aEventSinkHelper.m_CCmdFinishDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}
		/// <summary>
		/// Adds a CCmdLBDown handler, separate from CmdLBDown; it pairs with remove_CCmdLBDown,
		/// which compares m_CCmdLBDownDelegate.
		/// </summary>
		public void add_CCmdLBDown(_DVecadEvents_CCmdLBDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}

				_DVecadEvents_SinkHelper aEventSinkHelper = new _DVecadEvents_SinkHelper();
				int aCookie = 0;

				this.m_ConnectionPoint.Advise(aEventSinkHelper, out aCookie);
				aEventSinkHelper.m_dwCookie = aCookie;
				aEventSinkHelper.m_CCmdLBDownDelegate = securedDelegate;
				this.m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
		}

		/// <summary>
		/// Example: with only [CCmdLBDown c], removing c sees a count of 1, unadvises, releases the
		/// point and nulls both fields. An add afterwards starts again from Init.
		/// </summary>
		public void remove_CCmdLBDown(_DVecadEvents_CCmdLBDownEventHandler securedDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int helperCount = m_aEventSinkHelpers.Count;
					for (int i = 0; i < helperCount; i++)
					{
						_DVecadEvents_SinkHelper aEventSinkHelper = (_DVecadEvents_SinkHelper)this.m_aEventSinkHelpers[i];

						if (aEventSinkHelper.m_CCmdLBDownDelegate != null && aEventSinkHelper.m_CCmdLBDownDelegate.Equals(securedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
							if (helperCount == 1)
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
		}

		/// <summary>
		/// Stores the container only. No COM call is made until the first add, so constructing a
		/// provider never fails on the connection point lookup.
		/// </summary>
		public _DVecadEvents_EventProvider(Object container)
		{
			// Casting a COM object to the interface throws InvalidCastException when the object
			// does not implement IConnectionPointContainer, so an unsuitable container is rejected
			// here.
			m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
		}

		/// <summary>
		/// Ends the subscriptions that are still advised: every helper is unadvised and the
		/// connection point released, as the last remove does, then finalization is suppressed.
		/// </summary>
		public void Dispose()
		{
			lock (this)
			{
				// A point is held only while helpers are advised. If the last remove already
				// released it, or Dispose runs a second time, the block is skipped.
				if (this.m_ConnectionPoint != null)
				{
					// Every remaining helper, of whatever event, is unadvised by its cookie on the
					// point they all share. The list is dropped as a whole below rather than
					// emptied item by item.
					foreach (_DVecadEvents_SinkHelper aEventSinkHelper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(aEventSinkHelper.m_dwCookie);
					}
					// The point is released only after all cookies are unadvised, because each
					// Unadvise call goes through the point that is still held.
					Marshal.ReleaseComObject(this.m_ConnectionPoint);
					this.m_ConnectionPoint = null;
					this.m_aEventSinkHelpers = null;
				}
			}
			// Runs outside the lock, and runs on every call, including a repeat Dispose where
			// nothing was held.
			GC.SuppressFinalize(this);
		}
	}
}
