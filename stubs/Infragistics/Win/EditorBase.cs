// Stand-in for the Infragistics WinForms controls: the editor base (an inner WinForms control with editor buttons); keeps
// Value/ValueChanged, ReadOnly, EditorButtonClick with the button, and the inner control's keys, mouse and focus events.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinMaskedEdit;

namespace Infragistics.Win.UltraWinEditors
{
    public delegate void EditorButtonEventHandler(object sender, EditorButtonEventArgs e);

    public class EditorButtonEventArgs : EventArgs
    {
        public EditorButtonEventArgs(EditorButtonBase button, object context) { Button = button; Context = context; }
        public EditorButtonBase Button { get; }
        public object Context { get; }
    }

    public class EditorButtonBase
    {
        bool visible = true, enabled = true;
        public EditorButtonBase() { }
        public EditorButtonBase(string key) { Key = key; }
        internal EditorButtonsCollection Owner { get; set; }
        public string Key { get; set; } = "";
        public object Tag { get; set; }
        public bool Visible { get => visible; set { visible = value; Owner?.OnChanged(); } }
        public bool Enabled { get => enabled; set { enabled = value; Owner?.OnChanged(); } }
        public Appearance Appearance { get; set; } = new Appearance();
        public string AccessibleName { get; set; }
        public int Index => Owner?.IndexOf(this) ?? -1;
        public override string ToString() => Key;
    }

    public class EditorButton : EditorButtonBase
    {
        string text = "";
        int width;
        public EditorButton() { }
        public EditorButton(string key) : base(key) { }
        public string Text { get => text; set { text = value ?? ""; Owner?.OnChanged(); } }
        /// <summary>Width in pixels; 0 lets the button take the height of the editor.</summary>
        public int Width { get => width; set { width = value; Owner?.OnChanged(); } }
        /// <summary>
        /// Only stored in this stub: every editor button is built as a standard WinForms button,
        /// whereas in Infragistics this property sets how the button is drawn.
        /// </summary>
        public UIElementButtonStyle ButtonStyle { get; set; }
    }

    public class EditorButtonsCollection : IEnumerable
    {
        readonly List<EditorButtonBase> list = new List<EditorButtonBase>();
        internal event EventHandler Changed;
        internal void OnChanged() => Changed?.Invoke(this, EventArgs.Empty);

