using System;
using System.Runtime.InteropServices;

namespace CSWinAPI
{
    /// <summary>
    /// The Windows API calls that put the preview window into a PictureBox.
    /// </summary>
    public static class WinApi
    {
        [DllImport("user32.dll", SetLastError = true)]
        public static extern IntPtr SetParent(IntPtr hWndChild, IntPtr hWndNewParent);

        [DllImport("user32.dll", SetLastError = true)]
        public static extern bool MoveWindow(IntPtr hWnd, int X, int Y, int nWidth, int nHeight, bool bRepaint);
    }
}
