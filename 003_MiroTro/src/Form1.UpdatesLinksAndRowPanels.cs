/*
 * Exposes a set of Form1's labels, link labels, panels, a progress bar and a timer as properties.
 * The setters keep the form's event handlers attached to whichever control instance is currently
 * stored. Each wired setter removes its handlers from the control it is about to replace, stores
 * the new control in the backing field, then adds the same handlers to the new one, so reassigning
 * a property moves the subscriptions instead of doubling them. Every setter carries
 * MethodImplOptions.Synchronized. Properties with no handlers only store the value.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace MiroTro
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Declared virtual, so a derived form can override it. An overriding setter that does not
        /// call this one skips the LinkClicked wiring below.
        /// </summary>
        internal virtual LinkLabel LinkLabel3
        {
            // Returns the backing field as stored. It reads as null until the setter has run at
            // least once.
            get
            {
                return _LinkLabel3;
            }

            // On an instance member, Synchronized makes the runtime lock on this Form1 object for
            // the whole setter body. The detach, store and attach steps of one assignment
            // therefore never interleave with another synchronized setter on the same form. The
            // getter is not marked and takes no lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate is built on every call. Removing it with -= still matches the one
                // added earlier, because delegates compare equal when they wrap the same method on
                // the same target.
                LinkLabelLinkClickedEventHandler value1 = LinkLabel3_LinkClicked;
                // Captures the control held before the field is overwritten. Once the field
                // changes, the old control is no longer reachable here to unsubscribe it.
                var tmp = _LinkLabel3;
                // Skips the removal on the first assignment, when nothing has been stored, and
                // after an earlier assignment of null.
                if (tmp != null)
                    tmp.LinkClicked -= value1;
                // Stored only after the old control has lost its handler. Example: assigning
                // control B while A is held leaves A with no LinkClicked handler from this setter
                // and B with exactly one.
                _LinkLabel3 = value;
                // Reads the field back rather than using value, so the control that gets the
                // handler is exactly the one the getter now returns.
                tmp = _LinkLabel3;
                // Assigning null ends here with an empty property and no subscriptions. Assigning
                // the same control again removes and re-adds the handler in one call, leaving one
                // subscription, not two.
                if (tmp != null)
                    tmp.LinkClicked += value1;
            }
        }

        /// <summary>
        /// Same detach, store, attach sequence as LinkLabel3, applied to LinkLabel4_LinkClicked_1.
        /// </summary>
        internal virtual LinkLabel LinkLabel4
        {
            get
            {
                return _LinkLabel4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The method group must keep the LinkLabelLinkClickedEventHandler signature,
                // taking an object sender and LinkLabelLinkClickedEventArgs, or this conversion
                // stops compiling.
                LinkLabelLinkClickedEventHandler value1 = LinkLabel4_LinkClicked_1;
                var tmp = _LinkLabel4;
                if (tmp != null)
                    tmp.LinkClicked -= value1;
                // Writing _LinkLabel4 directly instead of through this property skips the
                // bookkeeping, and the handler would stay on whichever control it was last
                // attached to.
                _LinkLabel4 = value;
                tmp = _LinkLabel4;
                if (tmp != null)
                    tmp.LinkClicked += value1;
            }
        }

        /// <summary>
        /// A plain Label raises Click rather than LinkClicked, so the delegate type here is the
        /// general EventHandler. The ordering rules are the same as for the link labels.
        /// </summary>
        internal virtual Label Label298
        {
            get
            {
                return _Label298;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Bound to Label298_Click. When the property is reassigned, only the label stored
                // in _Label298 gains or loses this handler.
                EventHandler value1 = Label298_Click;
                var tmp = _Label298;
                if (tmp != null)
                    tmp.Click -= value1;
                _Label298 = value;
                tmp = _Label298;
                if (tmp != null)
                    tmp.Click += value1;
            }
        }

        /// <summary>
        /// Each label has its own handler method, so swapping this label never touches the Click
        /// subscriptions of Label298 or Label305.
        /// </summary>
        internal virtual Label Label299
        {
            get
            {
                return _Label299;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Reassigning to the label already held is harmless here. The removal happens
                // first, so the add that follows leaves a single Click subscription.
                EventHandler value1 = Label299_Click;
                var tmp = _Label299;
                if (tmp != null)
                    tmp.Click -= value1;
                _Label299 = value;
                tmp = _Label299;
                if (tmp != null)
                    tmp.Click += value1;
            }
        }

        /// <summary>
        /// Wires Label305_Click with the same remove-then-add pattern.
        /// </summary>
        internal virtual Label Label305
        {
            get
            {
                return _Label305;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // If _Label305 is null, both null checks fail and nothing is subscribed.
                // Subscription resumes only on a later non-null assignment.
                EventHandler value1 = Label305_Click;
                var tmp = _Label305;
                if (tmp != null)
                    tmp.Click -= value1;
                _Label305 = value;
                tmp = _Label305;
                if (tmp != null)
                    tmp.Click += value1;
            }
        }

        /// <summary>
        /// Has no event wiring. The setter stores the value and neither adds nor removes handlers,
        /// so any subscription on the old label is left as it was.
        /// </summary>
        internal virtual Label Label302
        {
            get
            {
                return _Label302;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label302 = value;
            }
        }

        /// <summary>
        /// Link label tied to LinkLabel5_LinkClicked_1. Clicking a link region inside the control
        /// raises LinkClicked, not the plain Click event.
        /// </summary>
        internal virtual LinkLabel LinkLabel5
        {
            get
            {
                return _LinkLabel5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same four steps as LinkLabel3: capture, detach, store, attach. Changing their
                // order, such as storing before capturing, would leave the old control subscribed.
                LinkLabelLinkClickedEventHandler value1 = LinkLabel5_LinkClicked_1;
                var tmp = _LinkLabel5;
                if (tmp != null)
                    tmp.LinkClicked -= value1;
                _LinkLabel5 = value;
                tmp = _LinkLabel5;
                if (tmp != null)
                    tmp.LinkClicked += value1;
            }
        }

        /// <summary>
        /// Wires LinkLabel6_LinkClicked to whichever LinkLabel this property holds.
        /// </summary>
        internal virtual LinkLabel LinkLabel6
        {
            get
            {
                return _LinkLabel6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler follows the control, not the property. A control removed from this
                // property keeps working as a LinkLabel but no longer calls LinkLabel6_LinkClicked
                // through this wiring.
                LinkLabelLinkClickedEventHandler value1 = LinkLabel6_LinkClicked;
                var tmp = _LinkLabel6;
                if (tmp != null)
                    tmp.LinkClicked -= value1;
                _LinkLabel6 = value;
                tmp = _LinkLabel6;
                if (tmp != null)
                    tmp.LinkClicked += value1;
            }
        }

        /// <summary>
        /// Click-wired label bound to Label303_Click.
        /// </summary>
        internal virtual Label Label303
        {
            get
            {
                return _Label303;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A null value only unsubscribes the previous label. The getter then returns null
                // until another label is assigned.
                EventHandler value1 = Label303_Click;
                var tmp = _Label303;
                if (tmp != null)
                    tmp.Click -= value1;
                _Label303 = value;
                tmp = _Label303;
                if (tmp != null)
                    tmp.Click += value1;
            }
        }

        /// <summary>
        /// Click-wired label bound to Label304_Click, with the same single-subscription rule on
        /// reassignment.
        /// </summary>
        internal virtual Label Label304
        {
            get
            {
                return _Label304;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Label304_Click;
                var tmp = _Label304;
                if (tmp != null)
                    tmp.Click -= value1;
                _Label304 = value;
                tmp = _Label304;
                if (tmp != null)
                    tmp.Click += value1;
            }
        }

        /// <summary>
        /// Stored without handlers, unlike its Click-wired neighbours Label303 and Label304.
        /// </summary>
        internal virtual Label Label307
        {
            get
            {
                return _Label307;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label307 = value;
            }
        }

        /// <summary>
        /// Holds a progress bar with no event wiring. Any Value written through this property must
        /// lie between the bar's Minimum and Maximum, or ProgressBar throws
        /// ArgumentOutOfRangeException.
        /// </summary>
        internal virtual ProgressBar ProgressBar29
        {
            get
            {
                return _ProgressBar29;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ProgressBar29 = value;
            }
        }

        /// <summary>
        /// With the usings in this file, Timer resolves to System.Windows.Forms.Timer. Its Tick is
        /// raised on the thread running the form's message loop, and only while the timer is
        /// enabled.
        /// </summary>
        internal virtual Timer Timer18
        {
            get
            {
                return _Timer18;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Bound to Timer18_Tick. A new delegate each call still removes the earlier one,
                // because the method and target match.
                EventHandler value1 = Timer18_Tick;
                var tmp = _Timer18;
                if (tmp != null)
                    tmp.Tick -= value1;
                // The setter moves only the Tick subscription. It does not read or change Enabled
                // or Interval on either the old or the new timer.
                _Timer18 = value;
                tmp = _Timer18;
                if (tmp != null)
                    tmp.Tick += value1;
            }
        }

        /// <summary>
        /// Plain storage with no handlers.
        /// </summary>
        internal virtual Label Label252
        {
            get
            {
                return _Label252;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label252 = value;
            }
        }

        /// <summary>
        /// Plain storage. The Synchronized lock still applies, although the setter only assigns the
        /// field.
        /// </summary>
        internal virtual Label Label308
        {
            get
            {
                return _Label308;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label308 = value;
            }
        }

        /// <summary>
        /// Plain storage with no handlers.
        /// </summary>
        internal virtual Label Label309
        {
            get
            {
                return _Label309;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label309 = value;
            }
        }

        /// <summary>
        /// Plain storage. Replacing this label does not move any event subscriptions.
        /// </summary>
        internal virtual Label Label310
        {
            get
            {
                return _Label310;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label310 = value;
            }
        }

        /// <summary>
        /// Panel held without handlers, unlike Panel12 through Panel23 below, which each wire
        /// MouseEnter and DoubleClick.
        /// </summary>
        internal virtual Panel Panel11
        {
            get
            {
                return _Panel11;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel11 = value;
            }
        }

        /// <summary>
        /// Plain storage with no handlers.
        /// </summary>
        internal virtual Label Label312
        {
            get
            {
                return _Label312;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label312 = value;
            }
        }

        /// <summary>
        /// Plain storage with no handlers.
        /// </summary>
        internal virtual Label Label311
        {
            get
            {
                return _Label311;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label311 = value;
            }
        }

        /// <summary>
        /// Plain storage with no handlers.
        /// </summary>
        internal virtual Label Label306
        {
            get
            {
                return _Label306;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label306 = value;
            }
        }

        /// <summary>
        /// Plain storage with no handlers.
        /// </summary>
        internal virtual Label Label300
        {
            get
            {
                return _Label300;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label300 = value;
            }
        }

        /// <summary>
        /// Plain storage with no handlers.
        /// </summary>
        internal virtual Label Label313
        {
            get
            {
                return _Label313;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label313 = value;
            }
        }

        /// <summary>
        /// First of the controls wired to two events at once, MouseEnter and DoubleClick. Both come
        /// from Control and use EventHandler.
        /// </summary>
        internal virtual Label Label318
        {
            get
            {
                return _Label318;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler names differ in casing, label318_MouseEnter versus
                // Label318_DoubleClick. C# is case-sensitive, so each must match its method
                // exactly.
                EventHandler value1 = label318_MouseEnter;
                EventHandler value2 = Label318_DoubleClick;
                var tmp = _Label318;
                // Both handlers are removed inside one null check. Through this setter a control
                // holds both subscriptions or neither.
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                // The lock covers both removals, the store and both additions. Another
                // synchronized setter on this form cannot run partway through.
                _Label318 = value;
                tmp = _Label318;
                // Re-adds both handlers to the new label in the same order they were removed.
                // Assigning null leaves neither attached.
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Same two-event wiring as Label318, using label319_MouseEnter and Label319_DoubleClick.
        /// </summary>
        internal virtual Label Label319
        {
            get
            {
                return _Label319;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A fresh pair of delegates per call. Each removal matches by method and target,
                // so repeated assignments never stack handlers.
                EventHandler value1 = label319_MouseEnter;
                EventHandler value2 = Label319_DoubleClick;
                var tmp = _Label319;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Label319 = value;
                tmp = _Label319;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// First panel with the MouseEnter and DoubleClick pair, bound to Panel12_MouseEnter and
        /// Panel12_DoubleClick.
        /// </summary>
        internal virtual Panel Panel12
        {
            get
            {
                return _Panel12;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Both delegates are created before the old panel is read, so the removal and
                // addition use matching method pairs.
                EventHandler value1 = Panel12_MouseEnter;
                EventHandler value2 = Panel12_DoubleClick;
                var tmp = _Panel12;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel12 = value;
                tmp = _Panel12;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel13 gets its own Panel13_MouseEnter and Panel13_DoubleClick, independent of the
        /// other panels' subscriptions.
        /// </summary>
        internal virtual Panel Panel13
        {
            get
            {
                return _Panel13;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel13_MouseEnter;
                EventHandler value2 = Panel13_DoubleClick;
                var tmp = _Panel13;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel13 = value;
                tmp = _Panel13;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel14 follows the same pattern as the other panels, with Panel14_MouseEnter and
        /// Panel14_DoubleClick.
        /// </summary>
        internal virtual Panel Panel14
        {
            get
            {
                return _Panel14;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Reassigning Panel14 leaves Panel12 and Panel13 untouched. Each property manages
                // only its own backing field.
                EventHandler value1 = Panel14_MouseEnter;
                EventHandler value2 = Panel14_DoubleClick;
                var tmp = _Panel14;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel14 = value;
                tmp = _Panel14;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label with the two-event pair label320_MouseEnter and Label320_DoubleClick.
        /// </summary>
        internal virtual Label Label320
        {
            get
            {
                return _Label320;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label320_MouseEnter;
                EventHandler value2 = Label320_DoubleClick;
                var tmp = _Label320;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Label320 = value;
                tmp = _Label320;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel15 with its own MouseEnter and DoubleClick handlers.
        /// </summary>
        internal virtual Panel Panel15
        {
            get
            {
                return _Panel15;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel15_MouseEnter;
                EventHandler value2 = Panel15_DoubleClick;
                var tmp = _Panel15;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel15 = value;
                tmp = _Panel15;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label321 with the two-event pair label321_MouseEnter and Label321_DoubleClick.
        /// </summary>
        internal virtual Label Label321
        {
            get
            {
                return _Label321;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label321_MouseEnter;
                EventHandler value2 = Label321_DoubleClick;
                var tmp = _Label321;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                // Stored between the removal from the old label and the addition to the new one,
                // matching every other wired setter here.
                _Label321 = value;
                tmp = _Label321;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel16 with its own MouseEnter and DoubleClick handlers.
        /// </summary>
        internal virtual Panel Panel16
        {
            get
            {
                return _Panel16;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel16_MouseEnter;
                EventHandler value2 = Panel16_DoubleClick;
                var tmp = _Panel16;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel16 = value;
                tmp = _Panel16;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label322 with label322_MouseEnter and Label322_DoubleClick.
        /// </summary>
        internal virtual Label Label322
        {
            get
            {
                return _Label322;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label322_MouseEnter;
                EventHandler value2 = Label322_DoubleClick;
                var tmp = _Label322;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Label322 = value;
                tmp = _Label322;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel17 with its own MouseEnter and DoubleClick handlers.
        /// </summary>
        internal virtual Panel Panel17
        {
            get
            {
                return _Panel17;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel17_MouseEnter;
                EventHandler value2 = Panel17_DoubleClick;
                var tmp = _Panel17;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel17 = value;
                tmp = _Panel17;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label323 with label323_MouseEnter and Label323_DoubleClick.
        /// </summary>
        internal virtual Label Label323
        {
            get
            {
                return _Label323;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label323_MouseEnter;
                EventHandler value2 = Label323_DoubleClick;
                var tmp = _Label323;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Label323 = value;
                tmp = _Label323;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel18 with its own MouseEnter and DoubleClick handlers.
        /// </summary>
        internal virtual Panel Panel18
        {
            get
            {
                return _Panel18;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel18_MouseEnter;
                EventHandler value2 = Panel18_DoubleClick;
                var tmp = _Panel18;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel18 = value;
                tmp = _Panel18;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label324 with label324_MouseEnter and Label324_DoubleClick.
        /// </summary>
        internal virtual Label Label324
        {
            get
            {
                return _Label324;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label324_MouseEnter;
                EventHandler value2 = Label324_DoubleClick;
                var tmp = _Label324;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Label324 = value;
                tmp = _Label324;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel19 with its own MouseEnter and DoubleClick handlers.
        /// </summary>
        internal virtual Panel Panel19
        {
            get
            {
                return _Panel19;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel19_MouseEnter;
                EventHandler value2 = Panel19_DoubleClick;
                var tmp = _Panel19;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel19 = value;
                tmp = _Panel19;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label325 with label325_MouseEnter and Label325_DoubleClick.
        /// </summary>
        internal virtual Label Label325
        {
            get
            {
                return _Label325;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label325_MouseEnter;
                EventHandler value2 = Label325_DoubleClick;
                var tmp = _Label325;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Label325 = value;
                tmp = _Label325;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel20 with its own MouseEnter and DoubleClick handlers.
        /// </summary>
        internal virtual Panel Panel20
        {
            get
            {
                return _Panel20;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel20_MouseEnter;
                EventHandler value2 = Panel20_DoubleClick;
                var tmp = _Panel20;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel20 = value;
                tmp = _Panel20;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label326 with label326_MouseEnter and Label326_DoubleClick.
        /// </summary>
        internal virtual Label Label326
        {
            get
            {
                return _Label326;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label326_MouseEnter;
                EventHandler value2 = Label326_DoubleClick;
                var tmp = _Label326;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Label326 = value;
                tmp = _Label326;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel21 with its own MouseEnter and DoubleClick handlers.
        /// </summary>
        internal virtual Panel Panel21
        {
            get
            {
                return _Panel21;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel21_MouseEnter;
                EventHandler value2 = Panel21_DoubleClick;
                var tmp = _Panel21;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel21 = value;
                tmp = _Panel21;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label327 with label327_MouseEnter and Label327_DoubleClick.
        /// </summary>
        internal virtual Label Label327
        {
            get
            {
                return _Label327;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label327_MouseEnter;
                EventHandler value2 = Label327_DoubleClick;
                var tmp = _Label327;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Label327 = value;
                tmp = _Label327;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel22 with its own MouseEnter and DoubleClick handlers.
        /// </summary>
        internal virtual Panel Panel22
        {
            get
            {
                return _Panel22;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel22_MouseEnter;
                EventHandler value2 = Panel22_DoubleClick;
                var tmp = _Panel22;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel22 = value;
                tmp = _Panel22;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label328 with label328_MouseEnter and Label328_DoubleClick.
        /// </summary>
        internal virtual Label Label328
        {
            get
            {
                return _Label328;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label328_MouseEnter;
                EventHandler value2 = Label328_DoubleClick;
                var tmp = _Label328;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Label328 = value;
                tmp = _Label328;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Panel23 with its own MouseEnter and DoubleClick handlers, the last panel in this group.
        /// </summary>
        internal virtual Panel Panel23
        {
            get
            {
                return _Panel23;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = Panel23_MouseEnter;
                EventHandler value2 = Panel23_DoubleClick;
                var tmp = _Panel23;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                _Panel23 = value;
                tmp = _Panel23;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }

        /// <summary>
        /// Label329 with label329_MouseEnter and Label329_DoubleClick, the last two-event label in
        /// this group.
        /// </summary>
        internal virtual Label Label329
        {
            get
            {
                return _Label329;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = label329_MouseEnter;
                EventHandler value2 = Label329_DoubleClick;
                var tmp = _Label329;
                if (tmp != null)
                {
                    tmp.MouseEnter -= value1;
                    tmp.DoubleClick -= value2;
                }
                // Like every wired setter here, assigning the same label twice removes and re-adds
                // both handlers, leaving one MouseEnter and one DoubleClick subscription.
                _Label329 = value;
                tmp = _Label329;
                if (tmp != null)
                {
                    tmp.MouseEnter += value1;
                    tmp.DoubleClick += value2;
                }
            }
        }
    }
}
