/*
 * Exposes the form's labels, picture boxes, progress bars and timers through properties whose
 * setters keep the form's event handlers attached to whichever instance currently sits in each
 * backing field. Each setter builds delegates for the form's handler methods, detaches them from
 * the previously stored object, stores the new value, then attaches them to it. A replaced or
 * cleared control therefore stops calling the form, and a re-assigned one does not fire twice.
 * Labels 471 to 473, every progress bar and all picture boxes except PictureBox43 forward
 * MouseEnter and DoubleClick, the run of labels from Label449 on forwards TextChanged, and the
 * timers forward Tick. Getters only return the field, so wiring happens only when these
 * properties, not the raw fields, are assigned.
 */
using System;
using System.Runtime.CompilerServices;

namespace MiroTro
{
    public partial class Form1 : global::System.Windows.Forms.Form
    {
        /// <summary>
        /// The getter returns the stored label without taking the lock, so a read can overlap a
        /// setter running on another thread. The MouseEnter and DoubleClick wiring for this label
        /// is done in the setter.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label471
        {
            get
            {
                return this._Label471;
            }

            // Synchronized on an instance accessor locks on the form object itself. Assignments to
            // this and every other synchronized setter of the same form therefore run one at a
            // time, so the detach, store, attach sequence cannot interleave with another
            // assignment.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate is created on each call. Removal still works because delegates
                // compare equal when they refer to the same method on the same target, so the
                // later -= finds the instance that an earlier assignment added.
                EventHandler eventHandler = this.label471_MouseEnter;
                EventHandler eventHandler2 = this.Label471_DoubleClick;
                var label = this._Label471;
                // Detaching from the outgoing label first stops it from calling this form's
                // handlers after it has been replaced. On the very first assignment the field is
                // still null, so this block is skipped.
                if (label is object)
                {
                    label.MouseEnter -= eventHandler;
                    label.DoubleClick -= eventHandler2;
                }

                // Null is accepted. The old label has already been detached above, and the attach
                // block below is skipped, so the property ends with no subscriptions at all.
                this._Label471 = value;
                label = this._Label471;
                // Example: assigning the label that is already stored removes both handlers above
                // and adds them back here. It ends with one subscription per event instead of two,
                // so repeated assignment never stacks duplicate calls.
                if (label is object)
                {
                    label.MouseEnter += eventHandler;
                    label.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Uses the same order as Label471, for a picture box. The handler names differ in letter
        /// case from the property name, and C# binds those names case-sensitively, so any rename
        /// must match each one exactly.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox66
        {
            get
            {
                return this._PictureBox66;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.picturebox66_MouseEnter;
                EventHandler eventHandler2 = this.Picturebox66_DoubleClick;
                // The outgoing box is read after both delegates are built, so the same pair is
                // used to remove handlers from the old box and to add them to the new one.
                var box = this._PictureBox66;
                if (box is object)
                {
                    box.MouseEnter -= eventHandler;
                    box.DoubleClick -= eventHandler2;
                }

                // When value is the box already held, its two handlers are removed above and
                // restored below, and the subscription count stays at one.
                this._PictureBox66 = value;
                box = this._PictureBox66;
                if (box is object)
                {
                    box.MouseEnter += eventHandler;
                    box.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Uses the Label471 pattern. Mouse entry and double-click on this label both reach the
        /// form only while this label instance is the one stored in the field.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label472
        {
            get
            {
                return this._Label472;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.label472_MouseEnter;
                EventHandler eventHandler2 = this.Label472_DoubleClick;
                // If this label was placed in the field directly rather than through this setter,
                // it has no handlers for the -= to remove. Removing an absent handler is silently
                // ignored, so this step does not fail.
                var label = this._Label472;
                if (label is object)
                {
                    label.MouseEnter -= eventHandler;
                    label.DoubleClick -= eventHandler2;
                }

                this._Label472 = value;
                label = this._Label472;
                if (label is object)
                {
                    label.MouseEnter += eventHandler;
                    label.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Picture box with the same two events as PictureBox66. A box swapped in later through
        /// this property inherits the wiring, and the box it replaces loses it.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox67
        {
            get
            {
                return this._PictureBox67;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.picturebox67_MouseEnter;
                EventHandler eventHandler2 = this.Picturebox67_DoubleClick;
                var box = this._PictureBox67;
                if (box is object)
                {
                    box.MouseEnter -= eventHandler;
                    box.DoubleClick -= eventHandler2;
                }

                // The store sits between detach and attach, so at no point are the handlers
                // attached to both the old box and the new one.
                this._PictureBox67 = value;
                box = this._PictureBox67;
                if (box is object)
                {
                    box.MouseEnter += eventHandler;
                    box.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Last label in the group that forwards MouseEnter and DoubleClick. The labels after it
        /// forward only TextChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label473
        {
            get
            {
                return this._Label473;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.label473_MouseEnter;
                EventHandler eventHandler2 = this.Label473_DoubleClick;
                // Reading the field into a local means the detach below acts on the label that was
                // stored before this call, not on value.
                var label = this._Label473;
                if (label is object)
                {
                    label.MouseEnter -= eventHandler;
                    label.DoubleClick -= eventHandler2;
                }

                this._Label473 = value;
                label = this._Label473;
                if (label is object)
                {
                    label.MouseEnter += eventHandler;
                    label.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Only TextChanged is forwarded. Its handler runs whenever the Text of the stored label
        /// changes, whether the change is made by code or by the user.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label449
        {
            get
            {
                return this._Label449;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // One delegate is enough here. The same detach, store, attach sequence and null
                // handling as the two-event setters apply.
                EventHandler eventHandler = this.Label449_TextChanged;
                var label = this._Label449;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                // Storing the label does not change its Text, so the assignment itself does not
                // raise TextChanged. Only later Text changes on the stored label reach
                // Label449_TextChanged.
                this._Label449 = value;
                label = this._Label449;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged label following the Label449 pattern. Assigning null leaves
        /// Label474_TextChanged detached from every label.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label474
        {
            get
            {
                return this._Label474;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label474_TextChanged;
                var label = this._Label474;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                // After this store, Label474_TextChanged is attached only to the new label. A Text
                // change on the replaced label no longer reaches the form.
                this._Label474 = value;
                label = this._Label474;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged wiring for Label475. The detach and attach use one delegate value, so the
        /// handler cannot end up attached to the old and new labels at once.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label475
        {
            get
            {
                return this._Label475;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label475_TextChanged;
                var label = this._Label475;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label475 = value;
                label = this._Label475;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Same TextChanged wiring for Label476. Re-assigning the same label leaves exactly one
        /// subscription.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label476
        {
            get
            {
                return this._Label476;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label476_TextChanged;
                var label = this._Label476;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label476 = value;
                label = this._Label476;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Label477 follows the Label449 pattern. Because the getter is not synchronized, a reader
        /// may observe the new label before its handler has been attached.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label477
        {
            get
            {
                return this._Label477;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label477_TextChanged;
                var label = this._Label477;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label477 = value;
                label = this._Label477;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged wiring for Label478. The null check before attaching lets the field be
        /// cleared without throwing.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label478
        {
            get
            {
                return this._Label478;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label478_TextChanged;
                var label = this._Label478;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label478 = value;
                label = this._Label478;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Label479 uses the single-event pattern. Its handler fires for every Text change,
        /// including assignments that set Text to the value it already holds only if the control
        /// raises the event for them.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label479
        {
            get
            {
                return this._Label479;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label479_TextChanged;
                var label = this._Label479;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label479 = value;
                label = this._Label479;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged wiring for Label480. Like the others, the property is virtual, so an
        /// override of the setter must repeat the detach and attach steps or the handler wiring is
        /// lost.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label480
        {
            get
            {
                return this._Label480;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label480_TextChanged;
                var label = this._Label480;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label480 = value;
                label = this._Label480;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Label481 forwards TextChanged through the same sequence. If no label was stored before,
        /// only the attach step runs.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label481
        {
            get
            {
                return this._Label481;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label481_TextChanged;
                var label = this._Label481;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label481 = value;
                label = this._Label481;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Single-event wiring for Label482, with the same detach-first order so the handler is not
        /// called twice.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label482
        {
            get
            {
                return this._Label482;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label482_TextChanged;
                var label = this._Label482;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label482 = value;
                label = this._Label482;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Label483 uses the TextChanged pattern. The old label is detached even if it has been
        /// disposed, since removal only edits its delegate list.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label483
        {
            get
            {
                return this._Label483;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label483_TextChanged;
                var label = this._Label483;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label483 = value;
                label = this._Label483;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged wiring for Label484. Handler and field names must stay paired with this
        /// property when either is renamed.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label484
        {
            get
            {
                return this._Label484;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label484_TextChanged;
                var label = this._Label484;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label484 = value;
                label = this._Label484;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Label485 follows the same single-event sequence, under the form-wide lock taken by the
        /// Synchronized attribute.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label485
        {
            get
            {
                return this._Label485;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label485_TextChanged;
                var label = this._Label485;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label485 = value;
                label = this._Label485;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged wiring for Label486, with null and same-instance assignment handled as for
        /// Label449.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label486
        {
            get
            {
                return this._Label486;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label486_TextChanged;
                var label = this._Label486;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label486 = value;
                label = this._Label486;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Label487 follows the single-event pattern. Only the instance currently in the field
        /// raises Label487_TextChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label487
        {
            get
            {
                return this._Label487;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label487_TextChanged;
                var label = this._Label487;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label487 = value;
                label = this._Label487;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged wiring for Label488. Replacing the label moves the handler to the new one in
        /// a single locked step.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label488
        {
            get
            {
                return this._Label488;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label488_TextChanged;
                var label = this._Label488;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label488 = value;
                label = this._Label488;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Single-event wiring for Label489, using the same detach, store, attach order.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label489
        {
            get
            {
                return this._Label489;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label489_TextChanged;
                var label = this._Label489;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label489 = value;
                label = this._Label489;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged wiring for Label490. Clearing the property with null detaches the handler
        /// and leaves nothing attached.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label490
        {
            get
            {
                return this._Label490;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label490_TextChanged;
                var label = this._Label490;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label490 = value;
                label = this._Label490;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Label492 is declared before Label491. Declaration order has no effect on wiring, because
        /// each property manages only its own field.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label492
        {
            get
            {
                return this._Label492;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label492_TextChanged;
                var label = this._Label492;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label492 = value;
                label = this._Label492;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged wiring for Label491, identical in shape to Label492 above.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label491
        {
            get
            {
                return this._Label491;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label491_TextChanged;
                var label = this._Label491;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label491 = value;
                label = this._Label491;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Single-event wiring for Label493. Re-assigning the stored label leaves one subscription.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label493
        {
            get
            {
                return this._Label493;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label493_TextChanged;
                var label = this._Label493;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label493 = value;
                label = this._Label493;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// TextChanged wiring for Label494, with the same null handling as the other labels.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label494
        {
            get
            {
                return this._Label494;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label494_TextChanged;
                var label = this._Label494;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label494 = value;
                label = this._Label494;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Label495 ends the TextChanged run. Its setter follows the same detach, store, attach
        /// sequence.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label495
        {
            get
            {
                return this._Label495;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Label495_TextChanged;
                var label = this._Label495;
                if (label is object)
                {
                    label.TextChanged -= eventHandler;
                }

                this._Label495 = value;
                label = this._Label495;
                if (label is object)
                {
                    label.TextChanged += eventHandler;
                }
            }
        }

        /// <summary>
        /// Progress bar whose MouseEnter and DoubleClick are forwarded to the form. It is rewired
        /// the same way as the picture boxes, so a bar swapped in later keeps both behaviours.
        /// </summary>
        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar31
        {
            get
            {
                return this._ProgressBar31;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.ProgressBar31_MouseEnter;
                EventHandler eventHandler2 = this.ProgressBar31_DoubleClick;
                var bar = this._ProgressBar31;
                if (bar is object)
                {
                    bar.MouseEnter -= eventHandler;
                    bar.DoubleClick -= eventHandler2;
                }

                // Storing between detach and attach keeps ProgressBar31_MouseEnter and
                // ProgressBar31_DoubleClick on exactly one bar at a time.
                this._ProgressBar31 = value;
                bar = this._ProgressBar31;
                if (bar is object)
                {
                    bar.MouseEnter += eventHandler;
                    bar.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// The setter attaches Tick but never touches Enabled or Interval. A timer assigned here
        /// raises Timer19_Tick only after it is enabled or started.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer19
        {
            get
            {
                return this._Timer19;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Timer19_Tick;
                var timer = this._Timer19;
                if (timer is object)
                {
                    timer.Tick -= eventHandler;
                }

                // Replacing a running timer detaches Tick from the old timer without stopping it.
                // The old timer keeps ticking with no handler from this form until it is stopped
                // or disposed.
                this._Timer19 = value;
                timer = this._Timer19;
                if (timer is object)
                {
                    timer.Tick += eventHandler;
                }
            }
        }

        /// <summary>
        /// Only DoubleClick is forwarded for this box. Mouse entry over PictureBox43 reaches no
        /// handler wired by this setter.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox43
        {
            get
            {
                return this._PictureBox43;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.PictureBox43_DoubleClick;
                var box = this._PictureBox43;
                if (box is object)
                {
                    box.DoubleClick -= eventHandler;
                }

                // Assigning null here removes the only handler, leaving the previous box with no
                // wiring from this property.
                this._PictureBox43 = value;
                box = this._PictureBox43;
                if (box is object)
                {
                    box.DoubleClick += eventHandler;
                }
            }
        }

        /// <summary>
        /// Picture box with MouseEnter and DoubleClick forwarded. Its pattern matches PictureBox66,
        /// although the MouseEnter handler name uses different letter case.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox70
        {
            get
            {
                return this._PictureBox70;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Picturebox70_MouseEnter;
                EventHandler eventHandler2 = this.PictureBox70_DoubleClick;
                var box = this._PictureBox70;
                if (box is object)
                {
                    box.MouseEnter -= eventHandler;
                    box.DoubleClick -= eventHandler2;
                }

                this._PictureBox70 = value;
                box = this._PictureBox70;
                if (box is object)
                {
                    box.MouseEnter += eventHandler;
                    box.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Progress bar with MouseEnter and DoubleClick, wired like ProgressBar31. Its MouseEnter
        /// handler is named Progressbar32_MouseEnter, with a lowercase b.
        /// </summary>
        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar32
        {
            get
            {
                return this._ProgressBar32;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Progressbar32_MouseEnter;
                EventHandler eventHandler2 = this.ProgressBar32_DoubleClick;
                var bar = this._ProgressBar32;
                if (bar is object)
                {
                    bar.MouseEnter -= eventHandler;
                    bar.DoubleClick -= eventHandler2;
                }

                this._ProgressBar32 = value;
                bar = this._ProgressBar32;
                if (bar is object)
                {
                    bar.MouseEnter += eventHandler;
                    bar.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Tick wiring for Timer20. As with Timer19, assigning a timer here does not start it.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer20
        {
            get
            {
                return this._Timer20;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Timer20_Tick;
                var timer = this._Timer20;
                if (timer is object)
                {
                    timer.Tick -= eventHandler;
                }

                // Re-assigning the same timer removes and re-adds Timer20_Tick, so each tick still
                // calls the handler once.
                this._Timer20 = value;
                timer = this._Timer20;
                if (timer is object)
                {
                    timer.Tick += eventHandler;
                }
            }
        }

        /// <summary>
        /// Picture box with two forwarded events, following the PictureBox70 pattern.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox73
        {
            get
            {
                return this._PictureBox73;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Picturebox73_MouseEnter;
                EventHandler eventHandler2 = this.PictureBox73_DoubleClick;
                var box = this._PictureBox73;
                if (box is object)
                {
                    box.MouseEnter -= eventHandler;
                    box.DoubleClick -= eventHandler2;
                }

                this._PictureBox73 = value;
                box = this._PictureBox73;
                if (box is object)
                {
                    box.MouseEnter += eventHandler;
                    box.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Progress bar wired like ProgressBar32, with both handlers moved to whichever bar is
        /// stored.
        /// </summary>
        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar33
        {
            get
            {
                return this._ProgressBar33;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Progressbar33_MouseEnter;
                EventHandler eventHandler2 = this.ProgressBar33_DoubleClick;
                var bar = this._ProgressBar33;
                if (bar is object)
                {
                    bar.MouseEnter -= eventHandler;
                    bar.DoubleClick -= eventHandler2;
                }

                this._ProgressBar33 = value;
                bar = this._ProgressBar33;
                if (bar is object)
                {
                    bar.MouseEnter += eventHandler;
                    bar.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Tick wiring for Timer21. A timer replaced through this property keeps its own Enabled
        /// state but loses Timer21_Tick.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer21
        {
            get
            {
                return this._Timer21;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Timer21_Tick;
                var timer = this._Timer21;
                if (timer is object)
                {
                    timer.Tick -= eventHandler;
                }

                this._Timer21 = value;
                timer = this._Timer21;
                if (timer is object)
                {
                    timer.Tick += eventHandler;
                }
            }
        }

        /// <summary>
        /// Progress bar with MouseEnter and DoubleClick. The MouseEnter handler name starts in
        /// lower case, and it must match exactly when renamed.
        /// </summary>
        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar34
        {
            get
            {
                return this._ProgressBar34;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.progressbar34_MouseEnter;
                EventHandler eventHandler2 = this.ProgressBar34_DoubleClick;
                var bar = this._ProgressBar34;
                if (bar is object)
                {
                    bar.MouseEnter -= eventHandler;
                    bar.DoubleClick -= eventHandler2;
                }

                this._ProgressBar34 = value;
                bar = this._ProgressBar34;
                if (bar is object)
                {
                    bar.MouseEnter += eventHandler;
                    bar.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Picture box with two forwarded events, using the same swap order as the other picture
        /// boxes.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox76
        {
            get
            {
                return this._PictureBox76;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Picturebox76_MouseEnter;
                EventHandler eventHandler2 = this.PictureBox76_DoubleClick;
                var box = this._PictureBox76;
                if (box is object)
                {
                    box.MouseEnter -= eventHandler;
                    box.DoubleClick -= eventHandler2;
                }

                this._PictureBox76 = value;
                box = this._PictureBox76;
                if (box is object)
                {
                    box.MouseEnter += eventHandler;
                    box.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Tick wiring for Timer22. The null check lets the timer be cleared without throwing, and
        /// a null timer has no Tick to attach.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer22
        {
            get
            {
                return this._Timer22;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Timer22_Tick;
                var timer = this._Timer22;
                if (timer is object)
                {
                    timer.Tick -= eventHandler;
                }

                this._Timer22 = value;
                timer = this._Timer22;
                if (timer is object)
                {
                    timer.Tick += eventHandler;
                }
            }
        }

        /// <summary>
        /// Picture box with MouseEnter and DoubleClick, rewired under the form-wide lock like the
        /// others.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox79
        {
            get
            {
                return this._PictureBox79;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Picturebox79_MouseEnter;
                EventHandler eventHandler2 = this.PictureBox79_DoubleClick;
                var box = this._PictureBox79;
                if (box is object)
                {
                    box.MouseEnter -= eventHandler;
                    box.DoubleClick -= eventHandler2;
                }

                this._PictureBox79 = value;
                box = this._PictureBox79;
                if (box is object)
                {
                    box.MouseEnter += eventHandler;
                    box.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Progress bar with both events forwarded, following the ProgressBar31 pattern.
        /// </summary>
        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar35
        {
            get
            {
                return this._ProgressBar35;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.ProgressBar35_MouseEnter;
                EventHandler eventHandler2 = this.ProgressBar35_DoubleClick;
                var bar = this._ProgressBar35;
                if (bar is object)
                {
                    bar.MouseEnter -= eventHandler;
                    bar.DoubleClick -= eventHandler2;
                }

                this._ProgressBar35 = value;
                bar = this._ProgressBar35;
                if (bar is object)
                {
                    bar.MouseEnter += eventHandler;
                    bar.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Tick wiring for Timer23. A timer stored here raises Timer23_Tick only while it is
        /// running.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer23
        {
            get
            {
                return this._Timer23;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.Timer23_Tick;
                var timer = this._Timer23;
                if (timer is object)
                {
                    timer.Tick -= eventHandler;
                }

                this._Timer23 = value;
                timer = this._Timer23;
                if (timer is object)
                {
                    timer.Tick += eventHandler;
                }
            }
        }

        /// <summary>
        /// Picture box whose MouseEnter handler name starts in lower case, wired like the other
        /// picture boxes.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox82
        {
            get
            {
                return this._PictureBox82;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.picturebox82_MouseEnter;
                EventHandler eventHandler2 = this.PictureBox82_DoubleClick;
                var box = this._PictureBox82;
                if (box is object)
                {
                    box.MouseEnter -= eventHandler;
                    box.DoubleClick -= eventHandler2;
                }

                this._PictureBox82 = value;
                box = this._PictureBox82;
                if (box is object)
                {
                    box.MouseEnter += eventHandler;
                    box.DoubleClick += eventHandler2;
                }
            }
        }

        /// <summary>
        /// Last progress bar. Its MouseEnter and DoubleClick handlers move to whichever bar is
        /// assigned, and a null assignment leaves them detached.
        /// </summary>
        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar36
        {
            get
            {
                return this._ProgressBar36;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.ProgressBar36_MouseEnter;
                EventHandler eventHandler2 = this.ProgressBar36_DoubleClick;
                var bar = this._ProgressBar36;
                if (bar is object)
                {
                    bar.MouseEnter -= eventHandler;
                    bar.DoubleClick -= eventHandler2;
                }

                this._ProgressBar36 = value;
                bar = this._ProgressBar36;
                if (bar is object)
                {
                    bar.MouseEnter += eventHandler;
                    bar.DoubleClick += eventHandler2;
                }
            }
        }
    }
}
