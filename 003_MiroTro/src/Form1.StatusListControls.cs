/*
 * Holds a set of the form's labels, group boxes and picture boxes behind properties whose setters
 * move one fixed handler from the control previously stored to the control newly assigned. Each
 * property pairs a backing field with a handler named after it (…_Click for labels and picture
 * boxes, …_MouseClick for group boxes). Every setter runs the same three steps in order: detach
 * the handler from the old control, overwrite the field, then attach the handler to whatever the
 * field now holds. Click wiring therefore follows the field rather than any particular control
 * instance. Setters are synchronized on the form instance, while getters read the field without
 * taking a lock.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.CodeDom.Compiler;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace MiroTro
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Reading returns the stored label, or null while nothing has been assigned. Assigning
        /// through this setter is how Label149_Click gets subscribed; writing _Label149 directly
        /// skips the subscription and leaves the old label still wired.
        /// </summary>
        internal virtual Label Label149
        {
            get
            {
                return _Label149;
            }
            // Synchronized on an instance member locks on the form object itself, so on one form
            // no two setters in this class run their detach-store-attach sequence at the same
            // time. The getter above takes no lock and can read the field while a setter is
            // between steps.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate is built on each call. The removal below still matches the one
                // added by an earlier call, because delegates compare equal when they share the
                // same target object and method.
                EventHandler value2 = Label149_Click;
                Label label = _Label149;
                // On the first assignment the field is still null, so there is nothing to detach;
                // this check keeps the -= from running against a null reference.
                if (label != null)
                {
                    // Detaching has to happen before the field is overwritten: once _Label149
                    // holds the new label, the old one is no longer reachable here and would keep
                    // invoking Label149_Click.
                    label.Click -= value2;
                }
                _Label149 = value;
                // The field is read back instead of using value directly, so the control that
                // receives the handler is exactly the one the field now holds.
                label = _Label149;
                if (label != null)
                {
                    // Assigning the same label twice still leaves one subscription. The first call
                    // adds the handler (count 1); the second removes it (count 0) and adds it
                    // again (count 1). Assigning null detaches the old label and attaches nothing.
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label150 repeats the Label149 swap with Label150_Click. Replacing the label moves click
        /// handling to the new instance, and the replaced label stops calling the handler.
        /// </summary>
        internal virtual Label Label150
        {
            get
            {
                return _Label150;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label150_Click;
                Label label = _Label150;
                if (label != null)
                {
                    // Removing a handler that is not currently subscribed does nothing, so this
                    // step is harmless even when the old label was never wired through this
                    // property.
                    label.Click -= value2;
                }
                _Label150 = value;
                label = _Label150;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Group boxes hook MouseClick rather than Click, so GroupBox23_MouseClick receives a
        /// MouseEventArgs carrying the mouse button and cursor position instead of a plain
        /// EventArgs.
        /// </summary>
        internal virtual GroupBox GroupBox23
        {
            get
            {
                return _GroupBox23;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The delegate type must be MouseEventHandler to match the MouseClick event's
                // signature; the label and picture box properties use EventHandler because they
                // subscribe to Click.
                MouseEventHandler value2 = GroupBox23_MouseClick;
                GroupBox groupBox = _GroupBox23;
                if (groupBox != null)
                {
                    // The unsubscribe runs against the group box captured before the assignment,
                    // which is the only reference to it left once the field changes.
                    groupBox.MouseClick -= value2;
                }
                _GroupBox23 = value;
                groupBox = _GroupBox23;
                if (groupBox != null)
                {
                    // After this, a mouse click on the new group box reaches GroupBox23_MouseClick
                    // once. The old group box, if there was one, no longer reaches it.
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox25 wires PictureBox25_Click through the same swap. A null assignment clears
        /// the field and leaves the previous picture box unsubscribed.
        /// </summary>
        internal virtual PictureBox PictureBox25
        {
            get
            {
                return _PictureBox25;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox25_Click;
                // Keeping the old picture box in a local is what lets the handler be removed from
                // it after _PictureBox25 has been replaced.
                PictureBox pictureBox = _PictureBox25;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox25 = value;
                pictureBox = _PictureBox25;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label147 keeps Label147_Click attached to whichever label the field holds. Because each
        /// assignment removes before it adds, repeated assignments never stack duplicate handlers
        /// on one label.
        /// </summary>
        internal virtual Label Label147
        {
            get
            {
                return _Label147;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label147_Click;
                Label label = _Label147;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label147 = value;
                label = _Label147;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label148 swaps Label148_Click between the old and new label under the same lock on the
        /// form instance that every setter here shares.
        /// </summary>
        internal virtual Label Label148
        {
            get
            {
                return _Label148;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label148_Click;
                Label label = _Label148;
                if (label != null)
                {
                    label.Click -= value2;
                }
                // Between this store and the attach below, the new label is already in the field
                // but not yet subscribed. An unlocked read through the getter in that window sees
                // a label that does not yet raise Label148_Click.
                _Label148 = value;
                label = _Label148;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox22 subscribes GroupBox22_MouseClick to MouseClick. The handler moves with the
        /// field exactly as it does for the other group boxes.
        /// </summary>
        internal virtual GroupBox GroupBox22
        {
            get
            {
                return _GroupBox22;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox22_MouseClick;
                GroupBox groupBox = _GroupBox22;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox22 = value;
                groupBox = _GroupBox22;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox24 moves PictureBox24_Click from the previous picture box to the new one; with
        /// no previous picture box, only the attach step runs.
        /// </summary>
        internal virtual PictureBox PictureBox24
        {
            get
            {
                return _PictureBox24;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox24_Click;
                PictureBox pictureBox = _PictureBox24;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox24 = value;
                pictureBox = _PictureBox24;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label145 attaches Label145_Click to the stored label. The getter hands out the same
        /// instance the handler is attached to, since both read _Label145.
        /// </summary>
        internal virtual Label Label145
        {
            get
            {
                return _Label145;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label145_Click;
                Label label = _Label145;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label145 = value;
                label = _Label145;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label146 follows the same detach, store and attach order with Label146_Click; reversing
        /// the first two steps would leave the replaced label still subscribed.
        /// </summary>
        internal virtual Label Label146
        {
            get
            {
                return _Label146;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label146_Click;
                Label label = _Label146;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label146 = value;
                label = _Label146;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox20 routes MouseClick from the stored group box to GroupBox20_MouseClick. A mouse
        /// click on a child control inside the box does not reach this subscription unless that
        /// child forwards it.
        /// </summary>
        internal virtual GroupBox GroupBox20
        {
            get
            {
                return _GroupBox20;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox20_MouseClick;
                GroupBox groupBox = _GroupBox20;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox20 = value;
                groupBox = _GroupBox20;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox22 keeps PictureBox22_Click subscribed on exactly one picture box at a time:
        /// the one currently in _PictureBox22.
        /// </summary>
        internal virtual PictureBox PictureBox22
        {
            get
            {
                return _PictureBox22;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox22_Click;
                PictureBox pictureBox = _PictureBox22;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox22 = value;
                pictureBox = _PictureBox22;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label141 wires Label141_Click. Clearing the property with null is how to stop the
        /// current label from calling that handler without removing the label itself.
        /// </summary>
        internal virtual Label Label141
        {
            get
            {
                return _Label141;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label141_Click;
                Label label = _Label141;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label141 = value;
                label = _Label141;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label142 swaps Label142_Click between labels. The delegate is bound to this form
        /// instance, so the handler runs against this form's state whichever label raised it.
        /// </summary>
        internal virtual Label Label142
        {
            get
            {
                return _Label142;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label142_Click;
                Label label = _Label142;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label142 = value;
                label = _Label142;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox19 hooks GroupBox19_MouseClick to the group box's MouseClick. Both the removal
        /// and the addition use a MouseEventHandler bound to this form.
        /// </summary>
        internal virtual GroupBox GroupBox19
        {
            get
            {
                return _GroupBox19;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox19_MouseClick;
                GroupBox groupBox = _GroupBox19;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox19 = value;
                groupBox = _GroupBox19;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox21 moves PictureBox21_Click along with the field. Reassigning the picture box
        /// already stored leaves it with a single subscription.
        /// </summary>
        internal virtual PictureBox PictureBox21
        {
            get
            {
                return _PictureBox21;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox21_Click;
                PictureBox pictureBox = _PictureBox21;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox21 = value;
                pictureBox = _PictureBox21;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label139 keeps Label139_Click on the label in _Label139. The getter returns null until
        /// the first assignment, so callers reading it early must allow for that.
        /// </summary>
        internal virtual Label Label139
        {
            get
            {
                return _Label139;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label139_Click;
                Label label = _Label139;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label139 = value;
                label = _Label139;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label140 attaches Label140_Click. Concurrent assignments from two threads are serialized
        /// by the instance lock, so the field ends up holding the later one, with the handler on it
        /// alone.
        /// </summary>
        internal virtual Label Label140
        {
            get
            {
                return _Label140;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label140_Click;
                Label label = _Label140;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label140 = value;
                label = _Label140;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox18 wires GroupBox18_MouseClick. Because the setter re-reads the field after
        /// storing, the new group box receives the handler even when value was null-checked by no
        /// one.
        /// </summary>
        internal virtual GroupBox GroupBox18
        {
            get
            {
                return _GroupBox18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox18_MouseClick;
                GroupBox groupBox = _GroupBox18;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox18 = value;
                groupBox = _GroupBox18;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox20 carries PictureBox20_Click from the previous picture box to the one
        /// assigned. Null on either side simply skips the matching step.
        /// </summary>
        internal virtual PictureBox PictureBox20
        {
            get
            {
                return _PictureBox20;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox20_Click;
                PictureBox pictureBox = _PictureBox20;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox20 = value;
                pictureBox = _PictureBox20;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label137 swaps Label137_Click. The label's Click fires for mouse clicks and also for
        /// other activations the control raises as Click, and all of them reach the handler.
        /// </summary>
        internal virtual Label Label137
        {
            get
            {
                return _Label137;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label137_Click;
                Label label = _Label137;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label137 = value;
                label = _Label137;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label138 keeps Label138_Click on the current label and removes it from the replaced one
        /// before the field changes.
        /// </summary>
        internal virtual Label Label138
        {
            get
            {
                return _Label138;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label138_Click;
                Label label = _Label138;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label138 = value;
                label = _Label138;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox17 attaches GroupBox17_MouseClick. MouseClick on a group box is raised only for
        /// clicks inside its own client area, not for clicks on its children.
        /// </summary>
        internal virtual GroupBox GroupBox17
        {
            get
            {
                return _GroupBox17;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox17_MouseClick;
                GroupBox groupBox = _GroupBox17;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox17 = value;
                groupBox = _GroupBox17;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox19 wires PictureBox19_Click. Assigning a different picture box twice in a row
        /// leaves only the second one subscribed.
        /// </summary>
        internal virtual PictureBox PictureBox19
        {
            get
            {
                return _PictureBox19;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox19_Click;
                PictureBox pictureBox = _PictureBox19;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox19 = value;
                pictureBox = _PictureBox19;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label135 moves Label135_Click with the field. The old label stays usable after
        /// replacement; it just no longer calls this handler.
        /// </summary>
        internal virtual Label Label135
        {
            get
            {
                return _Label135;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label135_Click;
                Label label = _Label135;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label135 = value;
                label = _Label135;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label136 keeps Label136_Click attached to exactly one label. A label assigned to two of
        /// these properties would carry both of their handlers.
        /// </summary>
        internal virtual Label Label136
        {
            get
            {
                return _Label136;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label136_Click;
                Label label = _Label136;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label136 = value;
                label = _Label136;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox16 subscribes GroupBox16_MouseClick. The remove-then-add order means a
        /// reassignment of the same box has no net effect on its subscriptions.
        /// </summary>
        internal virtual GroupBox GroupBox16
        {
            get
            {
                return _GroupBox16;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox16_MouseClick;
                GroupBox groupBox = _GroupBox16;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox16 = value;
                groupBox = _GroupBox16;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox18 moves PictureBox18_Click. The lock is held for the whole three-step
        /// sequence, so another setter on this form cannot run between the detach and the attach.
        /// </summary>
        internal virtual PictureBox PictureBox18
        {
            get
            {
                return _PictureBox18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox18_Click;
                PictureBox pictureBox = _PictureBox18;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox18 = value;
                pictureBox = _PictureBox18;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label133 wires Label133_Click. If nothing has ever been assigned, the getter returns
        /// null and no label raises the handler.
        /// </summary>
        internal virtual Label Label133
        {
            get
            {
                return _Label133;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label133_Click;
                Label label = _Label133;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label133 = value;
                label = _Label133;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label134 swaps Label134_Click from the previous label to the new one; a null value ends
        /// with no label subscribed.
        /// </summary>
        internal virtual Label Label134
        {
            get
            {
                return _Label134;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label134_Click;
                Label label = _Label134;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label134 = value;
                label = _Label134;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox15 hooks GroupBox15_MouseClick to MouseClick, so the handler can tell left from
        /// right clicks through the event arguments.
        /// </summary>
        internal virtual GroupBox GroupBox15
        {
            get
            {
                return _GroupBox15;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox15_MouseClick;
                GroupBox groupBox = _GroupBox15;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox15 = value;
                groupBox = _GroupBox15;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox17 keeps PictureBox17_Click on the picture box held in _PictureBox17, removing
        /// it from the one held before.
        /// </summary>
        internal virtual PictureBox PictureBox17
        {
            get
            {
                return _PictureBox17;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox17_Click;
                PictureBox pictureBox = _PictureBox17;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox17 = value;
                pictureBox = _PictureBox17;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label131 moves Label131_Click along with the field, in the same order as every other
        /// property here.
        /// </summary>
        internal virtual Label Label131
        {
            get
            {
                return _Label131;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label131_Click;
                Label label = _Label131;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label131 = value;
                label = _Label131;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label132 attaches Label132_Click. Because removal matches on target and method, it
        /// detaches even a delegate that was added by an earlier call to this setter.
        /// </summary>
        internal virtual Label Label132
        {
            get
            {
                return _Label132;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label132_Click;
                Label label = _Label132;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label132 = value;
                label = _Label132;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox12 wires GroupBox12_MouseClick. The box assigned here is the one that raises it;
        /// the previously stored box is detached first.
        /// </summary>
        internal virtual GroupBox GroupBox12
        {
            get
            {
                return _GroupBox12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox12_MouseClick;
                GroupBox groupBox = _GroupBox12;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox12 = value;
                groupBox = _GroupBox12;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox14 moves PictureBox14_Click between picture boxes, and both the old and the
        /// new one may be null.
        /// </summary>
        internal virtual PictureBox PictureBox14
        {
            get
            {
                return _PictureBox14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox14_Click;
                PictureBox pictureBox = _PictureBox14;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox14 = value;
                pictureBox = _PictureBox14;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label124 keeps Label124_Click on the current label. Two quick reassignments A then B end
        /// with only B subscribed.
        /// </summary>
        internal virtual Label Label124
        {
            get
            {
                return _Label124;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label124_Click;
                Label label = _Label124;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label124 = value;
                label = _Label124;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label125 swaps Label125_Click using the same null-guarded detach and attach.
        /// </summary>
        internal virtual Label Label125
        {
            get
            {
                return _Label125;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label125_Click;
                Label label = _Label125;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label125 = value;
                label = _Label125;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox11 subscribes GroupBox11_MouseClick, passing mouse details that a Click
        /// subscription would not carry.
        /// </summary>
        internal virtual GroupBox GroupBox11
        {
            get
            {
                return _GroupBox11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox11_MouseClick;
                GroupBox groupBox = _GroupBox11;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox11 = value;
                groupBox = _GroupBox11;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox13 moves PictureBox13_Click with the field; the old picture box loses it
        /// before the new one gains it.
        /// </summary>
        internal virtual PictureBox PictureBox13
        {
            get
            {
                return _PictureBox13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox13_Click;
                PictureBox pictureBox = _PictureBox13;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox13 = value;
                pictureBox = _PictureBox13;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label122 wires Label122_Click to whichever label the property was last given.
        /// </summary>
        internal virtual Label Label122
        {
            get
            {
                return _Label122;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label122_Click;
                Label label = _Label122;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label122 = value;
                label = _Label122;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label123 attaches Label123_Click. Setting it to the label it already holds leaves one
        /// handler, not two.
        /// </summary>
        internal virtual Label Label123
        {
            get
            {
                return _Label123;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label123_Click;
                Label label = _Label123;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label123 = value;
                label = _Label123;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox10 hooks GroupBox10_MouseClick through the same detach-store-attach sequence,
        /// under the form-wide lock.
        /// </summary>
        internal virtual GroupBox GroupBox10
        {
            get
            {
                return _GroupBox10;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox10_MouseClick;
                GroupBox groupBox = _GroupBox10;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox10 = value;
                groupBox = _GroupBox10;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox12 keeps PictureBox12_Click attached only to the picture box in _PictureBox12.
        /// </summary>
        internal virtual PictureBox PictureBox12
        {
            get
            {
                return _PictureBox12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox12_Click;
                PictureBox pictureBox = _PictureBox12;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox12 = value;
                pictureBox = _PictureBox12;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label120 moves Label120_Click from the replaced label to the new one; null clears the
        /// subscription entirely.
        /// </summary>
        internal virtual Label Label120
        {
            get
            {
                return _Label120;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label120_Click;
                Label label = _Label120;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label120 = value;
                label = _Label120;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label121 wires Label121_Click. Reading the property returns the same label that the
        /// handler is attached to.
        /// </summary>
        internal virtual Label Label121
        {
            get
            {
                return _Label121;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label121_Click;
                Label label = _Label121;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label121 = value;
                label = _Label121;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox9 subscribes GroupBox9_MouseClick to the stored group box's MouseClick and drops
        /// it from the previous box.
        /// </summary>
        internal virtual GroupBox GroupBox9
        {
            get
            {
                return _GroupBox9;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value2 = GroupBox9_MouseClick;
                GroupBox groupBox = _GroupBox9;
                if (groupBox != null)
                {
                    groupBox.MouseClick -= value2;
                }
                _GroupBox9 = value;
                groupBox = _GroupBox9;
                if (groupBox != null)
                {
                    groupBox.MouseClick += value2;
                }
            }
        }

        /// <summary>
        /// PictureBox11 moves PictureBox11_Click between picture boxes, guarding each side against
        /// null.
        /// </summary>
        internal virtual PictureBox PictureBox11
        {
            get
            {
                return _PictureBox11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = PictureBox11_Click;
                PictureBox pictureBox = _PictureBox11;
                if (pictureBox != null)
                {
                    pictureBox.Click -= value2;
                }
                _PictureBox11 = value;
                pictureBox = _PictureBox11;
                if (pictureBox != null)
                {
                    pictureBox.Click += value2;
                }
            }
        }

        /// <summary>
        /// Label118 keeps Label118_Click on the label in _Label118. As with every property above,
        /// the handler is removed from the old label before the new one is stored.
        /// </summary>
        internal virtual Label Label118
        {
            get
            {
                return _Label118;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = Label118_Click;
                Label label = _Label118;
                if (label != null)
                {
                    label.Click -= value2;
                }
                _Label118 = value;
                label = _Label118;
                if (label != null)
                {
                    label.Click += value2;
                }
            }
        }
    }
}
