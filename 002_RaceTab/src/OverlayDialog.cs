/*
 * Shows a borderless, 90% opaque, maximized and topmost overlay with up to three large option
 * tiles. Set Option1Text to Option3Text before the form is shown. Load then puts those texts on
 * the tiles and hides any tile whose text is empty. Clicking a tile raises the matching
 * OptionNClick event and then closes the form. Clicking the form's own background raises Dismiss
 * and then closes it. Each tile property moves its ClickTile handler when the tile is replaced, so
 * the assignments in InitializeComponent are what wire the tiles up.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace RaceTab
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class OverlayDialog : System.Windows.Forms.Form
    {
        /// <summary>
        /// All four delegates take no arguments, so a subscriber knows which choice was made only
        /// from which event fired.
        /// </summary>
        public delegate void DismissEventHandler();
        public delegate void Option1ClickEventHandler();
        public delegate void Option2ClickEventHandler();
        public delegate void Option3ClickEventHandler();


        //Form overrides dispose to clean up the component list.
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                // Components are released only on explicit disposal. The finally block makes sure
                // base disposal still runs if this throws.
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            btnOption1 = new LiveTileItem();
            btnOption2 = new LiveTileItem();
            btnOption3 = new LiveTileItem();
            SuspendLayout();
            // 
            // btnOption1
            // 
            btnOption1.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            btnOption1.BackColor = Color.DarkRed;
            btnOption1.Caption = "Option #1";
            btnOption1.CaptionAlign = ContentAlignment.MiddleCenter;
            btnOption1.CaptionColor = Color.White;
            btnOption1.CaptionDock = DockStyle.Fill;
            btnOption1.CaptionFont = new Font("Calibri", 12f, FontStyle.Regular, GraphicsUnit.Point, 0);
            btnOption1.Cursor = Cursors.Hand;
            btnOption1.Icon = null;
            btnOption1.IconAlign = DockStyle.Left;
            btnOption1.IconHeight = 0;
            btnOption1.IconTile = ImageLayout.Zoom;
            btnOption1.IconWidth = 0;
            btnOption1.Location = new Point(85, 159);
            btnOption1.Name = "btnOption1";
            btnOption1.Padding = new Padding(3);
            btnOption1.Size = new Size(699, 64);
            btnOption1.TabIndex = 0;
            // 
            // btnOption2
            // 
            btnOption2.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            btnOption2.BackColor = Color.Gray;
            btnOption2.Caption = "Option #2";
            btnOption2.CaptionAlign = ContentAlignment.MiddleCenter;
            btnOption2.CaptionColor = Color.White;
            btnOption2.CaptionDock = DockStyle.Fill;
            btnOption2.CaptionFont = new Font("Calibri", 12f, FontStyle.Regular, GraphicsUnit.Point, 0);
            btnOption2.Cursor = Cursors.Hand;
            btnOption2.Icon = null;
            btnOption2.IconAlign = DockStyle.Left;
            btnOption2.IconHeight = 0;
            btnOption2.IconTile = ImageLayout.Zoom;
            btnOption2.IconWidth = 0;
            btnOption2.Location = new Point(85, 229);
            btnOption2.Name = "btnOption2";
            btnOption2.Padding = new Padding(3);
            btnOption2.Size = new Size(699, 64);
            btnOption2.TabIndex = 1;
            // 
            // btnOption3
            // 
            btnOption3.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            btnOption3.BackColor = Color.DarkGreen;
            btnOption3.Caption = "Option #3";
            btnOption3.CaptionAlign = ContentAlignment.MiddleCenter;
            btnOption3.CaptionColor = Color.White;
            btnOption3.CaptionDock = DockStyle.Fill;
            btnOption3.CaptionFont = new Font("Calibri", 12f, FontStyle.Regular, GraphicsUnit.Point, 0);
            btnOption3.Cursor = Cursors.Hand;
            btnOption3.Icon = null;
            btnOption3.IconAlign = DockStyle.Left;
            btnOption3.IconHeight = 0;
            btnOption3.IconTile = ImageLayout.Zoom;
            btnOption3.IconWidth = 0;
            btnOption3.Location = new Point(85, 299);
            btnOption3.Name = "btnOption3";
            btnOption3.Padding = new Padding(3);
            btnOption3.Size = new Size(699, 64);
            btnOption3.TabIndex = 2;
            // 
            // OverlayDialog
            // 
            AutoScaleDimensions = new SizeF(6f, 13f);
            AutoScaleMode = AutoScaleMode.Font;
            BackColor = Color.Black;
            ClientSize = new Size(920, 664);
            Controls.Add(btnOption3);
            Controls.Add(btnOption2);
            Controls.Add(btnOption1);
            FormBorderStyle = FormBorderStyle.None;
            Name = "OverlayDialog";
            Opacity = 0.9;
            Text = "OverlayDialog";
            ResumeLayout(false);
        }

        /// <summary>
        /// Backing field for the first tile. It should be reached only through btnOption1, so that
        /// the handler wiring stays correct.
        /// </summary>
        private LiveTileItem _btnOption1;
        internal virtual LiveTileItem btnOption1
        {
            get
            {
                return _btnOption1;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Each call builds a new delegate for the same method on this instance. Delegate
                // equality compares target and method, so -= still removes the handler added
                // earlier.
                LiveTileItem.ClickTileEventHandler obj = btnOption1_ClickTile;
                // The handler is detached from the old tile before the swap. Replacing the tile
                // therefore never leaves two tiles raising Option1Click, and assigning null
                // detaches it completely.
                if (_btnOption1 != null)
                    _btnOption1.ClickTile -= obj;
                _btnOption1 = value;
                if (_btnOption1 != null)
                    _btnOption1.ClickTile += obj;
            }
        }

        /// <summary>
        /// Same detach-then-attach pattern as the first tile, here feeding Option2Click.
        /// </summary>
        private LiveTileItem _btnOption2;
        internal virtual LiveTileItem btnOption2
        {
            get
            {
                return _btnOption2;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                LiveTileItem.ClickTileEventHandler obj = btnOption2_ClickTile;
                if (_btnOption2 != null)
                    _btnOption2.ClickTile -= obj;
                _btnOption2 = value;
                if (_btnOption2 != null)
                    _btnOption2.ClickTile += obj;
            }
        }

        /// <summary>
        /// Same pattern again, feeding Option3Click.
        /// </summary>
        private LiveTileItem _btnOption3;
        internal virtual LiveTileItem btnOption3
        {
            get
            {
                return _btnOption3;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                LiveTileItem.ClickTileEventHandler obj = btnOption3_ClickTile;
                if (_btnOption3 != null)
                    _btnOption3.ClickTile -= obj;
                _btnOption3 = value;
                if (_btnOption3 != null)
                    _btnOption3.ClickTile += obj;
            }
        }

        public OverlayDialog()
        {
            // Load fires when the form is first shown, which is after the constructor returns.
            // This gives the caller time to set the option texts.
            Load += new EventHandler(OverlayDialog_Load);
            Click += new EventHandler(OverlayDialog_Click);

            // The texts start empty so that Load's Length checks work when the caller sets
            // nothing. If all three stay empty, every tile is hidden and only a background click
            // closes the form.
            Option1Text = "";
            Option2Text = "";
            Option3Text = "";
            InitializeComponent();
        }

        /// <summary>
        /// These must be non-null and set before the form is shown. A null makes Load throw, and a
        /// change made after Load is never applied.
        /// </summary>
        public string Option1Text;
        public string Option2Text;
        public string Option3Text;

        /// <summary>
        /// Handlers are stored in Option1ClickEvent through Delegate.Combine. Removing a handler
        /// that was never added leaves the list unchanged.
        /// </summary>
        public event Option1ClickEventHandler Option1Click
        {
            add
            {
                Option1ClickEvent = (Option1ClickEventHandler)Delegate.Combine(Option1ClickEvent, value);
            }
            remove
            {
                Option1ClickEvent = (Option1ClickEventHandler)Delegate.Remove(Option1ClickEvent, value);
            }
        }

        public event Option2ClickEventHandler Option2Click
        {
            add
            {
                Option2ClickEvent = (Option2ClickEventHandler)Delegate.Combine(Option2ClickEvent, value);
            }
            remove
            {
                Option2ClickEvent = (Option2ClickEventHandler)Delegate.Remove(Option2ClickEvent, value);
            }
        }

        public event Option3ClickEventHandler Option3Click
        {
            add
            {
                Option3ClickEvent = (Option3ClickEventHandler)Delegate.Combine(Option3ClickEvent, value);
            }
            remove
            {
                Option3ClickEvent = (Option3ClickEventHandler)Delegate.Remove(Option3ClickEvent, value);
            }
        }

        public event DismissEventHandler Dismiss
        {
            add
            {
                DismissEvent = (DismissEventHandler)Delegate.Combine(DismissEvent, value);
            }
            remove
            {
                DismissEvent = (DismissEventHandler)Delegate.Remove(DismissEvent, value);
            }
        }

        /// <summary>
        /// Each of these fields is null while its event has no subscribers, which is why the
        /// raisers below use ?.Invoke.
        /// </summary>
        private Option1ClickEventHandler Option1ClickEvent;
        private Option2ClickEventHandler Option2ClickEvent;
        private Option3ClickEventHandler Option3ClickEvent;
        private DismissEventHandler DismissEvent;
        private void OverlayDialog_Load(object sender, EventArgs e)
        {
            // For example, Option1Text "Retry" gives the tile the caption "Retry". An empty
            // Option1Text hides the tile, and because the positions are fixed, a gap is left at
            // y=159.
            if (Option1Text.Length > 0)
            {
                btnOption1.Caption = Option1Text;
            }
            else
            {
                btnOption1.Visible = false;
            }

            if (Option2Text.Length > 0)
            {
                btnOption2.Caption = Option2Text;
            }
            else
            {
                btnOption2.Visible = false;
            }

            if (Option3Text.Length > 0)
            {
                btnOption3.Caption = Option3Text;
            }
            else
            {
                btnOption3.Visible = false;
            }

            // The tiles are anchored left and right, so they widen with the maximized form.
            WindowState = FormWindowState.Maximized;
            TopMost = true;
        }

        /// <summary>
        /// The event is copied to a local before it is invoked. The subscribers run before Close,
        /// while the dialog is still open. The Tile argument is not used.
        /// </summary>
        private void btnOption1_ClickTile(LiveTileItem Tile)
        {
            var argEvent = Option1ClickEvent;
            argEvent?.Invoke();
            Close();
        }

        private void btnOption2_ClickTile(LiveTileItem Tile)
        {
            var argEvent = Option2ClickEvent;
            argEvent?.Invoke();
            Close();
        }

        private void btnOption3_ClickTile(LiveTileItem Tile)
        {
            var argEvent = Option3ClickEvent;
            argEvent?.Invoke();
            Close();
        }

        /// <summary>
        /// A click on a tile goes to that tile control and not here, so only a click on the bare
        /// background dismisses the dialog.
        /// </summary>
        private void OverlayDialog_Click(object sender, EventArgs e)
        {
            var argEvent = DismissEvent;
            argEvent?.Invoke();
            Close();
        }
    }
}
