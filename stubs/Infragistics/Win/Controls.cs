// Stand-in for the Infragistics WinForms controls: the shared control plumbing (applying an Appearance to a
// WinForms control, the base control for the editors, UI elements and the element filter interfaces).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    /// <summary>
    /// Ties one Appearance property of a control to that control: back colour, fore colour and font are set on
    /// the control (and on extra targets such as an inner text box); the extra action shows alignment or image.
    /// </summary>
    public sealed class AppearanceSlot
    {
        readonly Control control;
        readonly Action<Appearance> extra;
        readonly List<Control> targets = new List<Control>();
        Appearance appearance;
        Font appliedFont, baseFont;
        Color ownBack = Color.Empty;
        bool applying;

        public AppearanceSlot(Control control, Action<Appearance> extra = null)
        {
            this.control = control;
            this.extra = extra;
            targets.Add(control);
            control.FontChanged += (s, e) => { if (!applying && !ReferenceEquals(control.Font, appliedFont)) Apply(); };
            control.Disposed += (s, e) => { if (appearance != null) appearance.PropertyChanged -= OnChanged; };
        }

        /// <summary>Another control that shows the same colours (an editor's inner text box).</summary>
        public void AddTarget(Control target) { targets.Add(target); Apply(); }

        public Appearance Value
        {
            get { if (appearance == null) Value = new Appearance(); return appearance; }
            set
            {
                if (ReferenceEquals(value, appearance)) return;
                if (appearance != null) appearance.PropertyChanged -= OnChanged;
                appearance = value;
                if (appearance != null) appearance.PropertyChanged += OnChanged;
                Apply();
            }
        }

        public bool HasAppearance => appearance != null;

        /// <summary>The control's own back colour, used where the appearance sets none.</summary>
        public Color OwnBackColor { get => ownBack; set { ownBack = value; Apply(); } }

        void OnChanged(object sender, EventArgs e) => Apply();

        public void Apply()
        {
            if (applying) return;
            applying = true;
            try
            {
                var a = appearance;
                Color back = a != null && !a.BackColor.IsEmpty ? a.BackColor : ownBack;
                foreach (var t in targets)
                {
                    if (!back.IsEmpty) SetBackColor(t, t == control || back.A == 255 ? back : Color.Empty);
                    if (a != null && !a.ForeColor.IsEmpty) t.ForeColor = a.ForeColor;
                }
                if (a != null && a.HasFontData)
                {
                    if (!ReferenceEquals(control.Font, appliedFont)) baseFont = control.Font;
                    appliedFont = a.GetFont(baseFont);
                    control.Font = appliedFont;
                }
                if (a != null) extra?.Invoke(a);
            }
            finally { applying = false; }
        }

        internal static void SetBackColor(Control c, Color color)
        {
            if (color.IsEmpty) return;
            try { c.BackColor = color; }
            catch (ArgumentException) { c.BackColor = Color.FromArgb(255, color.R, color.G, color.B); }
        }
    }

    /// <summary>Base of the stand-in controls that are not built on one WinForms control of their own.</summary>
    [ToolboxItem(false)]
    public class UltraControlBase : Control, ISupportInitialize
    {
        protected readonly AppearanceSlot appearanceSlot;

        public UltraControlBase()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.ResizeRedraw, true);
            appearanceSlot = new AppearanceSlot(this, OnApplyAppearance);
        }

        public Appearance Appearance { get => appearanceSlot.Value; set => appearanceSlot.Value = value; }
        public Color BackColorInternal { get => appearanceSlot.OwnBackColor; set => appearanceSlot.OwnBackColor = value; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public TextRenderingMode TextRenderingMode { get; set; }

        /// <summary>Shows the alignment and image parts of the appearance; the base shows colours and font only.</summary>
        protected virtual void OnApplyAppearance(Appearance a) { }

        protected bool Initializing { get; private set; }
        public virtual void BeginInit() { Initializing = true; }
        public virtual void EndInit() { Initializing = false; }
    }

    /// <summary>A rectangle of a control's drawing; the grid and list view build trees of these.</summary>
    public class UIElement
    {
        readonly List<UIElement> children = new List<UIElement>();

        public UIElement() { }
        public UIElement(UIElement parent) { parent?.AddChild(this); }

        public UIElement Parent { get; private set; }
        public virtual Rectangle Rect { get; set; }
        public virtual Control Control => Parent?.Control;
        public virtual object Context => null;
        public IList<UIElement> ChildElements => children;

        public void AddChild(UIElement child) { child.Parent = this; children.Add(child); }

        /// <summary>The element itself or its nearest ancestor of that type, or Nothing.</summary>
        public UIElement GetAncestor(Type type)
        {
            for (var e = this; e != null; e = e.Parent) if (type.IsInstanceOfType(e)) return e;
            return null;
        }

        public UIElement GetDescendant(Type type)
        {
            foreach (var c in children)
            {
                if (type.IsInstanceOfType(c)) return c;
                var d = c.GetDescendant(type);
                if (d != null) return d;
            }
            return null;
        }

        /// <summary>The deepest element under the point, or this one when no child holds it.</summary>
        public UIElement ElementFromPoint(Point point)
        {
            foreach (var c in children) if (c.Rect.Contains(point)) return c.ElementFromPoint(point);
            return Rect.Contains(point) || Parent == null ? this : null;
        }

        /// <summary>The context object (row, cell, item) of this element or an ancestor that is of the type.</summary>
        public object GetContext(Type type)
        {
            for (var e = this; e != null; e = e.Parent)
                if (e.Context != null && (type == null || type.IsInstanceOfType(e.Context))) return e.Context;
            return null;
        }

        public virtual void Invalidate() { Control?.Invalidate(Rect); }
    }

    public interface IUIElementCreationFilter
    {
        bool BeforeCreateChildElements(UIElement parent);
        void AfterCreateChildElements(UIElement parent);
    }

    public interface ISelectionManager
    {
        void DoDragScrollVertical(int timerInterval);
    }
}
