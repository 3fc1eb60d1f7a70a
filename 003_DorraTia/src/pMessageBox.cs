/*
 * Wraps the Windows Forms message box so each box can show Persian button captions, right-to-left
 * layout and, if asked, a chosen screen position. Every Show overload ends in the six-argument
 * Show, which fills in defaults and installs a Win32 CBT hook on the current thread just before
 * the modal box opens. When the box window is activated, WinProc relabels its buttons through
 * EnumWinProc, moves it if a position is pending, then removes the hook. The position travels from
 * the caller to the hook only through the static xPos and yPos fields, so those must be set before
 * the box opens and cleared after it closes.
 */
using System;
using System.Windows.Forms;
using System.Text;

namespace DorraTia

{
	public class pMessageBox
	{
		#region Show() override functions

		/// <summary>
		/// The positioned overloads store x and y where WinProc can read them, then set xPos back
		/// to -1000 after the modal box returns so later unpositioned calls are not moved; yPos is
		/// left as is because only xPos gates the move.
		/// </summary>
		public static DialogResult Show(int x, int y, string Prompt, string Title, MessageBoxButtons buttons, MessageBoxIcon icon,
										MessageBoxDefaultButton DefaultButton, MessageBoxOptions options)
		{
			xPos = x;
			yPos = y;
			DialogResult dr = Show(Prompt, Title, buttons, icon, DefaultButton, options);
			xPos = -1000;
			return dr;
		}

