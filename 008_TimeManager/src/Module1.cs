/*
 * Exposes Win32 functions through P/Invoke: one releases mouse capture, and two create an
 * elliptical region and set it as a window's shape.
 */
using System.Runtime.InteropServices;

namespace TimeManager
{
    /// <summary>
    /// The class holds only Win32 declarations and is never instantiated.
    /// </summary>
    internal sealed class Module1
    {
        #region Win32 API

        [DllImport("User32", SetLastError=true, ExactSpelling=true, CharSet=CharSet.Ansi)]
        public static extern int ReleaseCapture();

        /// <summary>
        /// The region handle comes back as an int, and the four coordinates give the rectangle that
        /// bounds the ellipse.
        /// </summary>
        [DllImport("gdi32", SetLastError=true, ExactSpelling=true, CharSet=CharSet.Ansi)]
        public static extern int CreateEllipticRgn(int x1, int y1, int x2, int y2);

        /// <summary>
        /// After a successful call the system owns the region handle.
        /// </summary>
        [DllImport("User32", SetLastError=true, ExactSpelling=true, CharSet=CharSet.Ansi)]
        public static extern int SetWindowRgn(int hwnd, int hRgn, bool bRedraw);

        #endregion
    }
}
