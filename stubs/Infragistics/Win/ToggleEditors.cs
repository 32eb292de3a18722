// Stand-in for the Infragistics WinForms controls: UltraCheckEditor (CheckBox), UltraOptionSet (radio buttons), UltraColorPicker
// (swatch and ColorDialog), UltraPictureBox (PictureBox); keeps checked state, checked item, colour, image and change events.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    /// <summary>
    /// The check editors are WinForms check boxes that raise CheckedValueChanged and ValueChanged
    /// on each check state change. They read a null or DBNull value as indeterminate or unchecked.
    /// The option set rebuilds its radio buttons whenever its items change. The colour picker shows
    /// the colour's name or RGB values beside a swatch and opens a ColorDialog from its button. The
    /// picture box shows an Image or an Icon, zoomed unless ScaleImage is Never.
    /// </summary>
    public class UltraToggleEditorBase : CheckBox, ISupportInitialize
    {
        protected readonly AppearanceSlot appearanceSlot;

        public UltraToggleEditorBase()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            appearanceSlot = new AppearanceSlot(this, a =>
            {
                TextAlign = a.GetTextAlignment(TextAlign);
                var img = a.GetImage(null);
                if (img != null) Image = img;
            });
        }

        public event EventHandler CheckedValueChanged;
        public event EventHandler ValueChanged;

        protected override void OnCheckStateChanged(EventArgs e)
        {
            base.OnCheckStateChanged(e);
            CheckedValueChanged?.Invoke(this, EventArgs.Empty);
            ValueChanged?.Invoke(this, EventArgs.Empty);
        }

        public new Appearance Appearance { get => appearanceSlot.Value; set => appearanceSlot.Value = value; }
        public Color BackColorInternal { get => appearanceSlot.OwnBackColor; set => appearanceSlot.OwnBackColor = value; }
        /// <summary>
        /// ButtonStyle is only stored, so the check box keeps the WinForms look, while in
        /// Infragistics it sets how the editor is drawn.
        /// </summary>
        public UIElementButtonStyle ButtonStyle { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;

        /// <summary>The checked state as a Boolean (Nothing when indeterminate).</summary>
        public object CheckedValue
        {
            get => CheckState == CheckState.Indeterminate ? null : Checked;
            set
            {
                if (value == null || value is DBNull) CheckState = ThreeState ? CheckState.Indeterminate : CheckState.Unchecked;
                else Checked = Convert.ToBoolean(value);
            }
        }

        [Bindable(true)]
        public object Value { get => CheckedValue; set => CheckedValue = value; }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UltraCheckEditor : UltraToggleEditorBase
    {
        public UltraCheckEditor() { }
    }

    /// <summary>Radio buttons, one per item; the checked item's data value is the value.</summary>
    public class UltraOptionSet : UltraControlBase
    {
        readonly FlowLayoutPanel panel = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoSize = false, BackColor = Color.Transparent };
        readonly ValueList valueList = new ValueList();
        int checkedIndex = -1;
        bool syncing;

        public UltraOptionSet()
        {
            Controls.Add(panel);
            Items.Changed += (s, e) => Rebuild();
        }

        public event EventHandler ValueChanged;

        public ValueListItemsCollection Items => valueList.ValueListItems;
        public UIElementBorderStyle BorderStyle { get; set; }
        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
        public UIElementButtonStyle ButtonStyle { get; set; }
        /// <summary>
        /// ReadOnly is only stored, so a click on a radio button still changes the checked item and
        /// raises ValueChanged, unlike a read-only Infragistics option set, which keeps its value.
        /// </summary>
        public bool ReadOnly { get; set; }

        void Rebuild()
        {
            panel.SuspendLayout();
            foreach (Control c in panel.Controls) c.Dispose();
            panel.Controls.Clear();
            for (int i = 0; i < Items.Count; i++)
            {
                int index = i;
                var rb = new RadioButton { Text = Items[i].DisplayText, AutoSize = true, Checked = i == checkedIndex };
                rb.CheckedChanged += (s, e) => { if (rb.Checked && !syncing) CheckedIndex = index; };
                panel.Controls.Add(rb);
            }
            panel.ResumeLayout();
            if (checkedIndex >= Items.Count) CheckedIndex = -1;
        }

        public int CheckedIndex
        {
            get => checkedIndex;
            set
            {
                if (value < -1 || value >= Items.Count) value = -1;
                if (value == checkedIndex) return;
                checkedIndex = value;
                syncing = true;
                for (int i = 0; i < panel.Controls.Count; i++) ((RadioButton)panel.Controls[i]).Checked = i == value;
                syncing = false;
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public ValueListItem CheckedItem
        {
            get => checkedIndex >= 0 ? Items[checkedIndex] : null;
            set => CheckedIndex = value == null ? -1 : Items.IndexOf(value);
        }

        [Bindable(true)]
        public object Value
        {
            get => CheckedItem?.DataValue;
            set { var i = Items.ValueListItemFromValue(value); CheckedIndex = i == null ? -1 : Items.IndexOf(i); }
        }
    }

    /// <summary>A colour swatch with its name; the button opens the colour dialog.</summary>
    public class UltraColorPicker : EditorControlBase
    {
        readonly Label swatch;
        Color color = Color.Black;

        public UltraColorPicker() : base(new Label { TextAlign = ContentAlignment.MiddleLeft, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle })
        {
            swatch = (Label)inner;
            swatch.Paint += PaintSwatch;
            swatch.Padding = new Padding(22, 0, 0, 0);
            ButtonsRight.Add(new EditorButton("DropDown") { Text = "...", Width = 16 });
            ShowColor();
        }

        public event EventHandler ColorChanged;

        public Color Color
        {
            get => color;
            set
            {
                if (color == value) return;
                color = value;
                ShowColor();
                ColorChanged?.Invoke(this, EventArgs.Empty);
                OnValueChanged(EventArgs.Empty);
            }
        }

        [Bindable(true)]
        public object Value { get => color; set => Color = value is Color c ? c : value == null || value is DBNull ? Color.Empty : ColorTranslator.FromHtml(Convert.ToString(value)); }
        public int MaxLength { get; set; }

        void ShowColor() { swatch.Text = color.IsEmpty ? "" : color.IsNamedColor ? color.Name : $"{color.R}; {color.G}; {color.B}"; swatch.Invalidate(); }

        void PaintSwatch(object sender, PaintEventArgs e)
        {
            var r = new Rectangle(3, 3, 16, swatch.ClientSize.Height - 7);
            using (var b = new SolidBrush(color.IsEmpty ? swatch.BackColor : color)) e.Graphics.FillRectangle(b, r);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r);
        }

        protected override void OnEditorButtonClick(EditorButtonEventArgs e)
        {
            if (e.Button.Key != "DropDown") { base.OnEditorButtonClick(e); return; }
            if (ReadOnly) return;
            using (var dlg = new ColorDialog { Color = color, FullOpen = true })
                if (dlg.ShowDialog(FindForm()) == DialogResult.OK) Color = dlg.Color;
        }

        public override string Text { get => swatch.Text; set { try { Color = ColorTranslator.FromHtml(value); } catch (Exception) { Color = Color.FromName(value); } } }
    }

    public class UltraPictureBox : PictureBox, ISupportInitialize
    {
        readonly AppearanceSlot appearance;
        ScaleImage scaleImage = ScaleImage.OnlyWhenNeeded;
        UIElementBorderStyle borderStyle;

        public UltraPictureBox()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            appearance = new AppearanceSlot(this, a => { var img = a.GetImage(null); if (img != null && Image == null) base.Image = img; });
            SizeMode = PictureBoxSizeMode.Zoom;
        }

        public Appearance Appearance { get => appearance.Value; set => appearance.Value = value; }
        public Color BackColorInternal { get => appearance.OwnBackColor; set => appearance.OwnBackColor = value; }
        public Color BorderShadowColor { get; set; }
        public new UIElementBorderStyle BorderStyle
        {
            get => borderStyle;
            set { borderStyle = value; base.BorderStyle = value == UIElementBorderStyle.None || value == UIElementBorderStyle.Default ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; }
        }
        public ScaleImage ScaleImage
        {
            get => scaleImage;
            set { scaleImage = value; SizeMode = value == ScaleImage.Never ? PictureBoxSizeMode.CenterImage : PictureBoxSizeMode.Zoom; }
        }
        /// <summary>An Image or an Icon.</summary>
        public new object Image
        {
            get => base.Image;
            set => base.Image = value is Icon i ? i.ToBitmap() : value as Image;
        }
        public DefaultableBoolean UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public void BeginInit() { }
        public void EndInit() { }
    }
}
