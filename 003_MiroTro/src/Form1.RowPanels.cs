/*
 * Exposes a group of the form's panels, labels, picture boxes and one button as properties whose
 * setters move the form's event handlers from the previously stored control to the newly assigned
 * one. Reads return the backing field directly, while writes run under a lock on the form instance
 * because of the Synchronized attribute. Each wiring setter unsubscribes its two handlers from the
 * old control, stores the new value, and then subscribes them again if the new value is not null.
 * As a result, a control that is replaced or cleared stops raising those events into the form.
 * PictureBox41 is the one property here whose setter only stores the value.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using MiroTro.My;

namespace MiroTro
{
	public partial class Form1 : Form
	{
		/// <summary>
		/// Panel24 opens a run of panels, Panel24 through Panel37, each followed in this file by a
		/// label from Label330 through Label343. Every one of them wires MouseEnter and DoubleClick
		/// the same way, so the notes on Panel24's steps apply to the matching lines in the rest.
		/// </summary>
		internal virtual Panel Panel24
		{
			// The getter takes no lock and does no null check, so it returns null until the first
			// assignment and can read the field while another thread is inside the setter.
			get => _Panel24;
			// Synchronized on an instance member locks the form object for the whole setter, so
			// two concurrent assignments cannot interleave their detach and attach steps.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The delegates are created anew on every set. Removal still finds the earlier
				// subscription because delegate equality compares the target instance and the
				// method, so a fresh delegate for Panel24_MouseEnter on this form matches the one
				// added before.
				EventHandler value2 = Panel24_MouseEnter;
				EventHandler value3 = Panel24_DoubleClick;
				// This check covers the first assignment and any earlier assignment of null;
				// without it the -= calls would throw a NullReferenceException on the empty field.
				if (_Panel24 != null)
				{
					_Panel24.MouseEnter -= value2;
					_Panel24.DoubleClick -= value3;
				}
				// The field is overwritten only after the old control has been unsubscribed.
				// Reversing the order would drop the only reference to the old panel while its
				// handlers were still attached to it.
				_Panel24 = value;
				// Assigning null stops here and leaves no handlers attached. Assigning the same
				// panel again detaches and then reattaches it, so each handler stays subscribed
				// once rather than twice.
				if (_Panel24 != null)
				{
					_Panel24.MouseEnter += value2;
					_Panel24.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label330 is the label paired with Panel24 and runs the same unsubscribe, store,
		/// subscribe sequence under the form lock.
		/// </summary>
		internal virtual Label Label330
		{
			get => _Label330;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The MouseEnter handler name begins with a lowercase letter while the DoubleClick
				// handler begins with uppercase. C# names are case-sensitive, so any rename must
				// keep each reference matched to its method.
				EventHandler value2 = label330_MouseEnter;
				EventHandler value3 = Label330_DoubleClick;
				if (_Label330 != null)
				{
					_Label330.MouseEnter -= value2;
					_Label330.DoubleClick -= value3;
				}
				_Label330 = value;
				if (_Label330 != null)
				{
					_Label330.MouseEnter += value2;
					_Label330.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel25 follows the Panel24 sequence, with its own pair of handlers.
		/// </summary>
		internal virtual Panel Panel25
		{
			get => _Panel25;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel25_MouseEnter;
				EventHandler value3 = Panel25_DoubleClick;
				if (_Panel25 != null)
				{
					_Panel25.MouseEnter -= value2;
					_Panel25.DoubleClick -= value3;
				}
				_Panel25 = value;
				if (_Panel25 != null)
				{
					_Panel25.MouseEnter += value2;
					_Panel25.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label331 uses a lowercase-led MouseEnter handler and an uppercase-led DoubleClick
		/// handler, like Label330.
		/// </summary>
		internal virtual Label Label331
		{
			get => _Label331;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label331_MouseEnter;
				EventHandler value3 = Label331_DoubleClick;
				if (_Label331 != null)
				{
					_Label331.MouseEnter -= value2;
					_Label331.DoubleClick -= value3;
				}
				_Label331 = value;
				if (_Label331 != null)
				{
					_Label331.MouseEnter += value2;
					_Label331.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel26 repeats the detach, store, attach order; replacing it with null leaves both of
		/// its handlers unsubscribed.
		/// </summary>
		internal virtual Panel Panel26
		{
			get => _Panel26;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel26_MouseEnter;
				EventHandler value3 = Panel26_DoubleClick;
				if (_Panel26 != null)
				{
					_Panel26.MouseEnter -= value2;
					_Panel26.DoubleClick -= value3;
				}
				_Panel26 = value;
				if (_Panel26 != null)
				{
					_Panel26.MouseEnter += value2;
					_Panel26.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label332 pairs with Panel26 and mixes handler-name casing in the same way as the other
		/// labels in this run.
		/// </summary>
		internal virtual Label Label332
		{
			get => _Label332;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label332_MouseEnter;
				EventHandler value3 = Label332_DoubleClick;
				if (_Label332 != null)
				{
					_Label332.MouseEnter -= value2;
					_Label332.DoubleClick -= value3;
				}
				_Label332 = value;
				if (_Label332 != null)
				{
					_Label332.MouseEnter += value2;
					_Label332.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel27 wires MouseEnter and DoubleClick to Panel27-specific handlers, so each panel's
		/// events reach a separate method.
		/// </summary>
		internal virtual Panel Panel27
		{
			get => _Panel27;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel27_MouseEnter;
				EventHandler value3 = Panel27_DoubleClick;
				if (_Panel27 != null)
				{
					_Panel27.MouseEnter -= value2;
					_Panel27.DoubleClick -= value3;
				}
				_Panel27 = value;
				if (_Panel27 != null)
				{
					_Panel27.MouseEnter += value2;
					_Panel27.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label333 keeps the same rule: old handlers come off before the field changes.
		/// </summary>
		internal virtual Label Label333
		{
			get => _Label333;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label333_MouseEnter;
				EventHandler value3 = Label333_DoubleClick;
				if (_Label333 != null)
				{
					_Label333.MouseEnter -= value2;
					_Label333.DoubleClick -= value3;
				}
				_Label333 = value;
				if (_Label333 != null)
				{
					_Label333.MouseEnter += value2;
					_Label333.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel28 matches the pattern; a repeated assignment of the same instance leaves exactly
		/// one subscription per event.
		/// </summary>
		internal virtual Panel Panel28
		{
			get => _Panel28;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel28_MouseEnter;
				EventHandler value3 = Panel28_DoubleClick;
				if (_Panel28 != null)
				{
					_Panel28.MouseEnter -= value2;
					_Panel28.DoubleClick -= value3;
				}
				_Panel28 = value;
				if (_Panel28 != null)
				{
					_Panel28.MouseEnter += value2;
					_Panel28.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label334 wires the lowercase-led label334_MouseEnter and the uppercase-led
		/// Label334_DoubleClick.
		/// </summary>
		internal virtual Label Label334
		{
			get => _Label334;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label334_MouseEnter;
				EventHandler value3 = Label334_DoubleClick;
				if (_Label334 != null)
				{
					_Label334.MouseEnter -= value2;
					_Label334.DoubleClick -= value3;
				}
				_Label334 = value;
				if (_Label334 != null)
				{
					_Label334.MouseEnter += value2;
					_Label334.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel29 follows the shared sequence under the form-instance lock.
		/// </summary>
		internal virtual Panel Panel29
		{
			get => _Panel29;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel29_MouseEnter;
				EventHandler value3 = Panel29_DoubleClick;
				if (_Panel29 != null)
				{
					_Panel29.MouseEnter -= value2;
					_Panel29.DoubleClick -= value3;
				}
				_Panel29 = value;
				if (_Panel29 != null)
				{
					_Panel29.MouseEnter += value2;
					_Panel29.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label335 pairs with Panel29 and is wired identically to the other labels in the run.
		/// </summary>
		internal virtual Label Label335
		{
			get => _Label335;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label335_MouseEnter;
				EventHandler value3 = Label335_DoubleClick;
				if (_Label335 != null)
				{
					_Label335.MouseEnter -= value2;
					_Label335.DoubleClick -= value3;
				}
				_Label335 = value;
				if (_Label335 != null)
				{
					_Label335.MouseEnter += value2;
					_Label335.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel30's setter qualifies its members with this, but it touches the same field and
		/// handler methods as an unqualified setter would, so its behaviour matches Panel24's.
		/// </summary>
		internal virtual Panel Panel30
		{
			get => _Panel30;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Both delegates bind to this form instance, which is what lets the later -= find
				// the delegates added by an earlier assignment.
				EventHandler value2 = this.Panel30_MouseEnter;
				EventHandler value3 = this.Panel30_DoubleClick;
				if (this._Panel30 != null)
				{
					this._Panel30.MouseEnter -= value2;
					this._Panel30.DoubleClick -= value3;
				}
				this._Panel30 = value;
				if (this._Panel30 != null)
				{
					this._Panel30.MouseEnter += value2;
					this._Panel30.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label336 returns to the unqualified form of the same sequence.
		/// </summary>
		internal virtual Label Label336
		{
			get => _Label336;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label336_MouseEnter;
				EventHandler value3 = Label336_DoubleClick;
				if (_Label336 != null)
				{
					_Label336.MouseEnter -= value2;
					_Label336.DoubleClick -= value3;
				}
				_Label336 = value;
				if (_Label336 != null)
				{
					_Label336.MouseEnter += value2;
					_Label336.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel31 repeats the pattern with its own handlers.
		/// </summary>
		internal virtual Panel Panel31
		{
			get => _Panel31;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel31_MouseEnter;
				EventHandler value3 = Panel31_DoubleClick;
				if (_Panel31 != null)
				{
					_Panel31.MouseEnter -= value2;
					_Panel31.DoubleClick -= value3;
				}
				_Panel31 = value;
				if (_Panel31 != null)
				{
					_Panel31.MouseEnter += value2;
					_Panel31.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label337 follows the label pattern, including the mixed casing of its handler names.
		/// </summary>
		internal virtual Label Label337
		{
			get => _Label337;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label337_MouseEnter;
				EventHandler value3 = Label337_DoubleClick;
				if (_Label337 != null)
				{
					_Label337.MouseEnter -= value2;
					_Label337.DoubleClick -= value3;
				}
				_Label337 = value;
				if (_Label337 != null)
				{
					_Label337.MouseEnter += value2;
					_Label337.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel32 detaches from the old panel before storing the new one, like the rest of the
		/// run.
		/// </summary>
		internal virtual Panel Panel32
		{
			get => _Panel32;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel32_MouseEnter;
				EventHandler value3 = Panel32_DoubleClick;
				if (_Panel32 != null)
				{
					_Panel32.MouseEnter -= value2;
					_Panel32.DoubleClick -= value3;
				}
				_Panel32 = value;
				if (_Panel32 != null)
				{
					_Panel32.MouseEnter += value2;
					_Panel32.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label338 pairs with Panel32.
		/// </summary>
		internal virtual Label Label338
		{
			get => _Label338;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label338_MouseEnter;
				EventHandler value3 = Label338_DoubleClick;
				if (_Label338 != null)
				{
					_Label338.MouseEnter -= value2;
					_Label338.DoubleClick -= value3;
				}
				_Label338 = value;
				if (_Label338 != null)
				{
					_Label338.MouseEnter += value2;
					_Label338.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel33 follows the same sequence.
		/// </summary>
		internal virtual Panel Panel33
		{
			get => _Panel33;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel33_MouseEnter;
				EventHandler value3 = Panel33_DoubleClick;
				if (_Panel33 != null)
				{
					_Panel33.MouseEnter -= value2;
					_Panel33.DoubleClick -= value3;
				}
				_Panel33 = value;
				if (_Panel33 != null)
				{
					_Panel33.MouseEnter += value2;
					_Panel33.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label339 pairs with Panel33 and uses the same two events.
		/// </summary>
		internal virtual Label Label339
		{
			get => _Label339;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label339_MouseEnter;
				EventHandler value3 = Label339_DoubleClick;
				if (_Label339 != null)
				{
					_Label339.MouseEnter -= value2;
					_Label339.DoubleClick -= value3;
				}
				_Label339 = value;
				if (_Label339 != null)
				{
					_Label339.MouseEnter += value2;
					_Label339.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel34 uses the shared wiring; a null assignment clears the field and leaves nothing
		/// subscribed.
		/// </summary>
		internal virtual Panel Panel34
		{
			get => _Panel34;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel34_MouseEnter;
				EventHandler value3 = Panel34_DoubleClick;
				if (_Panel34 != null)
				{
					_Panel34.MouseEnter -= value2;
					_Panel34.DoubleClick -= value3;
				}
				_Panel34 = value;
				if (_Panel34 != null)
				{
					_Panel34.MouseEnter += value2;
					_Panel34.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label340 pairs with Panel34.
		/// </summary>
		internal virtual Label Label340
		{
			get => _Label340;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label340_MouseEnter;
				EventHandler value3 = Label340_DoubleClick;
				if (_Label340 != null)
				{
					_Label340.MouseEnter -= value2;
					_Label340.DoubleClick -= value3;
				}
				_Label340 = value;
				if (_Label340 != null)
				{
					_Label340.MouseEnter += value2;
					_Label340.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel35 follows the same detach, store, attach order.
		/// </summary>
		internal virtual Panel Panel35
		{
			get => _Panel35;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel35_MouseEnter;
				EventHandler value3 = Panel35_DoubleClick;
				if (_Panel35 != null)
				{
					_Panel35.MouseEnter -= value2;
					_Panel35.DoubleClick -= value3;
				}
				_Panel35 = value;
				if (_Panel35 != null)
				{
					_Panel35.MouseEnter += value2;
					_Panel35.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label341 pairs with Panel35.
		/// </summary>
		internal virtual Label Label341
		{
			get => _Label341;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label341_MouseEnter;
				EventHandler value3 = Label341_DoubleClick;
				if (_Label341 != null)
				{
					_Label341.MouseEnter -= value2;
					_Label341.DoubleClick -= value3;
				}
				_Label341 = value;
				if (_Label341 != null)
				{
					_Label341.MouseEnter += value2;
					_Label341.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel36 repeats the sequence with Panel36 handlers.
		/// </summary>
		internal virtual Panel Panel36
		{
			get => _Panel36;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel36_MouseEnter;
				EventHandler value3 = Panel36_DoubleClick;
				if (_Panel36 != null)
				{
					_Panel36.MouseEnter -= value2;
					_Panel36.DoubleClick -= value3;
				}
				_Panel36 = value;
				if (_Panel36 != null)
				{
					_Panel36.MouseEnter += value2;
					_Panel36.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label342 pairs with Panel36.
		/// </summary>
		internal virtual Label Label342
		{
			get => _Label342;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label342_MouseEnter;
				EventHandler value3 = Label342_DoubleClick;
				if (_Label342 != null)
				{
					_Label342.MouseEnter -= value2;
					_Label342.DoubleClick -= value3;
				}
				_Label342 = value;
				if (_Label342 != null)
				{
					_Label342.MouseEnter += value2;
					_Label342.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Panel37 is the last panel in the run and is wired like Panel24.
		/// </summary>
		internal virtual Panel Panel37
		{
			get => _Panel37;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Panel37_MouseEnter;
				EventHandler value3 = Panel37_DoubleClick;
				if (_Panel37 != null)
				{
					_Panel37.MouseEnter -= value2;
					_Panel37.DoubleClick -= value3;
				}
				_Panel37 = value;
				if (_Panel37 != null)
				{
					_Panel37.MouseEnter += value2;
					_Panel37.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label343 closes the run of labels paired with panels.
		/// </summary>
		internal virtual Label Label343
		{
			get => _Label343;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label343_MouseEnter;
				EventHandler value3 = Label343_DoubleClick;
				if (_Label343 != null)
				{
					_Label343.MouseEnter -= value2;
					_Label343.DoubleClick -= value3;
				}
				_Label343 = value;
				if (_Label343 != null)
				{
					_Label343.MouseEnter += value2;
					_Label343.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Unlike the panels and labels, the button's setter wires Click and MouseEnter and does
		/// not subscribe DoubleClick. The unsubscribe-before-store order still applies.
		/// </summary>
		internal virtual Button Button115
		{
			get => _Button115;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Here value2 holds the Click handler rather than MouseEnter, so the pairing of
				// locals to events differs from the other setters. The -= and += lines must keep
				// the same pairing, or removal will target the wrong event.
				EventHandler value2 = Button115_Click;
				EventHandler value3 = Button115_MouseEnter;
				if (_Button115 != null)
				{
					_Button115.Click -= value2;
					_Button115.MouseEnter -= value3;
				}
				_Button115 = value;
				if (_Button115 != null)
				{
					_Button115.Click += value2;
					_Button115.MouseEnter += value3;
				}
			}
		}

		/// <summary>
		/// PictureBox41's setter adds and removes no handlers; assigning it only swaps the stored
		/// reference, still under the form lock.
		/// </summary>
		internal virtual PictureBox PictureBox41
		{
			get => _PictureBox41;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _PictureBox41 = value;
		}

		/// <summary>
		/// Label446 wires MouseEnter and DoubleClick; unlike the earlier labels, both of its
		/// handler names begin with uppercase.
		/// </summary>
		internal virtual Label Label446
		{
			get => _Label446;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Label446_MouseEnter;
				EventHandler value3 = Label446_DoubleClick;
				if (_Label446 != null)
				{
					_Label446.MouseEnter -= value2;
					_Label446.DoubleClick -= value3;
				}
				_Label446 = value;
				if (_Label446 != null)
				{
					_Label446.MouseEnter += value2;
					_Label446.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// PictureBox40 joins the picture boxes that, like the labels, wire MouseEnter and
		/// DoubleClick.
		/// </summary>
		internal virtual PictureBox PictureBox40
		{
			get => _PictureBox40;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The handler names spell Picturebox with a lowercase b, unlike the property name,
				// and the exact spelling is required because C# names are case-sensitive.
				EventHandler value2 = Picturebox40_MouseEnter;
				EventHandler value3 = Picturebox40_DoubleClick;
				if (_PictureBox40 != null)
				{
					_PictureBox40.MouseEnter -= value2;
					_PictureBox40.DoubleClick -= value3;
				}
				_PictureBox40 = value;
				if (_PictureBox40 != null)
				{
					_PictureBox40.MouseEnter += value2;
					_PictureBox40.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// PictureBox42 follows the PictureBox40 pattern with its own Picturebox42 handlers.
		/// </summary>
		internal virtual PictureBox PictureBox42
		{
			get => _PictureBox42;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Picturebox42_MouseEnter;
				EventHandler value3 = Picturebox42_DoubleClick;
				if (_PictureBox42 != null)
				{
					_PictureBox42.MouseEnter -= value2;
					_PictureBox42.DoubleClick -= value3;
				}
				_PictureBox42 = value;
				if (_PictureBox42 != null)
				{
					_PictureBox42.MouseEnter += value2;
					_PictureBox42.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label447 uses uppercase-led names for both handlers, as Label446 does.
		/// </summary>
		internal virtual Label Label447
		{
			get => _Label447;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Label447_MouseEnter;
				EventHandler value3 = Label447_DoubleClick;
				if (_Label447 != null)
				{
					_Label447.MouseEnter -= value2;
					_Label447.DoubleClick -= value3;
				}
				_Label447 = value;
				if (_Label447 != null)
				{
					_Label447.MouseEnter += value2;
					_Label447.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// PictureBox44 follows the same detach, store, attach sequence.
		/// </summary>
		internal virtual PictureBox PictureBox44
		{
			get => _PictureBox44;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Picturebox44_MouseEnter;
				EventHandler value3 = Picturebox44_DoubleClick;
				if (_PictureBox44 != null)
				{
					_PictureBox44.MouseEnter -= value2;
					_PictureBox44.DoubleClick -= value3;
				}
				_PictureBox44 = value;
				if (_PictureBox44 != null)
				{
					_PictureBox44.MouseEnter += value2;
					_PictureBox44.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label450 returns to the mixed casing, with a lowercase-led MouseEnter handler and an
		/// uppercase-led DoubleClick handler.
		/// </summary>
		internal virtual Label Label450
		{
			get => _Label450;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = label450_MouseEnter;
				EventHandler value3 = Label450_DoubleClick;
				if (_Label450 != null)
				{
					_Label450.MouseEnter -= value2;
					_Label450.DoubleClick -= value3;
				}
				_Label450 = value;
				if (_Label450 != null)
				{
					_Label450.MouseEnter += value2;
					_Label450.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// PictureBox45 is wired like the other picture boxes with handlers.
		/// </summary>
		internal virtual PictureBox PictureBox45
		{
			get => _PictureBox45;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Picturebox45_MouseEnter;
				EventHandler value3 = Picturebox45_DoubleClick;
				if (_PictureBox45 != null)
				{
					_PictureBox45.MouseEnter -= value2;
					_PictureBox45.DoubleClick -= value3;
				}
				_PictureBox45 = value;
				if (_PictureBox45 != null)
				{
					_PictureBox45.MouseEnter += value2;
					_PictureBox45.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// Label451 uses uppercase-led names for both handlers.
		/// </summary>
		internal virtual Label Label451
		{
			get => _Label451;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Label451_MouseEnter;
				EventHandler value3 = Label451_DoubleClick;
				if (_Label451 != null)
				{
					_Label451.MouseEnter -= value2;
					_Label451.DoubleClick -= value3;
				}
				_Label451 = value;
				if (_Label451 != null)
				{
					_Label451.MouseEnter += value2;
					_Label451.DoubleClick += value3;
				}
			}
		}

		/// <summary>
		/// PictureBox46 is the last property here and runs the same sequence under the form lock.
		/// </summary>
		internal virtual PictureBox PictureBox46
		{
			get => _PictureBox46;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The MouseEnter handler is spelled entirely with a lowercase-led picturebox46
				// while the DoubleClick handler uses Picturebox46, so the two spellings must be
				// kept as they are when editing.
				EventHandler value2 = picturebox46_MouseEnter;
				EventHandler value3 = Picturebox46_DoubleClick;
				if (_PictureBox46 != null)
				{
					_PictureBox46.MouseEnter -= value2;
					_PictureBox46.DoubleClick -= value3;
				}
				_PictureBox46 = value;
				if (_PictureBox46 != null)
				{
					_PictureBox46.MouseEnter += value2;
					_PictureBox46.DoubleClick += value3;
				}
			}
		}
    }
}
