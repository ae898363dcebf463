/*
 * Tracks file downloads on the form's progress bars, and also reads INI values and deletes folder
 * trees. The constructor wires the form's events and sets the download fields. Each progress
 * handler works out BytesReceived / TotalBytesToReceive * 100, rounded away from zero, and writes
 * it to its bars. Most handlers also hide Panel6 and write ProgressBar29, so that shared bar shows
 * whichever download reported last. Any error is printed to the debug output and dropped. Defining
 * DEBUG here keeps those Debug.Print calls in every build configuration.
 */
#define DEBUG
#pragma warning disable format

using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic.FileIO;
using Microsoft.Win32;
using System;
using System.Diagnostics;
using System.IO;
using System.IO.Compression;
using System.Net;
using System.Net.NetworkInformation;
using System.Security.Cryptography;
using System.Security.Principal;
using System.Text;
using System.Threading;
using System.Timers;
using System.Windows.Forms;

namespace MiroTro
{
	public partial class Form1 : System.Windows.Forms.Form
	{
        public Form1()
        {
            // These handlers are attached before InitializeComponent builds the controls, but Load
            // and FormClosing only fire after the constructor returns, so the controls exist by
            // then.
            base.Load += new System.EventHandler(this.Form1_Load);
            base.FormClosing += new System.Windows.Forms.FormClosingEventHandler(form1_FormClosing);
            // Only MouseClick on the form surface itself reaches this handler; clicks on child
            // controls raise their own events.
            this.MouseClick += new System.Windows.Forms.MouseEventHandler(Form1_MouseClick);
            // A single WebClient is created per form, so every download through this field shares
            // its events and its one-at-a-time busy state.
            this.downloading = new System.Net.WebClient();
            this.timerID = System.IntPtr.Zero;
            this.downloadSpeed = 0;
            this.maximumSpeed = 1;
            this.averageSpeed = 2;
            this.loopCount = 0;
            this.byteCount = 0;
            // downloadSize is a long, so byte totals above int.MaxValue (about 2 GB) fit without
            // overflow.
            this.downloadSize = 0L;
            // The Timer is given a 1000 ms interval but is not started here; Enabled stays false
            // until set elsewhere. Its Elapsed event runs on a thread-pool thread unless a
            // SynchronizingObject is set, so handlers that touch controls must marshal back to the
            // UI thread.
            this.t = new System.Timers.Timer(1000.0);
			// InitializeComponent runs last, so the ProgressBar and Panel fields used by the
			// handlers below are only valid after the constructor has finished.
			this.InitializeComponent();
        }

		/// <summary>
		/// Looks up one key in one section of an INI file through the native profile-string call
		/// and returns the text copied into the buffer. If the file, section or key is missing, the
		/// API copies the default instead, so callers get "None" rather than an empty string. For
		/// example, ReadINI("Main", "Absent", path) returns "None".
		/// </summary>
		private string ReadINI(string Section, string Key, string File)
		{
			// The 256-character buffer caps the result: the API writes at most Capacity - 1
			// characters plus a terminator, so a 300-character value comes back cut to 255
			// characters.
			StringBuilder stringBuilder = new StringBuilder(256);
			string @default = "None";
			// Section, Key, the default and File are passed by ref only to match the native
			// declaration; the API fills stringBuilder, and ToString returns the text up to the
			// terminator.
			Form1.GetPrivateProfileStringA(ref Section, ref Key, ref @default, stringBuilder, stringBuilder.Capacity, ref File);
			return stringBuilder.ToString();
		}

		/// <summary>
		/// Removes a folder tree depth first: files at this level, then each subfolder by
		/// recursion, then the now-empty folder itself. Exceptions from File.Delete or
		/// Directory.Delete, such as a read-only or locked file, are not caught here and reach the
		/// caller, leaving the tree partly deleted.
		/// </summary>
		private void DeleteDirectory(string path)
		{
			// A missing path is a no-op, and the same check stops a recursive call on a subfolder
			// that has already vanished.
			bool flag = System.IO.Directory.Exists(path);
			if (flag)
			{
				string[] files = System.IO.Directory.GetFiles(path);
				int i = 0;
				while (i < files.Length)
				{
					string path2 = files[i];
					System.IO.File.Delete(path2);
					i++;
				}
				// Subfolders are listed only after this level's files are gone, and each one is
				// emptied the same way before its own Directory.Delete.
				string[] directories = System.IO.Directory.GetDirectories(path);
				for (int k = 0; k < directories.Length; k++)
				{
					string path3 = directories[k];
					this.DeleteDirectory(path3);
				}
				// The non-recursive Directory.Delete throws on a folder that still has contents,
				// so it only succeeds because the loops above have emptied it.
				System.IO.Directory.Delete(path);
			}
		}

