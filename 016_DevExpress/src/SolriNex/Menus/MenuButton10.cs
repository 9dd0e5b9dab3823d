/*
 * Wraps a host command-bar button for click handling, face and mask images, and pressed state.
 * Click handlers sit in a private delegate and run from the host's click callback. That callback
 * skips other controls by InstanceId and reuses one argument object, copying its CancelDefault
 * back to the host. Setting IsDown pushes the state to the host; when the host refuses, it retries
 * every 100 ms on a Windows Forms timer until the assignment goes through. DeleteControl stops
 * that timer and unhooks clicks before the base deletes the control. A face with transparency is
 * reduced to an 8-bit palette and given a mask built from the palette colour nearest magenta.
 */
namespace DevExpress.SolriNex.Menus
{
    using Microsoft.VisualStudio.CommandBars;
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Drawing.Imaging;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using Win32;

    public partial class MenuButton10 : MenuControl10, IMenuButton, IMenuControl
    {
        private bool _ClickHooked;
        private MenuButtonClickEventHandler _Click;
        /// <summary>
        /// Created on first use by ClickArgs and reused for every click, so a handler must not keep
        /// it after returning: ClearValues resets it once the handlers finish.
        /// </summary>
        private MenuButtonClickEventArgs _ClickArgs;
        /// <summary>
        /// The last state requested through IsDown, which the setter compares against; it can
        /// differ from the host's actual state, which is what the getter reads.
        /// </summary>
        private bool _IsDown;
        /// <summary>
        /// Non-null only while a retry of SetStateByIsDown is pending.
        /// </summary>
        private System.Windows.Forms.Timer _SetStateByIsDownTimer;

        internal MenuButton10(CommandBarButton button)
            : base(button)
        {
        }

        private void ehClick(CommandBarButton Ctrl, ref bool CancelDefault)
        {
            if (_Click == null)
            {
                return;
            }
            if (Ctrl == null)
            {
                return;
            }
            // Only clicks on this wrapper's own control are passed on; an event for a control with
            // another InstanceId returns without touching CancelDefault.
            if (Ctrl.InstanceId != Control.InstanceId)
            {
                return;
            }
            MenuButtonClickEventArgs clickArgs = ClickArgs;
            clickArgs.SetValues(this);
            _Click(this, clickArgs);
            // The handlers' choice is copied back before ClearValues resets the shared arguments.
            CancelDefault = clickArgs.CancelDefault;
            clickArgs.ClearValues();
        }

        private void SetStateByIsDownTimer_Tick(object sender, EventArgs e)
        {
            // The timer is stopped and dropped before the retry, so each tick tries once; if the
            // retry fails again, SetStateByIsDown starts a fresh timer.
            StopTimerIfNeeded();
            SetStateByIsDown();
        }

        private void StopTimerIfNeeded()
        {
            if (_SetStateByIsDownTimer == null)
            {
                return;
            }
            _SetStateByIsDownTimer.Stop();
            _SetStateByIsDownTimer.Tick -= SetStateByIsDownTimer_Tick;
            _SetStateByIsDownTimer = null;
        }

        private void SetStateByIsDown()
        {
            try
            {
                Button.State = _IsDown ? MsoButtonState.msoButtonDown : MsoButtonState.msoButtonUp;
            }
            catch
            {
                // When the host rejects the state change, the attempt is repeated 100 ms later on
                // a timer that ticks on the UI thread, and again after each further failure.
                _SetStateByIsDownTimer = new System.Windows.Forms.Timer();
                _SetStateByIsDownTimer.Interval = 100;
                _SetStateByIsDownTimer.Tick += SetStateByIsDownTimer_Tick;
                _SetStateByIsDownTimer.Start();
            }
        }

        /// <summary>
        /// Converts an OLE picture to a managed bitmap: type 1 is read as a bitmap handle with its
        /// palette and cloned, type 3 as an icon handle, and any other type yields null.
        /// </summary>
        private Bitmap GetBitmapFromIPictureDisp(stdole.IPictureDisp pic)
        {
            Bitmap image = null;
            if (pic.Type == 1)
            {
                Bitmap bitmap2 = Bitmap.FromHbitmap(new IntPtr(pic.Handle), new IntPtr(pic.hPal));
                image = bitmap2.Clone() as Bitmap;
            }
            else if (pic.Type == 3)
            {
                Icon icon = Icon.FromHandle(new IntPtr(pic.Handle));
                image = icon.ToBitmap();
            }
            return image;
        }

