/*
 * Captures a window's pixels as a managed Bitmap: the one-argument overload uses the whole window,
 * and the other copies a region from the window DC into a compatible bitmap, releasing each GDI
 * handle in reverse order of creation.
 */
using System;
using DevExpress.SolriNex.Win32;
using System.Drawing;

namespace DevExpress.SolriNex.UserControls
{
    public class WinTools
    {
        public static Bitmap GetImage(HWND window)
        {
            Rectangle sourceRect = (Rectangle)window.WindowRect;
            // Window DC coordinates are relative to the window, so only the size is kept.
            sourceRect.Location = new Point(0, 0);
            return GetImage(window, sourceRect);
        }

        public static Bitmap GetImage(HWND window, Rectangle sourceRect)
        {
            HDC srcDC = window.GetWindowDC();
            try
            {
                HDC compatibleDC = srcDC.CreateCompatible();
                try
                {
                    IntPtr hBitmap = srcDC.CreateCompatibleBitmap(sourceRect);
                    try
                    {
                        // Zero means bitmap creation failed, so null is returned.
                        if (hBitmap == IntPtr.Zero)
                            return null;
                        IntPtr hOldBmp = compatibleDC.SelectObject(hBitmap);
                        try
                        {
                            Rectangle destRect = sourceRect;
                            destRect.Location = new Point(0, 0);
                            compatibleDC.BitBlt(destRect, srcDC, sourceRect.Location);
                        }
                        finally
                        {
                            // Reselect the old bitmap before the DC is deleted.
                            compatibleDC.SelectObject(hOldBmp);
                        }
                        // FromHbitmap copies the pixels, so the handle can be deleted afterwards.
                        return Image.FromHbitmap(hBitmap);
                    }
                    finally
                    {
                        NativeMethods.DeleteObject(hBitmap);
                    }
                }
                finally
                {
                    NativeMethods.DeleteDC(compatibleDC);
                }
            }
            finally
            {
                NativeMethods.ReleaseDC(window, srcDC);
                GC.Collect();
            }
        }
    }
}
