// Stand-in for the Infragistics WinForms controls: Appearance (colours, font data, image, alignment), FontData,
// AppearancesCollection, DefaultableInteger; a control shows its appearance's colours, font and image and follows changes.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    public class Appearance
    {
        Color backColor = Color.Empty, backColor2 = Color.Empty, backColorDisabled = Color.Empty;
        Color foreColor = Color.Empty, foreColorDisabled = Color.Empty, borderColor = Color.Empty, borderColor2 = Color.Empty;
        object image;
        HAlign textHAlign, imageHAlign;
        VAlign textVAlign, imageVAlign;
        FontData fontData;

        public Appearance() { }
        public Appearance(string key) { Key = key; }

        /// <summary>Raised whenever a property changes, so the controls using this appearance show it.</summary>
        public event EventHandler PropertyChanged;
        internal void OnChanged() { PropertyChanged?.Invoke(this, EventArgs.Empty); }

        public string Key { get; set; }
        public object Tag { get; set; }

        public Color BackColor { get => backColor; set { backColor = value; OnChanged(); } }
        public Color BackColor2 { get => backColor2; set { backColor2 = value; OnChanged(); } }
        public Color BackColorDisabled { get => backColorDisabled; set { backColorDisabled = value; OnChanged(); } }
        public Color ForeColor { get => foreColor; set { foreColor = value; OnChanged(); } }
        public Color ForeColorDisabled { get => foreColorDisabled; set { foreColorDisabled = value; OnChanged(); } }
        public Color BorderColor { get => borderColor; set { borderColor = value; OnChanged(); } }
        public Color BorderColor2 { get => borderColor2; set { borderColor2 = value; OnChanged(); } }
        /// <summary>
        /// Gradients, BorderAlpha, AlphaLevel, TextTrimming and Cursor are only stored in this
        /// stub: setting them raises no PropertyChanged, and no control draws them. Infragistics
        /// controls draw these settings.
        /// </summary>
        public GradientStyle BackGradientStyle { get; set; }
        public GradientAlignment BackGradientAlignment { get; set; }
        public Alpha BorderAlpha { get; set; }
        public short AlphaLevel { get; set; }
        public TextTrimming TextTrimming { get; set; }
        public Cursor Cursor { get; set; }

        /// <summary>An Image, an Icon, or an index or key into the owner's image list.</summary>
        public object Image { get => image; set { image = value; OnChanged(); } }

        public HAlign TextHAlign { get => textHAlign; set { textHAlign = value; OnChanged(); } }
        public VAlign TextVAlign { get => textVAlign; set { textVAlign = value; OnChanged(); } }
        public HAlign ImageHAlign { get => imageHAlign; set { imageHAlign = value; OnChanged(); } }
        public VAlign ImageVAlign { get => imageVAlign; set { imageVAlign = value; OnChanged(); } }
        public string TextHAlignAsString { get => TextHAlign.ToString(); set => TextHAlign = ParseEnum<HAlign>(value); }
        public string TextVAlignAsString { get => TextVAlign.ToString(); set => TextVAlign = ParseEnum<VAlign>(value); }

        public FontData FontData
        {
            get { if (fontData == null) fontData = new FontData(this); return fontData; }
        }

        public bool HasFontData => fontData != null && !fontData.IsDefault;

        internal static T ParseEnum<T>(string value) where T : struct
        {
            return Enum.TryParse(value, true, out T result) ? result : default(T);
        }

        /// <summary>Copies every set property of this appearance onto another one.</summary>
        public void MergeData(Appearance target)
        {
            if (target == null) return;
            if (!backColor.IsEmpty) target.BackColor = backColor;
            if (!backColor2.IsEmpty) target.BackColor2 = backColor2;
            if (!foreColor.IsEmpty) target.ForeColor = foreColor;
            if (!borderColor.IsEmpty) target.BorderColor = borderColor;
            if (image != null) target.Image = image;
            if (textHAlign != HAlign.Default) target.TextHAlign = textHAlign;
            if (textVAlign != VAlign.Default) target.TextVAlign = textVAlign;
            if (fontData != null) fontData.CopyTo(target.FontData);
        }

        /// <summary>
        /// The clone leaves out Tag, Cursor, BorderColor2 and the image alignment.
        /// </summary>
        public Appearance Clone()
        {
            var a = new Appearance(Key);
            MergeData(a);
            a.BackGradientStyle = BackGradientStyle; a.BackGradientAlignment = BackGradientAlignment;
            a.BorderAlpha = BorderAlpha; a.AlphaLevel = AlphaLevel; a.TextTrimming = TextTrimming;
            a.BackColorDisabled = backColorDisabled; a.ForeColorDisabled = foreColorDisabled;
            return a;
        }

        public void Reset()
        {
            backColor = backColor2 = foreColor = borderColor = borderColor2 = backColorDisabled = foreColorDisabled = Color.Empty;
            image = null; textHAlign = imageHAlign = HAlign.Default; textVAlign = imageVAlign = VAlign.Default; fontData = null;
            OnChanged();
        }

        /// <summary>The font for a control whose own font is baseFont, changed by this appearance's font data.</summary>
        public Font GetFont(Font baseFont)
        {
            if (fontData == null || fontData.IsDefault || baseFont == null) return baseFont;
            return fontData.CreateFont(baseFont);
        }

        public Image GetImage(ImageList images)
        {
            if (image is Image img) return img;
            if (image is Icon ico) return ico.ToBitmap();
            if (images != null)
            {
                if (image is int i && i >= 0 && i < images.Images.Count) return images.Images[i];
                if (image is string k && images.Images.ContainsKey(k)) return images.Images[k];
            }
            return null;
        }

        public ContentAlignment GetTextAlignment(ContentAlignment current) => ToContentAlignment(textHAlign, textVAlign, current);
        public ContentAlignment GetImageAlignment(ContentAlignment current) => ToContentAlignment(imageHAlign, imageVAlign, current);

        internal static ContentAlignment ToContentAlignment(HAlign h, VAlign v, ContentAlignment current)
        {
            int col = ((int)current & 0x111) != 0 ? 0 : ((int)current & 0x222) != 0 ? 1 : 2;
            int row = (int)current < 0x10 ? 0 : (int)current < 0x100 ? 1 : 2;
            if (h == HAlign.Left) col = 0; else if (h == HAlign.Center) col = 1; else if (h == HAlign.Right) col = 2;
            if (v == VAlign.Top) row = 0; else if (v == VAlign.Middle) row = 1; else if (v == VAlign.Bottom) row = 2;
            return (ContentAlignment)((1 << col) << (4 * row));
        }

        public override string ToString() => Key ?? "Appearance";
    }

    /// <summary>Font settings of an appearance; anything left at Default keeps the control's own font.</summary>
    public class FontData
    {
        readonly Appearance owner;
        string name;
        float sizeInPoints;
        DefaultableBoolean bold, italic, underline;

        public FontData() { }
        internal FontData(Appearance owner) { this.owner = owner; }

        void Changed() => owner?.OnChanged();

        public string Name { get => name; set { name = value; Changed(); } }
        public float SizeInPoints { get => sizeInPoints; set { sizeInPoints = value; Changed(); } }
        public DefaultableBoolean Bold { get => bold; set { bold = value; Changed(); } }
        public DefaultableBoolean Italic { get => italic; set { italic = value; Changed(); } }
        public DefaultableBoolean Underline { get => underline; set { underline = value; Changed(); } }
        public string BoldAsString { get => Bold.ToString(); set => Bold = Appearance.ParseEnum<DefaultableBoolean>(value); }
        public string ItalicAsString { get => Italic.ToString(); set => Italic = Appearance.ParseEnum<DefaultableBoolean>(value); }
        public string UnderlineAsString { get => Underline.ToString(); set => Underline = Appearance.ParseEnum<DefaultableBoolean>(value); }

        public bool IsDefault => string.IsNullOrEmpty(name) && sizeInPoints <= 0 && bold == 0 && italic == 0 && underline == 0;

        public void Reset() { name = null; sizeInPoints = 0; bold = italic = underline = DefaultableBoolean.Default; Changed(); }

        internal void CopyTo(FontData t)
        {
            if (!string.IsNullOrEmpty(name)) t.Name = name;
            if (sizeInPoints > 0) t.SizeInPoints = sizeInPoints;
            if (bold != 0) t.Bold = bold;
            if (italic != 0) t.Italic = italic;
            if (underline != 0) t.Underline = underline;
        }

        static FontStyle Apply(FontStyle style, DefaultableBoolean v, FontStyle flag)
            => v == DefaultableBoolean.True ? style | flag : v == DefaultableBoolean.False ? style & ~flag : style;

        public Font CreateFont(Font baseFont)
        {
            var style = baseFont.Style;
            style = Apply(style, bold, FontStyle.Bold);
            style = Apply(style, italic, FontStyle.Italic);
            style = Apply(style, underline, FontStyle.Underline);
            string family = string.IsNullOrEmpty(name) ? baseFont.FontFamily.Name : name;
            float size = sizeInPoints > 0 ? sizeInPoints : baseFont.SizeInPoints;
            try { return new Font(family, size, style, GraphicsUnit.Point); }
            catch (ArgumentException) { return new Font(baseFont.FontFamily, size, style, GraphicsUnit.Point); }
        }
    }

    /// <summary>Named appearances, found by key or index; Add with a key that exists answers the one there.</summary>
    public class AppearancesCollection : IEnumerable
    {
        readonly List<Appearance> list = new List<Appearance>();

        public int Count => list.Count;
        public Appearance this[int index] => list[index];
        public Appearance this[string key] => list.Find(a => string.Equals(a.Key, key, StringComparison.OrdinalIgnoreCase))
            ?? throw new ArgumentException("Key not found: " + key);

        public Appearance Add(string key)
        {
            var a = list.Find(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));
            if (a == null) { a = new Appearance(key); list.Add(a); }
            return a;
        }

        public int Add(Appearance appearance) { list.Add(appearance); return list.Count - 1; }
        public void AddRange(Appearance[] appearances) { list.AddRange(appearances); }
        public bool Exists(string key) => list.Exists(a => string.Equals(a.Key, key, StringComparison.OrdinalIgnoreCase));
        public int IndexOf(string key) => list.FindIndex(a => string.Equals(a.Key, key, StringComparison.OrdinalIgnoreCase));
        public void Remove(Appearance appearance) { list.Remove(appearance); }
        public void Clear() { list.Clear(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    /// <summary>An integer that may be left at its default.</summary>
    public struct DefaultableInteger
    {
        readonly int? value;
        public DefaultableInteger(int value) { this.value = value; }
        public static DefaultableInteger Default => new DefaultableInteger();
        public bool IsDefault => value == null;
        public int Value => value ?? 0;
        public static implicit operator DefaultableInteger(int v) => new DefaultableInteger(v);
        public override string ToString() => value?.ToString() ?? "Default";
    }
}
