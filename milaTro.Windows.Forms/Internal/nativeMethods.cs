using System;
using System.Runtime.InteropServices;

namespace milaTro.Windows.Forms.Internal
{
    static class nativeMethods
    {
        /// <summary>
        /// True only on Windows NT 6.0 (Vista) or later; every other system, Mono on Linux
        /// included, gets the classic MessageBox.
        /// </summary>
        public static bool isVistaOrGreater
        {
            get { return Environment.OSVersion.Platform == PlatformID.Win32NT && Environment.OSVersion.Version.Major >= 6; }
        }

        /// <summary>
        /// The buttons travel as a pointer-sized value and the icon as the int id of a stock
        /// icon, as messageBoxEx passes them; the return value is the HRESULT.
        /// </summary>
        [DllImport("comctl32.dll", CharSet = CharSet.Unicode, EntryPoint = "TaskDialog")]
        public static extern int TaskDialog(IntPtr hWndParent, IntPtr hInstance, string pszWindowTitle, string pszMainInstruction, string pszContent, IntPtr dwCommonButtons, int pszIcon, out int pnButton);
    }
}