        /// <summary>
        /// Scans row by row and returns true at the first pixel that is not fully opaque (alpha
        /// below 255); a null or fully opaque bitmap gives false, after one GetPixel call per
        /// pixel.
        /// </summary>
        private bool HasAlphaChannel(Bitmap bmp)
        {
            if (bmp == null)
            {
                return false;
            }
            for (int i = 0; i < bmp.Height; i++)
            {
                for (int j = 0; j < bmp.Width; j++)
                {
                    if (bmp.GetPixel(j, i).A < 0xff)
                    {
                        return true;
                    }
                }
            }
            return false;
        }

        /// <summary>
        /// Builds an 8-bit indexed copy using the new bitmap's own palette. Fully transparent
        /// pixels (alpha 0) become magenta first, then every pixel is mapped to its nearest palette
        /// entry and written as one byte into the locked buffer. Alpha from 1 to 254 is ignored, so
        /// a half-transparent pixel keeps its colour.
        /// </summary>
        private Bitmap ConvertTo8bppFormat(Bitmap source)
        {
            Bitmap image = new Bitmap(source.Width, source.Height, PixelFormat.Format8bppIndexed);
            Rectangle rect = new Rectangle(0, 0, source.Width, source.Height);
            BitmapData data = image.LockBits(rect, ImageLockMode.ReadWrite, image.PixelFormat);
            try
            {
                for (int i = 0; i < source.Width; i++)
                {
                    for (int j = 0; j < source.Height; j++)
                    {
                        Color color = source.GetPixel(i, j);
                        if (color.A == 0)
                        {
                            color = Color.Magenta;
                        }
                        byte color2 = this.GetSimilarColor(image.Palette, color);
                        // The pixel address is computed from Scan0, one byte per pixel: row j
                        // times Stride plus column i.
                        IntPtr ptr = new IntPtr((data.Scan0.ToInt64() + (j * data.Stride)) + i);
                        byte[] destination = new byte[] { color2 };
                        Marshal.Copy(destination, 0, ptr, 1);
                    }
                }
            }
            finally
            {
                // Unlocking in finally leaves the bitmap unlocked even when a pixel read throws.
                image.UnlockBits(data);
            }
            return image;
        }

        /// <summary>
        /// Returns the index of the palette entry with the smallest largest-channel difference,
        /// scanning every entry but the last. Ties keep the earlier entry, and because a difference
        /// must be below 255 to count, a colour that differs from every entry by 255 gets index 0.
        /// Example: (250, 5, 250) against an entry (255, 0, 255) scores 5.
        /// </summary>
        private byte GetSimilarColor(ColorPalette palette, Color color)
        {
            byte num = 0xff;
            byte num2 = 0;
            for (int i = 0; i < (palette.Entries.Length - 1); i++)
            {
                byte num4 = this.GetMaxDiff(color, palette.Entries[i]);
                if (num4 < num)
                {
                    num = num4;
                    num2 = (byte)i;
                }
            }
            return num2;
        }

        /// <summary>
        /// Distance is the largest of the red, green and blue differences, with alpha ignored; each
        /// difference is 0 to 255, so the byte casts keep the value. Example: (10, 200, 30) against
        /// (40, 190, 30) gives max(30, 10, 0) = 30.
        /// </summary>
        private byte GetMaxDiff(Color a, Color b)
        {
            byte num = (byte)Math.Abs(a.B - b.B);
            byte num2 = (byte)Math.Abs(a.G - b.G);
            byte num3 = (byte)Math.Abs(a.R - b.R);
            return Math.Max(num3, Math.Max(num, num2));
        }

        private MenuButtonClickEventArgs ClickArgs
        {
            get
            {
                if (_ClickArgs == null)
                {
                    _ClickArgs = new MenuButtonClickEventArgs();
                }
                return _ClickArgs;
            }
        }

        /// <summary>
        /// Only the host's click event is released here; the retry timer is left to DeleteControl.
        /// </summary>
        protected override void CleanUp()
        {
            this.UnhookClickIfNeeded();
        }

        /// <summary>
        /// Unhooking and stopping the retry timer come before the base deletes the control, so no
        /// click or tick reaches a deleted button.
        /// </summary>
        protected override void DeleteControl()
        {
            this.UnhookClickIfNeeded();
            this.StopTimerIfNeeded();
            base.DeleteControl();
        }

        /// <summary>
        /// Raises Click directly with caller-supplied arguments, without the InstanceId filter or
        /// the CancelDefault hand-back done in ehClick.
        /// </summary>
        internal void OnClick(MenuButtonClickEventArgs e)
        {
            if (_Click != null)
            {
                _Click(this, e);
            }
        }