        public int Count => list.Count;
        public EditorButtonBase this[int index] => list[index];
        public EditorButtonBase this[string key] => list.Find(b => string.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase)) ?? throw new ArgumentException("Key not found: " + key);
        public int Add(EditorButtonBase button) { button.Owner = this; list.Add(button); OnChanged(); return list.Count - 1; }
        public EditorButton Add(string key) { var b = new EditorButton(key); Add(b); return b; }
        public EditorButton Add(string key, string text) { var b = new EditorButton(key) { Text = text }; Add(b); return b; }
        public void AddRange(EditorButtonBase[] buttons) { foreach (var b in buttons) { b.Owner = this; list.Add(b); } OnChanged(); }
        public bool Exists(string key) => list.Exists(b => string.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase));
        public int IndexOf(EditorButtonBase button) => list.IndexOf(button);
        public void Remove(EditorButtonBase button) { list.Remove(button); OnChanged(); }
        public void Clear() { list.Clear(); OnChanged(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    /// <summary>
    /// An editor built on one inner WinForms control, with button strips left and right. Focus, keys and mouse of
    /// the inner control count as the editor's own.
    /// </summary>
    [ToolboxItem(false)]
    public class EditorControlBase : UltraControlBase
    {
        protected readonly Control inner;
        readonly FlowLayoutPanel leftStrip, rightStrip;
        bool readOnly;

        protected EditorControlBase(Control inner)
        {
            this.inner = inner;
            inner.Dock = DockStyle.Fill;
            leftStrip = NewStrip(DockStyle.Left);
            rightStrip = NewStrip(DockStyle.Right);
            Controls.Add(inner);
            Controls.Add(leftStrip);
            Controls.Add(rightStrip);
            ButtonsLeft = new EditorButtonsCollection();
            ButtonsRight = new EditorButtonsCollection();
            ButtonsLeft.Changed += (s, e) => BuildStrip(leftStrip, ButtonsLeft);
            ButtonsRight.Changed += (s, e) => BuildStrip(rightStrip, ButtonsRight);
            appearanceSlot.AddTarget(inner);
            inner.KeyDown += (s, e) => OnKeyDown(e);
            inner.KeyUp += (s, e) => OnKeyUp(e);
            inner.KeyPress += (s, e) => OnKeyPress(e);
            inner.Click += (s, e) => OnClick(e);
            inner.DoubleClick += (s, e) => OnDoubleClick(e);
            inner.MouseDown += (s, e) => OnMouseDown(e);
            inner.MouseUp += (s, e) => OnMouseUp(e);
            inner.MouseMove += (s, e) => OnMouseMove(e);
            inner.MouseEnter += (s, e) => OnMouseEnter(e);
            inner.MouseLeave += (s, e) => OnMouseLeave(e);
            inner.GotFocus += (s, e) => OnGotFocus(e);
            inner.LostFocus += (s, e) => OnLostFocus(e);
            inner.DragDrop += (s, e) => OnDragDrop(e);
            inner.DragEnter += (s, e) => OnDragEnter(e);
            inner.DragOver += (s, e) => OnDragOver(e);
        }

        static FlowLayoutPanel NewStrip(DockStyle dock) => new FlowLayoutPanel
        {
            Dock = dock, AutoSize = true, AutoSizeMode = AutoSizeMode.GrowAndShrink, WrapContents = false,
            Margin = Padding.Empty, Padding = Padding.Empty, Visible = false
        };

        void BuildStrip(FlowLayoutPanel strip, EditorButtonsCollection buttons)
        {
            strip.SuspendLayout();
            foreach (Control c in strip.Controls) c.Dispose();
            strip.Controls.Clear();
            foreach (EditorButtonBase b in buttons)
            {
                if (!b.Visible) continue;
                var eb = b as EditorButton;
                var btn = new Button
                {
                    Text = eb?.Text ?? "", Tag = b, Enabled = b.Enabled, Margin = Padding.Empty, TabStop = false,
                    FlatStyle = FlatStyle.Standard, Height = Math.Max(ClientSize.Height, 16),
                    Width = eb != null && eb.Width > 0 ? eb.Width + 6 : Math.Max(ClientSize.Height, 16)
                };
                var img = b.Appearance.GetImage(null);
                if (img != null) btn.Image = img;
                btn.Click += (s, e) => OnEditorButtonClick(new EditorButtonEventArgs(b, this));
                strip.Controls.Add(btn);
            }
            strip.Visible = strip.Controls.Count > 0;
            strip.ResumeLayout();
        }

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            foreach (var strip in new[] { leftStrip, rightStrip })
                foreach (Control c in strip.Controls) c.Height = Math.Max(ClientSize.Height, 16);
        }

        public EditorButtonsCollection ButtonsLeft { get; }
        public EditorButtonsCollection ButtonsRight { get; }

        public event EditorButtonEventHandler EditorButtonClick;
        public event EventHandler ValueChanged;
        public event EventHandler AfterExitEditMode;
        public event CancelEventHandler BeforeEnterEditMode;

        protected virtual void OnEditorButtonClick(EditorButtonEventArgs e) => EditorButtonClick?.Invoke(this, e);
        /// <summary>A grid cell that this editor edits shows its buttons; their click comes here with the cell as context.</summary>
        internal void PerformEditorButtonClick(EditorButtonBase button, object context) => OnEditorButtonClick(new EditorButtonEventArgs(button, context));
        protected virtual void OnValueChanged(EventArgs e) => ValueChanged?.Invoke(this, e);

        protected override void OnEnter(EventArgs e)
        {
            // The Cancel flag of these event arguments is never read in this stub, so a handler
            // cannot stop the editor from being entered; in Infragistics, setting Cancel in
            // BeforeEnterEditMode keeps the editor out of edit mode.
            var c = new CancelEventArgs();
            BeforeEnterEditMode?.Invoke(this, c);
            base.OnEnter(e);
        }

        protected override void OnLeave(EventArgs e)
        {
            CommitEdit();
            base.OnLeave(e);
            AfterExitEditMode?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>Takes the typed text as the value when the user leaves the editor.</summary>
        protected virtual void CommitEdit() { }

        /// <summary>Focus on the editor itself moves on to the inner control, whose GotFocus then counts as the editor's.</summary>
        protected override void OnGotFocus(EventArgs e)
        {
            if (!inner.Focused && inner.CanFocus) { inner.Focus(); return; }
            base.OnGotFocus(e);
        }

        protected override void OnLostFocus(EventArgs e)
        {
            if (!inner.Focused) base.OnLostFocus(e);
        }

        public new bool Focus() => inner.CanFocus ? inner.Focus() : base.Focus();
        public new bool Focused => inner.Focused || base.Focused;

        protected override void OnEnabledChanged(EventArgs e)
        {
            base.OnEnabledChanged(e);
            if (!Enabled && appearanceSlot.HasAppearance)
            {
                var a = Appearance;
                if (!a.BackColorDisabled.IsEmpty) AppearanceSlot.SetBackColor(inner, a.BackColorDisabled.A == 255 ? a.BackColorDisabled : Color.Empty);
                if (!a.ForeColorDisabled.IsEmpty) inner.ForeColor = a.ForeColorDisabled;
            }
            else appearanceSlot.Apply();
        }

        public virtual bool ReadOnly { get => readOnly; set => readOnly = value; }
        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
        public bool AlwaysInEditMode { get; set; }
        /// <summary>
        /// Only stored in this stub, so the editor's border does not follow it: the text-box
        /// editors keep the fixed single border of their inner text box, whereas in Infragistics
        /// this property sets the style of the border drawn around the editor.
        /// </summary>
        public UIElementBorderStyle BorderStyle { get; set; }
        public DefaultableBoolean ShowOverflowIndicator { get; set; }

        public override string Text { get => inner.Text; set => inner.Text = value; }
        public override Font Font { get => base.Font; set { base.Font = value; inner.Font = value; } }
        public override ContextMenu ContextMenu { get => base.ContextMenu; set { base.ContextMenu = value; inner.ContextMenu = value; } }
        public override ContextMenuStrip ContextMenuStrip { get => base.ContextMenuStrip; set { base.ContextMenuStrip = value; inner.ContextMenuStrip = value; } }
        public override bool AllowDrop { get => base.AllowDrop; set { base.AllowDrop = value; inner.AllowDrop = value; } }

        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); inner.Font = Font; }

        protected override Size DefaultSize => new Size(100, 21);
    }

    /// <summary>An editor on a text box: selection, maximum length and read-only are the text box's own.</summary>
    [ToolboxItem(false)]
    public class TextBoxEditorBase : EditorControlBase
    {
        protected readonly TextBox textBox;

        protected TextBoxEditorBase() : base(new TextBox { BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle })
        {
            textBox = (TextBox)inner;
            textBox.TextChanged += (s, e) => OnInnerTextChanged();
        }

        protected virtual void OnInnerTextChanged() => OnTextChanged(EventArgs.Empty);

        public override bool ReadOnly { get => textBox.ReadOnly; set => textBox.ReadOnly = value; }
        public int MaxLength { get => textBox.MaxLength; set => textBox.MaxLength = value <= 0 ? 32767 : value; }
        public int SelectionStart { get => textBox.SelectionStart; set => textBox.SelectionStart = value; }
        public string[] Lines => textBox.Lines;
        public void SelectAll() => textBox.SelectAll();
        public void Select(int start, int length) => textBox.Select(start, length);
        public new void Select() => textBox.Select();
        public void ScrollToCaret() => textBox.ScrollToCaret();
        public void Copy() => textBox.Copy();
        public void Paste() => textBox.Paste();
        public void Clear() => textBox.Clear();

        protected void SetHAlign(Appearance a)
        {
            textBox.TextAlign = a.TextHAlign == HAlign.Right ? HorizontalAlignment.Right : a.TextHAlign == HAlign.Center ? HorizontalAlignment.Center
                : a.TextHAlign == HAlign.Left ? HorizontalAlignment.Left : textBox.TextAlign;
        }

        protected override void OnApplyAppearance(Appearance a) => SetHAlign(a);
    }

    /// <summary>The masked editors (numbers and dates): input mask, prompt character, tab navigation, null handling.</summary>
    [ToolboxItem(false)]
    public class UltraWinEditorMaskedControlBase : TextBoxEditorBase
    {
        public MaskedEditTabNavigation TabNavigation { get; set; }
        public char PromptChar { get; set; } = '_';
        public virtual string MaskInput { get; set; }
        public virtual string FormatString { get; set; }
        public IFormatProvider FormatProvider { get; set; }
        public virtual bool Nullable { get; set; }
        public string NullText { get; set; } = "";

        protected override void OnEnter(EventArgs e)
        {
            base.OnEnter(e);
            BeginInvokeSafe(SelectAll);
        }

        protected void BeginInvokeSafe(Action a)
        {
            if (IsHandleCreated) BeginInvoke(a); else a();
        }
    }
}
