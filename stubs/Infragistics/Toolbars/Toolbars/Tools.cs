// Stand-in for the Infragistics toolbars: the tools (button, state button, popup menu, combo box, masked edit, control
// container) and their shared/instance properties. A tool placed on a toolbar, ribbon group or menu is an instance of
// the root tool with the same key in the manager's Tools: it shares caption, visibility, enabled state, images, check
// state, value and menu contents with it; the manager shows every change on the items that display the tool.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
    /// <summary>The appearance that a tool shows in small or large size.</summary>
    public class ToolAppearances
    {
        readonly ToolPropsBase owner;
        Appearance appearance;
        internal ToolAppearances(ToolPropsBase owner) { this.owner = owner; }

        public Appearance Appearance
        {
            get
            {
                if (appearance == null) Appearance = new Appearance();
                return appearance;
            }
            set
            {
                if (appearance != null) appearance.PropertyChanged -= Changed;
                appearance = value;
                if (appearance != null) appearance.PropertyChanged += Changed;
                owner.OnChanged();
            }
        }

        internal Appearance AppearanceIfSet => appearance;
        /// <summary>
        /// Unlike Appearance above, which is created on first read as Infragistics does,
        /// AppearanceOnMenu, HotTrackAppearance and PressedAppearance stay null until assigned in
        /// this stub, whereas Infragistics creates them on first access.
        /// </summary>
        public Appearance AppearanceOnMenu { get; set; }
        public Appearance HotTrackAppearance { get; set; }
        public Appearance PressedAppearance { get; set; }
        void Changed(object sender, EventArgs e) { owner.OnChanged(); }
    }

    public abstract class ToolPropsBase
    {
        string caption;
        internal event EventHandler Changed;
        internal void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }

        public virtual string Caption { get => caption; set { caption = value; OnChanged(); } }
    }

    /// <summary>The properties that every instance of a tool shares with its root tool.</summary>
    public class SharedProps : ToolPropsBase
    {
        bool visible = true, enabled = true;
        string toolTipText;
        object tag;
        ToolDisplayStyle displayStyle;
        Shortcut shortcut;

        public SharedProps()
        {
            AppearancesSmall = new ToolAppearances(this);
            AppearancesLarge = new ToolAppearances(this);
        }

        public bool Visible { get => visible; set { if (visible != value) { visible = value; OnChanged(); } } }
        public bool Enabled { get => enabled; set { if (enabled != value) { enabled = value; OnChanged(); } } }
        public string ToolTipText { get => toolTipText; set { toolTipText = value; OnChanged(); } }
        public object Tag { get => tag; set => tag = value; }
        public string AccessibleName { get; set; }
        public string AccessibleDescription { get; set; }
        public string Category { get; set; }
        public string CustomizerCaption { get; set; }
        public string DescriptionOnMenu { get; set; }
        public ToolDisplayStyle DisplayStyle { get => displayStyle; set { displayStyle = value; OnChanged(); } }
        public Shortcut Shortcut { get => shortcut; set { shortcut = value; OnChanged(); } }
        public ToolAppearances AppearancesSmall { get; }
        public ToolAppearances AppearancesLarge { get; }
        public int Width { get; set; }
        public int MergeOrder { get; set; }
        public bool Spring { get; set; }
        public bool ShowInCustomizer { get; set; } = true;
    }

    /// <summary>The properties of one placement of a tool.</summary>
    public class InstanceProps : ToolPropsBase
    {
        bool isFirstInGroup;
        DefaultableBoolean visible;

        public bool IsFirstInGroup { get => isFirstInGroup; set { isFirstInGroup = value; OnChanged(); } }
        public DefaultableBoolean Visible { get => visible; set { visible = value; OnChanged(); } }
        public RibbonToolSize MinimumSizeOnRibbon { get; set; }
        public RibbonToolSize MaximumSizeOnRibbon { get; set; }
        public RibbonToolSize PreferredSizeOnRibbon { get; set; }
        public ToolDisplayStyle DisplayStyle { get; set; }
        public int Width { get; set; }
        public Appearance AppearancesSmallAppearance { get; set; }
    }

    public abstract class ToolBase
    {
        AccessibleObject accessibilityObject;

        protected ToolBase(string key)
        {
            Key = key ?? "";
            SharedPropsInternal = new SharedProps();
            SharedPropsInternal.Changed += (s, e) => Manager?.OnToolChanged(this);
            InstanceProps = new InstanceProps();
            InstanceProps.Changed += (s, e) => Manager?.OnToolChanged(this);
        }

        public string Key { get; }
        /// <summary>The properties held by this tool object itself (the designer sets them on the root tools).</summary>
        public SharedProps SharedPropsInternal { get; }
        /// <summary>The properties shared by all instances: the root tool's.</summary>
        public SharedProps SharedProps => RootTool.SharedPropsInternal;
        public InstanceProps InstanceProps { get; }
        public UltraToolbarsManager ToolbarsManager => Manager;
        public bool IsRootTool => Owner == null || Owner is RootToolsCollection;
        public object Tag { get; set; }
        public string CaptionResolved => InstanceProps.Caption ?? SharedProps.Caption ?? Key;
        public bool VisibleResolved => SharedProps.Visible && InstanceProps.Visible != DefaultableBoolean.False;
        public bool EnabledResolved => SharedProps.Enabled;

        /// <summary>Name is the caption, Value the text of an edit tool ("" for the others).</summary>
        public AccessibleObject AccessibilityObject => accessibilityObject ?? (accessibilityObject = new ToolAccessibleObject(this));

        internal ToolsCollection Owner { get; set; }
        internal UltraToolbarsManager Manager => Owner?.Manager;

        /// <summary>The root tool of this key, or the tool itself while it has no manager or is the root.</summary>
        internal ToolBase RootTool
        {
            get
            {
                if (IsRootTool) return this;
                var root = Manager?.Tools.Find(Key);
                return root ?? this;
            }
        }

        /// <summary>A new instance of this tool for another place (same type and key).</summary>
        internal ToolBase CreateInstance()
        {
            return (ToolBase)Activator.CreateInstance(GetType(), Key);
        }

        internal virtual string ValueText => "";

        public override string ToString() => Key;

        sealed class ToolAccessibleObject : AccessibleObject
        {
            readonly ToolBase tool;
            public ToolAccessibleObject(ToolBase tool) { this.tool = tool; }
            public override string Name { get => tool.CaptionResolved; set { } }
            public override string Value { get => tool.RootTool.ValueText ?? ""; set { } }
            public override AccessibleRole Role => AccessibleRole.PushButton;
        }
    }

    public class ButtonTool : ToolBase
    {
        public ButtonTool(string key) : base(key) { }
    }

    public class StateButtonTool : ToolBase
    {
        bool isChecked;

        public StateButtonTool(string key) : base(key) { }
        public StateButtonTool(string key, string optionSetKey) : base(key) { OptionSetKey = optionSetKey; }

        public string OptionSetKey { get; set; }
        public StateButtonMenuDisplayStyle MenuDisplayStyle { get; set; }

        /// <summary>Shared by all instances. A change raises ToolClick, as a click does (InitializeChecked does not).</summary>
        public bool Checked
        {
            get => ((StateButtonTool)RootTool).isChecked;
            set
            {
                var root = (StateButtonTool)RootTool;
                if (root.isChecked == value) return;
                root.isChecked = value;
                Manager?.OnToolChanged(root);
                Manager?.RaiseToolClick(this);
            }
        }

        /// <summary>Sets the check state without raising any event.</summary>
        public void InitializeChecked(bool value)
        {
            var root = (StateButtonTool)RootTool;
            root.isChecked = value;
            Manager?.OnToolChanged(root);
        }
    }

    public enum StateButtonMenuDisplayStyle { DisplayCheckmark = 0, DisplayToolImage }

    public class PopupMenuSettings
    {
        public DefaultableBoolean ShowToolTips { get; set; }
        public DefaultableBoolean ShowIconArea { get; set; }
        public Appearance Appearance { get; set; }
    }

    public class PopupMenuTool : ToolBase
    {
        readonly ToolsCollection tools;

        public PopupMenuTool(string key) : base(key)
        {
            tools = new ToolsCollection(() => Manager);
            Settings = new PopupMenuSettings();
        }

        /// <summary>The menu's tools; every instance of the popup shows the root popup's list.</summary>
        public ToolsCollection Tools => ((PopupMenuTool)RootTool).tools;
        public PopupMenuSettings Settings { get; }
        public bool AllowTearaway { get; set; }
        public PopupMenuDropDownArrowStyle DropDownArrowStyle { get; set; }
    }

    public enum PopupMenuDropDownArrowStyle { Default = 0, None, Standard, Segmented }

    public class ComboBoxTool : ToolBase
    {
        ValueList valueList;
        object value;
        string text;

        public ComboBoxTool(string key) : base(key) { }

        ComboBoxTool Root => (ComboBoxTool)RootTool;

        public ValueList ValueList
        {
            get => Root.valueList ?? (Root.valueList = new ValueList());
            set { Root.valueList = value; Manager?.OnToolChanged(Root); }
        }

        public DropDownStyle DropDownStyle { get; set; }

        /// <summary>The selected item's data value, or the typed text when no item matches.</summary>
        public object Value
        {
            get => Root.value;
            set => SetValue(value, true);
        }

        public string Text
        {
            get
            {
                var r = Root;
                if (r.text != null) return r.text;
                return r.value == null ? "" : r.ValueList.GetText(r.value);
            }
            set
            {
                var item = ValueList.ValueListItems.Find(value);
                if (item != null) SetValue(item.DataValue, true);
                else { Root.text = value; Root.value = value; Manager?.OnToolChanged(Root); Manager?.RaiseToolValueChanged(this); }
            }
        }

        public ValueListItem SelectedItem
        {
            get => Root.value == null ? null : ValueList.ValueListItems.ValueListItemFromValue(Root.value);
            set => SetValue(value?.DataValue, true);
        }

        public int SelectedIndex
        {
            get { var i = SelectedItem; return i == null ? -1 : ValueList.ValueListItems.IndexOf(i); }
            set => SelectedItem = value < 0 || value >= ValueList.ValueListItems.Count ? null : ValueList.ValueListItems[value];
        }

        internal void SetValue(object v, bool raise)
        {
            var r = Root;
            if (Equals(r.value, v) && r.text == null) return;
            r.value = v;
            r.text = null;
            Manager?.OnToolChanged(r);
            if (raise) Manager?.RaiseToolValueChanged(this);
        }

        internal override string ValueText => Text;
    }

    public abstract class MaskedEditToolBase : ToolBase
    {
        object value;
        string editText;

        protected MaskedEditToolBase(string key) : base(key) { }

        MaskedEditToolBase Root => (MaskedEditToolBase)RootTool;

        public string MaskInput { get => Root.maskInputValue; set { Root.maskInputValue = value; Manager?.OnToolChanged(Root); } }
        string maskInputValue;

        public object Value
        {
            get => Root.value;
            set
            {
                var r = Root;
                r.value = value is DBNull ? null : value;
                r.editText = null;
                Manager?.OnToolChanged(r);
                Manager?.RaiseToolValueChanged(this);
            }
        }

        /// <summary>The text being edited; the mask's empty picture (e.g. "__.__.____" for a date) while no value is set.</summary>
        public string CurrentEditText
        {
            get
            {
                var r = Root;
                if (r.editText != null) return r.editText;
                return FormatValue(r.value, r.maskInputValue);
            }
        }

        internal void SetEditText(string s)
        {
            var r = Root;
            r.editText = s;
            object parsed = ParseText(s, r.maskInputValue);
            if (!Equals(parsed, r.value))
            {
                r.value = parsed;
                Manager?.RaiseToolValueChanged(this);
            }
        }

        internal override string ValueText => CurrentEditText;

        internal static string EmptyPicture(string mask)
        {
            if (string.IsNullOrEmpty(mask)) return "";
            // Any mask containing {date} gives the fixed picture "__.__.____" in this stub,
            // whatever the current culture and whatever else the mask holds, unlike Infragistics,
            // where {date} expands to the current culture's short date pattern.
            if (mask.IndexOf("{date}", StringComparison.OrdinalIgnoreCase) >= 0) return "__.__.____";
            var sb = new System.Text.StringBuilder();
            foreach (var c in mask)
                sb.Append("#n9aA&CcL?".IndexOf(c) >= 0 ? '_' : c);
            return sb.ToString();
        }

        static bool IsDateMask(string mask) => mask != null && mask.IndexOf("{date}", StringComparison.OrdinalIgnoreCase) >= 0;

        internal static string FormatValue(object value, string mask)
        {
            if (value == null) return EmptyPicture(mask);
            if (IsDateMask(mask))
            {
                // A date value is always shown as dd.MM.yyyy in this stub, whereas Infragistics
                // formats {date} masks by the current culture's short date pattern.
                try { return Convert.ToDateTime(value).ToString("dd.MM.yyyy"); } catch (FormatException) { } catch (InvalidCastException) { }
            }
            return Convert.ToString(value);
        }

        static object ParseText(string s, string mask)
        {
            if (string.IsNullOrWhiteSpace(s) || s == EmptyPicture(mask)) return null;
            if (IsDateMask(mask))
            {
                DateTime d;
                // Text is always parsed with German (de-DE) culture rules in this stub, so a date
                // typed in another culture's order may be read wrongly or give null. Infragistics
                // parses by the culture the mask uses.
                if (DateTime.TryParse(s, System.Globalization.CultureInfo.GetCultureInfo("de-DE"), System.Globalization.DateTimeStyles.None, out d)) return d;
                return null;
            }
            return s;
        }
    }

    public class MaskedEditTool : MaskedEditToolBase
    {
        public MaskedEditTool(string key) : base(key) { }
    }

    public class ControlContainerTool : ToolBase
    {
        Control control;
        string controlName;

        public ControlContainerTool(string key) : base(key) { }

        ControlContainerTool Root => (ControlContainerTool)RootTool;

        /// <summary>The hosted control; found by ControlName in the manager's container when not set.</summary>
        public Control Control
        {
            get
            {
                var r = Root;
                if (r.control == null && !string.IsNullOrEmpty(r.controlName))
                {
                    var container = Manager?.DockWithinContainer;
                    if (container != null)
                    {
                        var found = container.Controls.Find(r.controlName, true);
                        if (found.Length > 0) r.control = found[0];
                    }
                }
                return r.control;
            }
            set { Root.control = value; Manager?.OnToolChanged(Root); }
        }

        public string ControlName { get => Root.controlName ?? Root.control?.Name; set { Root.controlName = value; } }

        internal override string ValueText => Control?.Text ?? "";
    }
}