        public CommandBarButton Button { get { return (CommandBarButton)Control; } }
        /// <summary>
        /// True when at least one Click handler is attached.
        /// </summary>
        internal bool ClickAssigned { get { return _Click != null; } }

        public void CopyFace()
        {
            Button.CopyFace();
        }

        public void PasteFace()
        {
            Button.PasteFace();
        }

        /// <summary>
        /// Restores the built-in face by setting BuiltInFace rather than clearing Picture.
        /// </summary>
        public void ResetFace()
        {
            Button.BuiltInFace = true;
        }

        /// <summary>
        /// Replaces only the picture; the button's existing mask stays.
        /// </summary>
        public void SetFace(Bitmap bmp)
        {
            if (bmp == null)
            {
                throw new ArgumentNullException("bmp");
            }
            Button.Picture = NativeMethods.OleCreatePictureIndirect(bmp) as stdole.StdPicture;
        }

        public void SetFace(Bitmap bmp, Bitmap mask)
        {
            if (bmp == null)
            {
                throw new ArgumentNullException("bmp");
            }
            if (mask == null)
            {
                throw new ArgumentNullException("mask");
            }
            // With transparency, the given mask is discarded. Transparent pixels became the
            // palette entry nearest magenta, and the same lookup finds that entry again as the
            // colour TransparentBitmap turns into the new mask.
            if (HasAlphaChannel(bmp))
            {
                bmp = ConvertTo8bppFormat(bmp);
                Color color = bmp.Palette.Entries[GetSimilarColor(bmp.Palette, Color.Magenta)];
                Core.TransparentBitmap bitmap = new Core.TransparentBitmap(bmp, color);
                mask = bitmap.MaskBitmap;
            }
            Button.Picture = NativeMethods.OleCreatePictureIndirect(bmp) as stdole.StdPicture;
            Button.Mask = NativeMethods.OleCreatePictureIndirect(mask) as stdole.StdPicture;
        }

        public bool BuiltInFace { get { return Button.BuiltInFace; } }

        public Bitmap Face
        {
            get
            {
                // Goes through GetBitmapFromIPictureDisp, so a picture that is neither type 1 nor
                // type 3 reads as null.
                return GetBitmapFromIPictureDisp(Button.Picture as stdole.IPictureDisp);
            }
            set
            {
                if (value == null)
                {
                    throw new ArgumentNullException("value");
                }
                Button.Picture = NativeMethods.OleCreatePictureIndirect(value) as stdole.StdPicture;
            }
        }

        public int FaceID
        {
            get
            {
                return Button.FaceId;
            }
            set
            {
                Button.FaceId = value;
            }
        }

        public ButtonHyperlinkType HyperlinkType
        {
            get
            {
                return EnumConverter.ToButtonHyperlinkType(Button.HyperlinkType);
            }
            set
            {
                Button.HyperlinkType = EnumConverter.ToMsoCommandBarButtonHyperlinkType(value);
            }
        }

        public Bitmap Mask
        {
            get
            {
                return GetBitmapFromIPictureDisp(Button.Mask as stdole.IPictureDisp);
            }
            set
            {
                if (value == null)
                {
                    throw new ArgumentNullException("value");
                }
                Button.Mask = NativeMethods.OleCreatePictureIndirect(value) as stdole.StdPicture;
            }
        }

        public string ShortcutText
        {
            get
            {
                return Button.ShortcutText;
            }
            set
            {
                Button.ShortcutText = value;
            }
        }

        public ButtonState State
        {
            get
            {
                return EnumConverter.ToButtonState(Button.State);
            }
            set
            {
                Button.State = EnumConverter.ToMsoButtonState(value);
            }
        }

        public ButtonStyle Style
        {
            get
            {
                return EnumConverter.ToButtonStyle(Button.Style);
            }
            set
            {
                Button.Style = EnumConverter.ToMsoButtonStyle(value);
            }
        }

        public bool IsDown
        {
            get
            {
                // Reads the host's state, not _IsDown, so it also reflects changes made elsewhere.
                return State == ButtonState.Down;
            }
            set
            {
                // Compares against the last requested value, not the host state: with _IsDown
                // false and the host set to Down elsewhere, assigning false does nothing.
                if (_IsDown != value)
                {
                    _IsDown = value;
                    SetStateByIsDown();
                }
            }
        }

        public event MenuButtonClickEventHandler Click
        {
            // Each accessor updates the delegate before calling the hook helper, so the helper
            // sees the current handler list.
            add { _Click += value; HookClickIfNeeded(); }
            remove { _Click -= value; UnhookClickIfNeeded(); }
        }
    }
}
