// Stand-in for the Infragistics WinForms controls: ResourceCustomizer (keeps strings set on it), StyleManager (loads a style
// file, throws as a missing file does), the runtime style editor, print-preview event args and two formula-builder types.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Windows.Forms;

namespace Infragistics.Shared
{
    /// <summary>Strings a program puts in place of a library's own texts, by resource name.</summary>
    public class ResourceCustomizer
    {
        readonly Dictionary<string, string> strings = new Dictionary<string, string>(StringComparer.Ordinal);

        public void SetCustomizedString(string name, string customizedText)
        {
            if (name == null) throw new ArgumentNullException(nameof(name));
            if (customizedText == null) strings.Remove(name); else strings[name] = customizedText;
        }

        /// <summary>The customized text, or Nothing when none is set.</summary>
        public string GetCustomizedString(string name) => name != null && strings.TryGetValue(name, out var s) ? s : null;

        /// <summary>The customized text, or the default when none is set.</summary>
        public string GetString(string name, string defaultText) => GetCustomizedString(name) ?? defaultText;
    }
}

namespace Infragistics.Win.SupportDialogs
{
    public static class Resources
    {
        public static Infragistics.Shared.ResourceCustomizer Customizer { get; } = new Infragistics.Shared.ResourceCustomizer();
    }
}

namespace Infragistics.Win.AppStyling
{
    /// <summary>Holds the application style library last loaded; the stand-in controls draw in their own style.</summary>
    public static class StyleManager
    {
        public static string FileName { get; private set; }
        public static byte[] StyleData { get; private set; }

        /// <summary>Loads a style library file; a missing file throws FileNotFoundException.</summary>
        public static void Load(string fileName)
        {
            if (string.IsNullOrEmpty(fileName)) throw new ArgumentNullException(nameof(fileName));
            if (!File.Exists(fileName)) throw new FileNotFoundException("Could not find file '" + fileName + "'.", fileName);
            StyleData = File.ReadAllBytes(fileName);
            FileName = fileName;
        }
    }
}

namespace Infragistics.Win.AppStyling.Runtime
{
    /// <summary>The runtime style editor: lets the user pick a style library file and loads it.</summary>
    public class AppStylistRuntime : Component
    {
        public AppStylistRuntime() { }
        public AppStylistRuntime(IContainer container) { container?.Add(this); }

        public bool Enabled { get; set; } = true;

        public DialogResult ShowRuntimeApplicationStylingEditor(IWin32Window owner, string caption)
        {
            using (var dlg = new OpenFileDialog { Title = caption, Filter = "Style library (*.isl)|*.isl|All files (*.*)|*.*", CheckFileExists = true })
            {
                var r = dlg.ShowDialog(owner);
                if (r == DialogResult.OK) StyleManager.Load(dlg.FileName);
                return r;
            }
        }
    }
}

namespace Infragistics.Win.Printing
{
    /// <summary>Raised before the preview prints; Cancel stops the printing.</summary>
    public class PrintingEventArgs : CancelEventArgs
    {
        public PrintingEventArgs() { }
        public PrintingEventArgs(bool cancel) : base(cancel) { }
    }

    /// <summary>Raised before the page setup dialog shows; Cancel keeps it from showing.</summary>
    public class PageSetupDialogDisplayingEventArgs : CancelEventArgs
    {
        public PageSetupDialogDisplayingEventArgs(PageSetupDialog dialog) { PageSetupDialog = dialog; }
        public PageSetupDialog PageSetupDialog { get; }
    }
}

namespace Infragistics.Win.CalcEngine
{
    /// <summary>A function of the formula engine, as the formula builder's event arguments name it.</summary>
    public abstract class UltraCalcFunction
    {
        public abstract string Name { get; }
    }

    /// <summary>What offers a formula to the formula builder.</summary>
    public interface IFormulaProvider
    {
        string Formula { get; set; }
    }
}
