// Stand-in for the Infragistics WinForms controls: UltraLabel, UltraButton, UltraGroupBox, UltraPanel on Label, Button,
// GroupBox, Panel; they keep text, image, colours, font and alignment, cosmetic style settings are kept without effect.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraLabel : Label, ISupportInitialize
    {
        readonly AppearanceSlot appearance;
        UIElementBorderStyle borderStyleOuter;

        public UltraLabel()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            appearance = new AppearanceSlot(this, a =>
            {
                TextAlign = a.GetTextAlignment(TextAlign);
                var img = a.GetImage(ImageList);
                if (img != null) { Image = img; ImageAlign = a.GetImageAlignment(ImageAlign); }
            });
            TextAlign = ContentAlignment.TopLeft;
        }

        public Appearance Appearance { get => appearance.Value; set => appearance.Value = value; }
        public Color BackColorInternal { get => appearance.OwnBackColor; set => appearance.OwnBackColor = value; }
        public UIElementBorderStyle BorderStyleOuter
        {
            get => borderStyleOuter;
            set
            {
                borderStyleOuter = value;
                // Only three WinForms borders are reached here: None or Default gives no border,
                // Inset and InsetSoft give a 3D border, and every other style (rounded, etched,
                // raised, two-colour) gives a single line. The library draws each style as named.
                BorderStyle = value == UIElementBorderStyle.None || value == UIElementBorderStyle.Default ? BorderStyle.None
                    : value == UIElementBorderStyle.Inset || value == UIElementBorderStyle.InsetSoft ? BorderStyle.Fixed3D : BorderStyle.FixedSingle;
            }
        }
        /// <summary>
        /// TextRenderingMode, WrapText, UseAppStyling and UseOsThemes are only stored here and
        /// change nothing drawn, unlike the library's label.
        /// </summary>
        public TextRenderingMode TextRenderingMode { get; set; }
        public bool WrapText { get; set; } = true;
        public bool UseAppStyling { get; set; } = true;
        public DefaultableBoolean UseOsThemes { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UltraButton : Button, ISupportInitialize
    {
        readonly AppearanceSlot appearance;
        UIElementButtonStyle buttonStyle;

        public UltraButton()
        {
            appearance = new AppearanceSlot(this, a =>
            {
                TextAlign = a.GetTextAlignment(TextAlign);
                var img = a.GetImage(ImageList);
                if (img != null) { Image = ScaleTo(img, ImageSize); ImageAlign = a.GetImageAlignment(ImageAlign); }
            });
        }

        static Image ScaleTo(Image img, Size size)
        {
            if (size.IsEmpty || img.Size == size) return img;
            return new Bitmap(img, size);
        }

        public Appearance Appearance { get => appearance.Value; set => appearance.Value = value; }
        public Color BackColorInternal { get => appearance.OwnBackColor; set => appearance.OwnBackColor = value; }
        public UIElementButtonStyle ButtonStyle
        {
            get => buttonStyle;
            set
            {
                buttonStyle = value;
                // Only Flat, FlatBorderless and Borderless change the look here: all three are
                // flat, and the last two have no border. The Office, Vista and XP styles all draw
                // as a standard WinForms button, unlike the library, which draws each in its own
                // style.
                FlatStyle = value == UIElementButtonStyle.Flat || value == UIElementButtonStyle.FlatBorderless || value == UIElementButtonStyle.Borderless
                    ? FlatStyle.Flat : FlatStyle.Standard;
                if (value == UIElementButtonStyle.FlatBorderless || value == UIElementButtonStyle.Borderless) FlatAppearance.BorderSize = 0;
            }
        }
        public Size ImageSize { get; set; }
        public new Size Padding { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UltraGroupBox : GroupBox, ISupportInitialize
    {
        readonly AppearanceSlot appearance;
        GroupBoxBorderStyle borderStyle;
        Appearance contentAreaAppearance, headerAppearance;

        public UltraGroupBox()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
            appearance = new AppearanceSlot(this);
        }

        public Appearance Appearance { get => appearance.Value; set => appearance.Value = value; }
        /// <summary>Colours the inside of the box, over the box's own appearance.</summary>
        public Appearance ContentAreaAppearance
        {
            get { if (contentAreaAppearance == null) ContentAreaAppearance = new Appearance(); return contentAreaAppearance; }
            set
            {
                if (contentAreaAppearance != null) contentAreaAppearance.PropertyChanged -= OnContentChanged;
                contentAreaAppearance = value;
                if (value != null) value.PropertyChanged += OnContentChanged;
                OnContentChanged(this, EventArgs.Empty);
            }
        }
        public Appearance HeaderAppearance
        {
            get { if (headerAppearance == null) HeaderAppearance = new Appearance(); return headerAppearance; }
            set
            {
                if (headerAppearance != null) headerAppearance.PropertyChanged -= OnHeaderChanged;
                headerAppearance = value;
                if (value != null) value.PropertyChanged += OnHeaderChanged;
                Invalidate();
            }
        }
        void OnHeaderChanged(object sender, EventArgs e) => Invalidate();
        void OnContentChanged(object sender, EventArgs e)
        {
            if (contentAreaAppearance != null && !contentAreaAppearance.BackColor.IsEmpty) appearance.OwnBackColor = contentAreaAppearance.BackColor;
            Invalidate();
        }

        public Color BackColorInternal { get => appearance.OwnBackColor; set => appearance.OwnBackColor = value; }
        public GroupBoxBorderStyle BorderStyle { get => borderStyle; set { borderStyle = value; Invalidate(); } }
        public UIElementBorderStyle HeaderBorderStyle { get; set; }
        public GroupBoxHeaderPosition HeaderPosition { get; set; }
        public GroupBoxViewStyle ViewStyle { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            var font = headerAppearance != null ? headerAppearance.GetFont(Font) : Font;
            var fore = headerAppearance != null && !headerAppearance.ForeColor.IsEmpty ? headerAppearance.ForeColor : ForeColor;
            var textSize = string.IsNullOrEmpty(Text) ? Size.Empty : TextRenderer.MeasureText(g, Text, font);
            // Any BorderStyle but None draws the same single line, in the appearance's border
            // colour or ControlDark. The header text always sits at the top left, whatever
            // HeaderPosition or ViewStyle say, whereas the library draws these as named.
            if (borderStyle != GroupBoxBorderStyle.None)
            {
                var border = appearance.HasAppearance && !Appearance.BorderColor.IsEmpty && Appearance.BorderColor.A > 0 ? Appearance.BorderColor : SystemColors.ControlDark;
                int top = textSize.Height / 2;
                using (var pen = new Pen(border))
                {
                    var r = new Rectangle(0, top, Width - 1, Height - top - 1);
                    if (textSize.IsEmpty) g.DrawRectangle(pen, r);
                    else
                    {
                        g.DrawLine(pen, r.Left, r.Top, r.Left + 6, r.Top);
                        g.DrawLine(pen, r.Left + 8 + textSize.Width, r.Top, r.Right, r.Top);
                        g.DrawLine(pen, r.Left, r.Top, r.Left, r.Bottom);
                        g.DrawLine(pen, r.Left, r.Bottom, r.Right, r.Bottom);
                        g.DrawLine(pen, r.Right, r.Top, r.Right, r.Bottom);
                    }
                }
            }
            if (!textSize.IsEmpty) TextRenderer.DrawText(g, Text, font, new Point(7, 0), Enabled ? fore : SystemColors.GrayText);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A panel whose child controls live in its ClientArea.</summary>
    public class UltraPanel : Panel, ISupportInitialize
    {
        readonly AppearanceSlot appearance;

        public UltraPanel()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            ClientArea = new UltraPanelClientArea { Dock = DockStyle.Fill };
            Controls.Add(ClientArea);
            appearance = new AppearanceSlot(this);
        }

        public UltraPanelClientArea ClientArea { get; }
        public Appearance Appearance { get => appearance.Value; set => appearance.Value = value; }
        public Color BackColorInternal { get => appearance.OwnBackColor; set => appearance.OwnBackColor = value; }
        public new UIElementBorderStyle BorderStyle
        {
            get => borderStyle;
            set { borderStyle = value; base.BorderStyle = value == UIElementBorderStyle.None || value == UIElementBorderStyle.Default ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; }
        }
        UIElementBorderStyle borderStyle;
        public override bool AutoScroll { get => ClientArea != null && ClientArea.AutoScroll; set { if (ClientArea != null) ClientArea.AutoScroll = value; } }
        public DefaultableBoolean UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UltraPanelClientArea : Panel
    {
        public UltraPanelClientArea() { SetStyle(ControlStyles.SupportsTransparentBackColor, true); BackColor = Color.Transparent; }
    }
}
