/*
 * Exposes the form's buttons, labels, timers, a panel, a flow layout panel, a checkbox and a
 * progress bar as properties whose setters keep event subscriptions attached to whichever control
 * instance the property currently holds. Each event-bearing setter builds delegates to the form's
 * own handler methods, unsubscribes them from the control being replaced, stores the new control,
 * then subscribes them to it, so the handlers follow the assignment rather than one particular
 * object. Setters lock on the form instance through MethodImplOptions.Synchronized, while getters
 * read the backing field without a lock. Label and progress bar properties only store the value
 * and attach nothing.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic.FileIO;

namespace MiroTro
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Button93 routes Click to Button93_Click and MouseEnter to the lower-case
        /// button93_MouseEnter method, so renaming either method means updating the delegate built
        /// in this setter.
        /// </summary>
        internal virtual Button Button93
        {
            // The getter takes no lock; a read that races a synchronized set still sees either the
            // old or the new control reference, because reference reads are atomic in .NET.
            get { return _Button93; }
            // On an instance member, Synchronized makes the setter hold the lock on this form
            // object for its whole body, so two concurrent assignments cannot interleave their
            // detach and attach steps.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // New delegates are built on every set, yet -= still finds the earlier
                // subscription, because delegate equality compares target and method rather than
                // the delegate object itself.
                EventHandler click = Button93_Click;
                EventHandler enter = button93_MouseEnter;
                // Detaching first stops the outgoing control from invoking this form's handlers.
                // Example: assign button A, then button B; A loses both handlers and B gains them,
                // so clicking A, if it is still on screen, no longer reaches Button93_Click.
                if (_Button93 != null) { _Button93.Click -= click; _Button93.MouseEnter -= enter; }
                _Button93 = value;
                // Attaching after storing means assigning the same button twice ends with exactly
                // one subscription per event, since the detach removes one and the attach adds
                // one; assigning null leaves no handlers wired and the getter returns null.
                if (_Button93 != null) { _Button93.Click += click; _Button93.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button118 follows the same pattern. Every Button property in this file numbered up to
        /// 123 pairs a Click handler with a MouseEnter handler, while the later buttons wire a
        /// single event.
        /// </summary>
        internal virtual Button Button118
        {
            get { return _Button118; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button118_Click;
                EventHandler enter = Button118_MouseEnter;
                // Removing a delegate that is not subscribed does nothing for these control
                // events, so the detach cannot fail even when the outgoing button was never wired.
                if (_Button118 != null) { _Button118.Click -= click; _Button118.MouseEnter -= enter; }
                _Button118 = value;
                if (_Button118 != null) { _Button118.Click += click; _Button118.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button119 wires Button119_Click and Button119_MouseEnter in the same detach, store,
        /// attach order.
        /// </summary>
        internal virtual Button Button119
        {
            get { return _Button119; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button119_Click;
                EventHandler enter = Button119_MouseEnter;
                if (_Button119 != null) { _Button119.Click -= click; _Button119.MouseEnter -= enter; }
                _Button119 = value;
                if (_Button119 != null) { _Button119.Click += click; _Button119.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button120 keeps the same Click plus MouseEnter pairing as its neighbours.
        /// </summary>
        internal virtual Button Button120
        {
            get { return _Button120; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button120_Click;
                EventHandler enter = Button120_MouseEnter;
                if (_Button120 != null) { _Button120.Click -= click; _Button120.MouseEnter -= enter; }
                _Button120 = value;
                if (_Button120 != null) { _Button120.Click += click; _Button120.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button121, like Button122 and Button123, builds and wires MouseEnter before Click; the
        /// two delegates go to different events, so this order changes nothing about when either
        /// handler runs.
        /// </summary>
        internal virtual Button Button121
        {
            get { return _Button121; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler enter = Button121_MouseEnter;
                EventHandler click = Button121_Click;
                // Each event keeps its own invocation list, so detaching MouseEnter first has no
                // effect on the Click subscription removed right after it.
                if (_Button121 != null) { _Button121.MouseEnter -= enter; _Button121.Click -= click; }
                _Button121 = value;
                if (_Button121 != null) { _Button121.MouseEnter += enter; _Button121.Click += click; }
            }
        }

        /// <summary>
        /// Button122 uses the same MouseEnter-first ordering as Button121.
        /// </summary>
        internal virtual Button Button122
        {
            get { return _Button122; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler enter = Button122_MouseEnter;
                EventHandler click = Button122_Click;
                if (_Button122 != null) { _Button122.MouseEnter -= enter; _Button122.Click -= click; }
                _Button122 = value;
                if (_Button122 != null) { _Button122.MouseEnter += enter; _Button122.Click += click; }
            }
        }

        /// <summary>
        /// Button123 closes the run of MouseEnter-first setters.
        /// </summary>
        internal virtual Button Button123
        {
            get { return _Button123; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler enter = Button123_MouseEnter;
                EventHandler click = Button123_Click;
                if (_Button123 != null) { _Button123.MouseEnter -= enter; _Button123.Click -= click; }
                _Button123 = value;
                if (_Button123 != null) { _Button123.MouseEnter += enter; _Button123.Click += click; }
            }
        }

        /// <summary>
        /// Button108 returns to Click-first wiring, which behaves the same as the MouseEnter-first
        /// form.
        /// </summary>
        internal virtual Button Button108
        {
            get { return _Button108; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button108_Click;
                EventHandler enter = Button108_MouseEnter;
                if (_Button108 != null) { _Button108.Click -= click; _Button108.MouseEnter -= enter; }
                _Button108 = value;
                if (_Button108 != null) { _Button108.Click += click; _Button108.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button109 is the other button whose MouseEnter goes to a lower-case method name,
        /// button109_MouseEnter, alongside Button93.
        /// </summary>
        internal virtual Button Button109
        {
            get { return _Button109; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button109_Click;
                EventHandler enter = button109_MouseEnter;
                if (_Button109 != null) { _Button109.Click -= click; _Button109.MouseEnter -= enter; }
                _Button109 = value;
                if (_Button109 != null) { _Button109.Click += click; _Button109.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button110 pairs Button110_Click with Button110_MouseEnter.
        /// </summary>
        internal virtual Button Button110
        {
            get { return _Button110; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button110_Click;
                EventHandler enter = Button110_MouseEnter;
                if (_Button110 != null) { _Button110.Click -= click; _Button110.MouseEnter -= enter; }
                _Button110 = value;
                if (_Button110 != null) { _Button110.Click += click; _Button110.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button111 follows the same two-event pattern.
        /// </summary>
        internal virtual Button Button111
        {
            get { return _Button111; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button111_Click;
                EventHandler enter = Button111_MouseEnter;
                if (_Button111 != null) { _Button111.Click -= click; _Button111.MouseEnter -= enter; }
                _Button111 = value;
                if (_Button111 != null) { _Button111.Click += click; _Button111.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button112 follows the same two-event pattern.
        /// </summary>
        internal virtual Button Button112
        {
            get { return _Button112; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button112_Click;
                EventHandler enter = Button112_MouseEnter;
                if (_Button112 != null) { _Button112.Click -= click; _Button112.MouseEnter -= enter; }
                _Button112 = value;
                if (_Button112 != null) { _Button112.Click += click; _Button112.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button113 follows the same two-event pattern.
        /// </summary>
        internal virtual Button Button113
        {
            get { return _Button113; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button113_Click;
                EventHandler enter = Button113_MouseEnter;
                if (_Button113 != null) { _Button113.Click -= click; _Button113.MouseEnter -= enter; }
                _Button113 = value;
                if (_Button113 != null) { _Button113.Click += click; _Button113.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button114 follows the same two-event pattern.
        /// </summary>
        internal virtual Button Button114
        {
            get { return _Button114; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button114_Click;
                EventHandler enter = Button114_MouseEnter;
                if (_Button114 != null) { _Button114.Click -= click; _Button114.MouseEnter -= enter; }
                _Button114 = value;
                if (_Button114 != null) { _Button114.Click += click; _Button114.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button116 wires Button116_Click and Button116_MouseEnter.
        /// </summary>
        internal virtual Button Button116
        {
            get { return _Button116; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button116_Click;
                EventHandler enter = Button116_MouseEnter;
                if (_Button116 != null) { _Button116.Click -= click; _Button116.MouseEnter -= enter; }
                _Button116 = value;
                if (_Button116 != null) { _Button116.Click += click; _Button116.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button117 wires Button117_Click and Button117_MouseEnter.
        /// </summary>
        internal virtual Button Button117
        {
            get { return _Button117; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button117_Click;
                EventHandler enter = Button117_MouseEnter;
                if (_Button117 != null) { _Button117.Click -= click; _Button117.MouseEnter -= enter; }
                _Button117 = value;
                if (_Button117 != null) { _Button117.Click += click; _Button117.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button103 starts a consecutive run through Button107 with identical Click plus
        /// MouseEnter wiring, each pointing at methods carrying its own number.
        /// </summary>
        internal virtual Button Button103
        {
            get { return _Button103; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button103_Click;
                EventHandler enter = Button103_MouseEnter;
                if (_Button103 != null) { _Button103.Click -= click; _Button103.MouseEnter -= enter; }
                _Button103 = value;
                if (_Button103 != null) { _Button103.Click += click; _Button103.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button104 shares the same shape.
        /// </summary>
        internal virtual Button Button104
        {
            get { return _Button104; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button104_Click;
                EventHandler enter = Button104_MouseEnter;
                if (_Button104 != null) { _Button104.Click -= click; _Button104.MouseEnter -= enter; }
                _Button104 = value;
                if (_Button104 != null) { _Button104.Click += click; _Button104.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button105 shares the same shape.
        /// </summary>
        internal virtual Button Button105
        {
            get { return _Button105; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button105_Click;
                EventHandler enter = Button105_MouseEnter;
                if (_Button105 != null) { _Button105.Click -= click; _Button105.MouseEnter -= enter; }
                _Button105 = value;
                if (_Button105 != null) { _Button105.Click += click; _Button105.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button106 shares the same shape.
        /// </summary>
        internal virtual Button Button106
        {
            get { return _Button106; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button106_Click;
                EventHandler enter = Button106_MouseEnter;
                if (_Button106 != null) { _Button106.Click -= click; _Button106.MouseEnter -= enter; }
                _Button106 = value;
                if (_Button106 != null) { _Button106.Click += click; _Button106.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button107 ends that run.
        /// </summary>
        internal virtual Button Button107
        {
            get { return _Button107; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button107_Click;
                EventHandler enter = Button107_MouseEnter;
                if (_Button107 != null) { _Button107.Click -= click; _Button107.MouseEnter -= enter; }
                _Button107 = value;
                if (_Button107 != null) { _Button107.Click += click; _Button107.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button102 is the last of the two-event buttons in this file.
        /// </summary>
        internal virtual Button Button102
        {
            get { return _Button102; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button102_Click;
                EventHandler enter = Button102_MouseEnter;
                if (_Button102 != null) { _Button102.Click -= click; _Button102.MouseEnter -= enter; }
                _Button102 = value;
                if (_Button102 != null) { _Button102.Click += click; _Button102.MouseEnter += enter; }
            }
        }

        /// <summary>
        /// Button124 carries only a Click subscription, so hovering over it runs no handler of this
        /// form through this property.
        /// </summary>
        internal virtual Button Button124
        {
            get { return _Button124; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button124_Click;
                // The null check skips the unsubscribe on the first assignment, when no button has
                // been stored yet.
                if (_Button124 != null) _Button124.Click -= click;
                _Button124 = value;
                if (_Button124 != null) _Button124.Click += click;
            }
        }

        /// <summary>
        /// Label314 has no events wired; its setter only stores the reference, yet it still takes
        /// the form lock like the others.
        /// </summary>
        internal virtual Label Label314
        {
            get { return _Label314; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label314 = value; }
        }

        /// <summary>
        /// FlowLayoutPanel1 holds five subscriptions: MouseEnter, Click, MouseClick, Scroll and
        /// MouseWheel. One mouse click on the panel raises both Click and MouseClick, so
        /// FlowLayoutPanel1_Click and FlowLayoutPanel1_MouseClick each run for it.
        /// </summary>
        internal virtual FlowLayoutPanel FlowLayoutPanel1
        {
            get { return _FlowLayoutPanel1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler enter = FlowLayoutPanel1_MouseEnter;
                // MouseClick and MouseWheel use MouseEventHandler, so their handlers receive the
                // mouse button, the location and, for the wheel, the delta; Click and MouseEnter
                // receive plain EventArgs.
                MouseEventHandler mouseClick = FlowLayoutPanel1_MouseClick;
                // Scroll uses ScrollEventHandler, whose arguments carry the scroll type, the
                // orientation and the old and new positions.
                ScrollEventHandler scroll = FlowLayoutPanel1_Scroll;
                MouseEventHandler wheel = FlowLayoutPanel1_MouseWheel;
                EventHandler click = FlowLayoutPanel1_Click;
                // All five are removed from the outgoing panel before the swap so none of them
                // keeps calling into the form.
                if (_FlowLayoutPanel1 != null)
                {
                    _FlowLayoutPanel1.MouseEnter -= enter;
                    _FlowLayoutPanel1.MouseClick -= mouseClick;
                    _FlowLayoutPanel1.Scroll -= scroll;
                    _FlowLayoutPanel1.MouseWheel -= wheel;
                    _FlowLayoutPanel1.Click -= click;
                }
                _FlowLayoutPanel1 = value;
                // The attach block mirrors the detach block event for event; adding another event
                // means changing both blocks, or the old panel would keep invoking it.
                if (_FlowLayoutPanel1 != null)
                {
                    _FlowLayoutPanel1.MouseEnter += enter;
                    _FlowLayoutPanel1.MouseClick += mouseClick;
                    _FlowLayoutPanel1.Scroll += scroll;
                    _FlowLayoutPanel1.MouseWheel += wheel;
                    _FlowLayoutPanel1.Click += click;
                }
            }
        }

        /// <summary>
        /// Label288 only stores its value; no events are attached.
        /// </summary>
        internal virtual Label Label288
        {
            get { return _Label288; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label288 = value; }
        }

        /// <summary>
        /// Button125 wires only Click, to Button125_Click.
        /// </summary>
        internal virtual Button Button125
        {
            get { return _Button125; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button125_Click;
                if (_Button125 != null) _Button125.Click -= click;
                _Button125 = value;
                if (_Button125 != null) _Button125.Click += click;
            }
        }

        /// <summary>
        /// With the imports here, Timer is System.Windows.Forms.Timer, so Timer13_Tick runs on the
        /// UI thread. Wiring Tick does not start the timer; it ticks only while it is enabled.
        /// </summary>
        internal virtual Timer Timer13
        {
            get { return _Timer13; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler tick = Timer13_Tick;
                // A replaced timer that is still enabled keeps ticking, but it no longer invokes
                // Timer13_Tick through this subscription.
                if (_Timer13 != null) _Timer13.Tick -= tick;
                _Timer13 = value;
                if (_Timer13 != null) _Timer13.Tick += tick;
            }
        }

        /// <summary>
        /// Label289 only stores its value.
        /// </summary>
        internal virtual Label Label289
        {
            get { return _Label289; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label289 = value; }
        }

        /// <summary>
        /// Timer14 wires its Tick event to Timer14_Tick with the same swap logic as Timer13.
        /// </summary>
        internal virtual Timer Timer14
        {
            get { return _Timer14; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler tick = Timer14_Tick;
                if (_Timer14 != null) _Timer14.Tick -= tick;
                _Timer14 = value;
                if (_Timer14 != null) _Timer14.Tick += tick;
            }
        }

        /// <summary>
        /// Label291 only stores its value.
        /// </summary>
        internal virtual Label Label291
        {
            get { return _Label291; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label291 = value; }
        }

        /// <summary>
        /// Label292 only stores its value.
        /// </summary>
        internal virtual Label Label292
        {
            get { return _Label292; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label292 = value; }
        }

        /// <summary>
        /// Label293 only stores its value.
        /// </summary>
        internal virtual Label Label293
        {
            get { return _Label293; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label293 = value; }
        }

        /// <summary>
        /// Timer15 wires Tick to Timer15_Tick, running on the UI thread like the other timers here.
        /// </summary>
        internal virtual Timer Timer15
        {
            get { return _Timer15; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler tick = Timer15_Tick;
                if (_Timer15 != null) _Timer15.Tick -= tick;
                _Timer15 = value;
                if (_Timer15 != null) _Timer15.Tick += tick;
            }
        }

        /// <summary>
        /// Label294 only stores its value.
        /// </summary>
        internal virtual Label Label294
        {
            get { return _Label294; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label294 = value; }
        }

        /// <summary>
        /// Panel8 subscribes only Click, which goes to Panel8_Click.
        /// </summary>
        internal virtual Panel Panel8
        {
            get { return _Panel8; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Panel8_Click;
                if (_Panel8 != null) _Panel8.Click -= click;
                _Panel8 = value;
                if (_Panel8 != null) _Panel8.Click += click;
            }
        }

        /// <summary>
        /// CheckBox2 wires CheckedChanged, which fires whenever Checked flips, whether the user
        /// toggles it or code sets Checked, so programmatic changes also run
        /// CheckBox2_CheckedChanged.
        /// </summary>
        internal virtual CheckBox CheckBox2
        {
            get { return _CheckBox2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler changed = CheckBox2_CheckedChanged;
                // Unsubscribing from the old checkbox means its later state changes no longer
                // reach this form.
                if (_CheckBox2 != null) _CheckBox2.CheckedChanged -= changed;
                _CheckBox2 = value;
                if (_CheckBox2 != null) _CheckBox2.CheckedChanged += changed;
            }
        }

        /// <summary>
        /// Label295 only stores its value.
        /// </summary>
        internal virtual Label Label295
        {
            get { return _Label295; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label295 = value; }
        }

        /// <summary>
        /// ProgressBar1 has no handlers; the setter only stores the reference.
        /// </summary>
        internal virtual ProgressBar ProgressBar1
        {
            get { return _ProgressBar1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _ProgressBar1 = value; }
        }

        /// <summary>
        /// Button126 wires only Click, to Button126_Click.
        /// </summary>
        internal virtual Button Button126
        {
            get { return _Button126; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button126_Click;
                if (_Button126 != null) _Button126.Click -= click;
                _Button126 = value;
                if (_Button126 != null) _Button126.Click += click;
            }
        }

        /// <summary>
        /// Timer17 wires Tick to Timer17_Tick using the same detach, store, attach order as the
        /// other timers.
        /// </summary>
        internal virtual Timer Timer17
        {
            get { return _Timer17; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler tick = Timer17_Tick;
                if (_Timer17 != null) _Timer17.Tick -= tick;
                _Timer17 = value;
                if (_Timer17 != null) _Timer17.Tick += tick;
            }
        }

        /// <summary>
        /// Button127 wires only Click, to Button127_Click.
        /// </summary>
        internal virtual Button Button127
        {
            get { return _Button127; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button127_Click;
                if (_Button127 != null) _Button127.Click -= click;
                _Button127 = value;
                if (_Button127 != null) _Button127.Click += click;
            }
        }

        /// <summary>
        /// Label296 reacts to clicks through Label296_Click, one of the two labels in this file
        /// that carry a handler.
        /// </summary>
        internal virtual Label Label296
        {
            get { return _Label296; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Label296_Click;
                if (_Label296 != null) _Label296.Click -= click;
                _Label296 = value;
                if (_Label296 != null) _Label296.Click += click;
            }
        }

        /// <summary>
        /// Label297 reacts to clicks through Label297_Click, the same way as Label296.
        /// </summary>
        internal virtual Label Label297
        {
            get { return _Label297; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Label297_Click;
                if (_Label297 != null) _Label297.Click -= click;
                _Label297 = value;
                if (_Label297 != null) _Label297.Click += click;
            }
        }

        /// <summary>
        /// Button128 wires only Click, to Button128_Click.
        /// </summary>
        internal virtual Button Button128
        {
            get { return _Button128; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button128_Click;
                if (_Button128 != null) _Button128.Click -= click;
                _Button128 = value;
                if (_Button128 != null) _Button128.Click += click;
            }
        }

        /// <summary>
        /// Button129 is the only button here that subscribes MouseDown rather than Click. Its
        /// handler therefore runs when a mouse button is pressed rather than released, for any
        /// mouse button, and receives MouseEventArgs with the button and position.
        /// </summary>
        internal virtual Button Button129
        {
            get { return _Button129; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler down = Button129_MouseDown;
                if (_Button129 != null) _Button129.MouseDown -= down;
                _Button129 = value;
                if (_Button129 != null) _Button129.MouseDown += down;
            }
        }

        /// <summary>
        /// Button130 wires only Click, to Button130_Click.
        /// </summary>
        internal virtual Button Button130
        {
            get { return _Button130; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler click = Button130_Click;
                if (_Button130 != null) _Button130.Click -= click;
                _Button130 = value;
                if (_Button130 != null) _Button130.Click += click;
            }
        }

        /// <summary>
        /// Label287 only stores its value and, like the other plain labels, attaches no events.
        /// </summary>
        internal virtual Label Label287
        {
            get { return _Label287; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Label287 = value; }
        }
    }
}