		public static DialogResult Show(int x, int y, string Prompt, string Title, MessageBoxButtons buttons, MessageBoxIcon icon,
										MessageBoxDefaultButton DefaultButton)
		{
			xPos = x;
			yPos = y;
			// Overloads without an options argument default to RightAlign | RtlReading, the
			// Button1 default button and, where omitted, the Asterisk icon.
			DialogResult dr = Show(Prompt, Title, buttons, icon, DefaultButton, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
			xPos = -1000;
			return dr;
		}

		public static DialogResult Show(int x, int y, string Prompt, string Title, MessageBoxButtons buttons, MessageBoxIcon icon)
		{
			xPos = x;
			yPos = y;
			DialogResult dr = Show(Prompt, Title, buttons, icon, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
			xPos = -1000;
			return dr;
		}

		public static DialogResult Show(int x, int y, string Prompt, string Title, MessageBoxButtons buttons)
		{
			xPos = x;
			yPos = y;
			DialogResult dr = Show(Prompt, Title, buttons, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
			xPos = -1000;
			return dr;
		}

		public static DialogResult Show(int x, int y, string Prompt, string Title)
		{
			xPos = x;
			yPos = y;
			DialogResult dr = Show(Prompt, Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
			xPos = -1000;
			return dr;
		}

		public static DialogResult Show(int x, int y, string Prompt)
		{
			xPos = x;
			yPos = y;
			DialogResult dr = Show(Prompt, string.Empty, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
			xPos = -1000;
			return dr;
		}

		public static DialogResult Show(string Prompt, string Title, MessageBoxButtons buttons, MessageBoxIcon icon,
										MessageBoxDefaultButton DefaultButton, MessageBoxOptions options)
		{
			// Only an exact empty string is swapped for the product name; a null title is passed
			// on unchanged.
			if (Title == string.Empty) Title = Application.ProductName;
			System.Int32 intPtrInstance;
			System.Int32 intThreadID;
			// The delegate is kept in a local and pinned alive by GC.KeepAlive below, because
			// native code holds only a function pointer to it and the garbage collector could
			// otherwise reclaim it while the box is open.
			CallBack_WinProc delProc = new CallBack_WinProc(WinProc);
			// Install a CBT hook on this thread just before the box is shown, so WinProc sees the
			// message box window as it is activated. Without the Win32 DLLs (Mono) the box is shown
			// unhooked, with its own captions and place.
			try
			{
				intPtrInstance = GetWindowLong(0, GWL_HINSTANCE);
				intThreadID = GetCurrentThreadId();
				hHook = SetWindowsHookEx(WH_CBT, delProc, intPtrInstance, intThreadID);
			}
			catch (TypeLoadException) { }
			// The call is modal, so the hook fires on this thread while the box is being shown,
			// before this line returns.
			DialogResult result = System.Windows.Forms.MessageBox.Show(Prompt, Title, buttons, icon, DefaultButton, options);
			GC.KeepAlive(delProc);
			return result;
		}

		public static DialogResult Show(string Prompt, string Title, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton DefaultButton)
		{
			return Show(Prompt, Title, buttons, icon, DefaultButton, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
		}

		public static DialogResult Show(string Prompt, string Title, MessageBoxButtons buttons, MessageBoxIcon icon)
		{
			return Show(Prompt, Title, buttons, icon, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
		}

		public static DialogResult Show(string Prompt, string Title, MessageBoxButtons buttons)
		{
			return Show(Prompt, Title, buttons, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
		}

		public static DialogResult Show(string Prompt, string Title)
		{
			return Show(Prompt, Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
		}

		public static DialogResult Show(string Prompt)
		{
			return Show(Prompt, string.Empty, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign | MessageBoxOptions.RtlReading);
		}
		#endregion

		#region CallBack_WinProc & CallBack_EnumWinProc & Win32API functions, variables and constants

		/// <summary>
		/// Matches the native hook callback shape, with hook code, wParam and lParam as 32-bit
		/// integers.
		/// </summary>
		private delegate System.Int32 CallBack_WinProc(System.Int32 uMsg, System.Int32 wParam, System.Int32 lParam);
		private delegate System.Int32 CallBack_EnumWinProc(System.Int32 hWnd, System.Int32 lParam);

		private const System.Int32 GWL_HINSTANCE = (-6);
		private const System.Int32 HCBT_ACTIVATE = 5;
		/// <summary>
		/// -1000 is the sentinel for "no position requested", so a real x of -1000 cannot be asked
		/// for.
		/// </summary>
		private static Int32 xPos = -1000;
		private static Int32 yPos;
		/// <summary>
		/// Handle returned by SetWindowsHookEx; WinProc passes it to UnhookWindowsHookEx.
		/// </summary>
		private static System.Int32 hHook;
		private const int SWP_NOSIZE = 0x0001;
		private const int SWP_NOZORDER = 0x0004;
		private const int SWP_NOACTIVATE = 0x0010;
		private const int WH_CBT = 5;

		[System.Runtime.InteropServices.DllImport("user32")]
		private static extern System.Int32 GetWindowLong(System.Int32 hwnd, System.Int32 nIndex);

		[System.Runtime.InteropServices.DllImport("kernel32")]
		private static extern System.Int32 GetCurrentThreadId();

		[System.Runtime.InteropServices.DllImport("user32", EntryPoint = "SetWindowsHookEx")]
		private static extern System.Int32 SetWindowsHookEx(System.Int32 idHook, CallBack_WinProc lpfn, System.Int32 hmod, System.Int32 dwThreadId);

		[System.Runtime.InteropServices.DllImport("user32")]
		private static extern System.Int32 UnhookWindowsHookEx(System.Int32 hHook);

		[System.Runtime.InteropServices.DllImport("user32", CharSet = System.Runtime.InteropServices.CharSet.Auto)]
		private static extern System.Int32 SetWindowText(System.Int32 hwnd, System.String lpString);

		[System.Runtime.InteropServices.DllImport("user32", CharSet = System.Runtime.InteropServices.CharSet.Auto)]
		private static extern System.Int32 GetWindowText(System.Int32 hwnd, System.Text.StringBuilder lpText, System.Int32 nMaxCount);

		[System.Runtime.InteropServices.DllImport("user32")]
		private static extern System.Int32 EnumChildWindows(System.Int32 hWndParent, CallBack_EnumWinProc lpEnumFunc, System.Int32 lParam);

		[System.Runtime.InteropServices.DllImport("user32")]
		private static extern System.Int32 GetClassName(System.Int32 hwnd, System.Text.StringBuilder lpClassName, System.Int32 nMaxCount);

		[System.Runtime.InteropServices.DllImport("user32.dll")]
		private static extern System.Int32 SetWindowPos(System.Int32 hwnd, System.Int32 hWndInsertAfter, System.Int32 x, System.Int32 y, System.Int32 cx, System.Int32 cy, System.Int32 wFlags);


		/// <summary>
		/// For HCBT_ACTIVATE, wParam is the handle of the window being activated, here the message
		/// box. Its child windows are relabelled first, then it is moved with SWP flags that keep
		/// its size, z-order and activation state. The finally block unhooks after the first
		/// activation, even if a call throws, so later windows on this thread are untouched.
		/// Returning 0 lets the activation go ahead; all other hook codes also return 0.
		/// </summary>
		private static int WinProc(int uMsg, int wParam, int lParam)
		{
			// EnumChildWindows runs synchronously, so this local delegate stays alive for as long
			// as the enumeration needs it.
			CallBack_EnumWinProc delProc = new CallBack_EnumWinProc(EnumWinProc);
			if (uMsg == HCBT_ACTIVATE)
			{
				try
				{
					EnumChildWindows(wParam, delProc, 0);

					if (xPos != -1000)
						SetWindowPos(wParam, 0, xPos, yPos, 0, 0, SWP_NOACTIVATE | SWP_NOZORDER | SWP_NOSIZE);
				}
				finally
				{
					UnhookWindowsHookEx(hHook);
				}
			}
			return 0;
		}

		/// <summary>
		/// Reads up to 256 characters of each child's text, then upper-cases and trims it so case
		/// and padding do not matter. Both the plain and the "&amp;" mnemonic forms are listed. For
		/// example, "&amp;Yes" becomes "&amp;YES", which matches and is replaced. Text that matches
		/// no case is left as it is.
		/// </summary>
		private static int EnumWinProc(int hWnd, int lParam)
		{
			System.Text.StringBuilder caption = new System.Text.StringBuilder(256);
			GetWindowText(hWnd, caption, caption.Capacity);
			switch (caption.ToString().ToUpper().Trim())
			{
				case "&OK":
				case "OK":
					SetWindowText(hWnd, "&رخ داد");
					break;
				case "&CANCEL":
				case "CANCEL":
					SetWindowText(hWnd, "ا&نصراف");
					break;
				case "&YES":
				case "YES":
					SetWindowText(hWnd, "ب&له");
					break;
				case "&NO":
				case "NO":
					SetWindowText(hWnd, "&خیر");
					break;
				case "&ABORT":
				case "ABORT":
					SetWindowText(hWnd, "&لغو");
					break;
				case "&RETRY":
				case "RETRY":
					SetWindowText(hWnd, "&مجدد سعی");
					break;
				case "&IGNORE":
				case "IGNORE":
					SetWindowText(hWnd, "ن&ادیده");
					break;
			}
			// Returning nonzero tells EnumChildWindows to continue, so every child of the box is
			// visited.
			return 1;
		}

		#endregion
	}
}