		/// <summary>
		/// Shows the shared download's progress on ProgressBar2, the shared ProgressBar29 and
		/// ProgressBar32. The signature matches DownloadProgressChangedEventHandler, so it can
		/// handle a WebClient's DownloadProgressChanged event.
		/// </summary>
		public void Download_ProgressChanged(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				// Panel6 is hidden again on every progress report, so it stays hidden for as long
				// as data keeps arriving.
				this.Panel6.Visible = false;
				// Worked example: 512 of 2048 bytes gives 25.0, so 25. One byte of 200 gives 0.5,
				// which rounds away from zero to 1. The outer Math.Round leaves the already-whole
				// value as it is. If the total is 0 and nothing has arrived, 0/0 is NaN and the
				// checked cast throws OverflowException. When the length is unknown WebClient
				// reports -1, which makes the value negative. A value outside the bar's
				// Minimum..Maximum range makes the Value setter throw ArgumentOutOfRangeException.
				this.ProgressBar2.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				// The assignments run in order, so a throw at one bar leaves the later bars on
				// their old values for this event.
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar32.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				// The exception is recorded in and then cleared from the Visual Basic Err state,
				// and printed to the debug listeners, so a bad progress value never reaches the
				// WebClient or the UI loop.
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Same calculation as the handler above, written to ProgressBar3, the shared ProgressBar29
		/// and ProgressBar33.
		/// </summary>
		public void Download_ProgressChanged1(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar3.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar33.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes the percentage to ProgressBar4, ProgressBar29 and ProgressBar34, and hides Panel6
		/// like the others.
		/// </summary>
		public void Download_ProgressChanged2(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar4.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar34.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Unlike most handlers here, this one does not write ProgressBar29, so the shared bar
		/// keeps the last value another download gave it. Only ProgressBar5 and ProgressBar35
		/// change.
		/// </summary>
		public void Download_ProgressChanged3(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar5.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar35.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar6, the shared ProgressBar29 and ProgressBar36; a throw at ProgressBar6
		/// skips the other two.
		/// </summary>
		public void Download_ProgressChanged4(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar6.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar36.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar7, ProgressBar29 and ProgressBar40.
		/// </summary>
		public void Download_ProgressChanged5(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar7.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar40.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar8, ProgressBar29 and ProgressBar31.
		/// </summary>
		public void Download_ProgressChanged6(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar8.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar31.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar9, ProgressBar29 and ProgressBar39.
		/// </summary>
		public void Download_ProgressChanged7(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar9.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar39.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar10, ProgressBar29 and ProgressBar38.
		/// </summary>
		public void Download_ProgressChanged8(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar10.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar38.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar11, ProgressBar29 and ProgressBar37.
		/// </summary>
		public void Download_ProgressChanged9(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar11.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar37.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar12, ProgressBar29 and ProgressBar46.
		/// </summary>
		public void Download_ProgressChanged10(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar12.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar46.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar13, ProgressBar29 and ProgressBar49.
		/// </summary>
		public void Download_ProgressChanged11(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar13.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar49.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar14, ProgressBar29 and ProgressBar48.
		/// </summary>
		public void Download_ProgressChanged12(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar14.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar48.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar15, ProgressBar29 and ProgressBar47.
		/// </summary>
		public void Download_ProgressChanged13(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar15.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar47.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar16, ProgressBar29 and ProgressBar44.
		/// </summary>
		public void Download_ProgressChanged14(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar16.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar44.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar17, ProgressBar29 and ProgressBar43.
		/// </summary>
		public void Download_ProgressChanged15(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar17.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar43.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar18, ProgressBar29 and ProgressBar45.
		/// </summary>
		public void Download_ProgressChanged16(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar18.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar45.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar19, ProgressBar29 and ProgressBar56.
		/// </summary>
		public void Download_ProgressChanged17(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar19.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar56.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar20, ProgressBar29 and ProgressBar42.
		/// </summary>
		public void Download_ProgressChanged18(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar20.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar42.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar21, ProgressBar29 and ProgressBar41.
		/// </summary>
		public void Download_ProgressChanged19(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar21.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar41.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar22, ProgressBar29 and ProgressBar55.
		/// </summary>
		public void Download_ProgressChanged20(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar22.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar55.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar23, ProgressBar29 and ProgressBar54.
		/// </summary>
		public void Download_ProgressChanged21(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar23.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar54.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar25 and ProgressBar51 and skips ProgressBar29. ProgressBar25 is also
		/// written by the next handler, so if both downloads run at once it shows whichever
		/// reported last.
		/// </summary>
		public void Download_ProgressChanged22(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar25.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar51.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Shares ProgressBar25 with the handler above and also writes the shared ProgressBar29; it
		/// has no third bar of its own.
		/// </summary>
		public void Download_ProgressChanged23(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar25.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar26 and ProgressBar29. ProgressBar26 is also written by
		/// Download_ProgressChanged29, which does not hide Panel6.
		/// </summary>
		public void Download_ProgressChanged24(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar26.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes only ProgressBar27 and the shared ProgressBar29.
		/// </summary>
		public void Download_ProgressChanged25(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar27.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes only ProgressBar28 and the shared ProgressBar29, hiding Panel6 first like the
		/// handlers above.
		/// </summary>
		public void Download_ProgressChanged26(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.Panel6.Visible = false;
				this.ProgressBar28.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar29.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Leaves Panel6 and ProgressBar29 as they are and updates only ProgressBar57, so this
		/// download does not show on the shared bar.
		/// </summary>
		public void Download_ProgressChanged27(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.ProgressBar57.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Like the handler above, it touches neither Panel6 nor ProgressBar29 and writes only
		/// ProgressBar58.
		/// </summary>
		public void Download_ProgressChanged28(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.ProgressBar58.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Writes ProgressBar26, which Download_ProgressChanged24 also drives, and then
		/// ProgressBar50. It leaves Panel6 and ProgressBar29 alone. If the first assignment throws,
		/// ProgressBar50 is not updated for this event.
		/// </summary>
		public void Download_ProgressChanged29(object sender, DownloadProgressChangedEventArgs e)
		{
			try
			{
				this.ProgressBar26.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
				this.ProgressBar50.Value = checked((int)Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0, 0, MidpointRounding.AwayFromZero)));
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex3 = ex;
				Debug.Print(ex3.ToString());
				ProjectData.ClearProjectError();
			}
		}
	}
}
