// Stands in for the VSTO runtime that hosts the Outlook add-in: OutlookAddInBase with its start-up sequence and host
// item (the Outlook stand-in), the ribbon classes, factories, form-region and task-pane collections; only members called.
// VstoHosts.AddInLoader plays the part of Outlook loading and unloading the add-in: it creates and loads the add-in's
// ribbons (CreateRibbonObjects), which its factory then holds for the windows and for the add-in's ribbon collection.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using Ol = Microsoft.Office.Interop.Outlook;

namespace Microsoft.VisualStudio.Tools.Applications.Runtime
{
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true)]
    public sealed class StartupObjectAttribute : Attribute
    {
        public StartupObjectAttribute(int index) { Index = index; }
        public int Index { get; }
    }

    public interface ICachedDataProvider
    {
        bool IsCacheInitialized { get; }
        void FillCachedData(object hostItem);
        void StartCaching(object hostItem, string memberName);
        void StopCaching(object hostItem, string memberName);
        bool IsCached(object hostItem, string memberName);
        bool NeedsFill(object hostItem, string memberName);
    }
}

namespace Microsoft.Office.Tools
{
    public interface Factory
    {
        CustomTaskPaneCollection CreateCustomTaskPaneCollection(object hostContext, object hostItem, string primaryCookie, string identifier, object containerComponent);
    }

    public sealed class CustomTaskPaneCollection : IDisposable, IEnumerable
    {
        readonly List<object> panes = new List<object>();
        public int Count => panes.Count;
        public void BeginInit() { }
        public void EndInit() { }
        public void Dispose() => panes.Clear();
        public IEnumerator GetEnumerator() => panes.GetEnumerator();
    }
}

namespace Microsoft.Office.Tools.Ribbon
{
    public interface RibbonFactory
    {
        RibbonTab CreateRibbonTab();
        RibbonGroup CreateRibbonGroup();
        RibbonButton CreateRibbonButton();
    }

    public class RibbonUIEventArgs : EventArgs
    {
        public RibbonUIEventArgs(Microsoft.Office.Core.IRibbonUI ribbonUI) { RibbonUI = ribbonUI; }
        public Microsoft.Office.Core.IRibbonUI RibbonUI { get; }
    }

    public class RibbonControlEventArgs : EventArgs
    {
        public RibbonControlEventArgs(RibbonControl control) { Control = control; }
        public RibbonControl Control { get; }
    }

    public interface IRibbonExtension { }

    public delegate void RibbonUIEventHandler(object sender, RibbonUIEventArgs e);
    public delegate void RibbonControlEventHandler(object sender, RibbonControlEventArgs e);

    public abstract class RibbonComponent : Component
    {
        public string Name { get; set; }
        public object Tag { get; set; }
        public void SuspendLayout() { }
        public void ResumeLayout(bool performLayout = true) { }
        public void PerformLayout() { }
    }

    public abstract class RibbonControl : RibbonComponent
    {
        public string Label { get; set; }
        public bool Enabled { get; set; } = true;
        public bool Visible { get; set; } = true;
    }

    public class RibbonButton : RibbonControl
    {
        public Microsoft.Office.Core.RibbonControlSize ControlSize { get; set; }
        public System.Drawing.Image Image { get; set; }
        public bool ShowImage { get; set; }
        public event RibbonControlEventHandler Click;

        /// <summary>What Outlook does when the user clicks the button.</summary>
        public void PerformClick() => Click?.Invoke(this, new RibbonControlEventArgs(this));
    }

    public class RibbonGroup : RibbonControl
    {
        public IList<RibbonControl> Items { get; } = new List<RibbonControl>();
    }

    public class RibbonTab : RibbonControl
    {
        public IList<RibbonGroup> Groups { get; } = new List<RibbonGroup>();
    }

    public class RibbonBase : RibbonComponent, IRibbonExtension
    {
        protected RibbonBase(RibbonFactory factory) { Factory = factory; }
        public RibbonFactory Factory { get; }
        public string RibbonType { get; set; }
        public IList<RibbonTab> Tabs { get; } = new List<RibbonTab>();
        public event RibbonUIEventHandler Load;

        /// <summary>What Outlook does when it shows the ribbon.</summary>
        public void OnLoad(Microsoft.Office.Core.IRibbonUI ribbonUI) => Load?.Invoke(this, new RibbonUIEventArgs(ribbonUI));
    }

    /// <summary>An add-in's ribbon collection (Globals.Ribbons): the ribbons that the runtime loaded for the add-in of this factory.</summary>
    public abstract class RibbonCollectionBase : IEnumerable<IRibbonExtension>
    {
        readonly RibbonFactory factory;
        protected RibbonCollectionBase(RibbonFactory factory) { this.factory = factory; }
        IList<IRibbonExtension> Loaded => (factory as VstoHosts.AddInFactory)?.Ribbons ?? new List<IRibbonExtension>();
        public TRibbon GetRibbon<TRibbon>() where TRibbon : class => Loaded.OfType<TRibbon>().FirstOrDefault();
        public IEnumerator<IRibbonExtension> GetEnumerator() => Loaded.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}

namespace Microsoft.Office.Tools.Outlook
{
    public interface Factory : Microsoft.Office.Tools.Factory
    {
        Microsoft.Office.Tools.Ribbon.RibbonFactory GetRibbonFactory();
    }

    public interface IFormRegion { }

    public class FormRegionCollectionBase : IEnumerable<IFormRegion>
    {
        readonly IList<IFormRegion> list;
        public FormRegionCollectionBase(IList<IFormRegion> list) { this.list = list ?? new List<IFormRegion>(); }
        public int Count => list.Count;
        public IEnumerator<IFormRegion> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }

    public class OutlookAddInBase : ISupportInitialize, IDisposable
    {
        /// <summary>The ribbons of the add-in; the VSTO runtime loads what this answers.</summary>
        protected virtual Microsoft.Office.Tools.Ribbon.IRibbonExtension[] CreateRibbonObjects() => new Microsoft.Office.Tools.Ribbon.IRibbonExtension[0];

        readonly Factory factory;
        readonly IServiceProvider serviceProvider;

        protected OutlookAddInBase(Factory factory, IServiceProvider serviceProvider, string primaryCookie, string identifier)
        {
            this.factory = factory;
            this.serviceProvider = serviceProvider;
        }

        public event EventHandler Startup;
        public event EventHandler Shutdown;

        protected Microsoft.VisualStudio.Tools.Applications.Runtime.ICachedDataProvider DataHost => null;

        /// <summary>The host's object: the Outlook that the service provider hands over, else the running Outlook.</summary>
        protected T GetHostItem<T>(Type type, string primaryCookie)
        {
            var app = serviceProvider?.GetService(type) ?? OfficeHosts.RunningObjects.Get("Outlook.Application") ?? new OfficeHosts.OutlookApplication();
            return (T)app;
        }

        public IList<IFormRegion> GetFormRegions() => new List<IFormRegion>();
        public object GetFormRegions(object window, Type type) => Activator.CreateInstance(type, new object[] { new List<IFormRegion>() });

        protected virtual void Initialize() { }
        protected virtual void InitializeDataBindings() { }
        protected virtual void FinishInitialization() { }
        protected virtual void OnStartup() => Startup?.Invoke(this, EventArgs.Empty);
        protected virtual void OnShutdown() => Shutdown?.Invoke(this, EventArgs.Empty);

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        public void Dispose() { }

        /// <summary>Initialize, data bindings, the ribbons (created, kept by the factory and loaded), then start-up.</summary>
        internal void Load()
        {
            Initialize();
            InitializeDataBindings();
            foreach (var r in CreateRibbonObjects())
            {
                (factory as VstoHosts.AddInFactory)?.Ribbons.Add(r);
                (r as Microsoft.Office.Tools.Ribbon.RibbonBase)?.OnLoad(null);
            }
            FinishInitialization();
        }
        internal void Unload() => OnShutdown();
    }
}

namespace VstoHosts
{
    using Microsoft.Office.Tools.Ribbon;

    /// <summary>The factories that the VSTO runtime hands to an add-in; it keeps the ribbons loaded for that add-in.</summary>
    public class AddInFactory : Microsoft.Office.Tools.Outlook.Factory, RibbonFactory
    {
        public IList<IRibbonExtension> Ribbons { get; } = new List<IRibbonExtension>();

        /// <summary>The loaded ribbons whose RibbonType names the window kind (e.g. Microsoft.Outlook.Explorer).</summary>
        public IEnumerable<RibbonBase> RibbonsFor(string ribbonId) =>
            Ribbons.OfType<RibbonBase>().Where(r => (r.RibbonType ?? "").Split(',').Any(t => string.Equals(t.Trim(), ribbonId, StringComparison.OrdinalIgnoreCase)));

        public RibbonFactory GetRibbonFactory() => this;
        public Microsoft.Office.Tools.CustomTaskPaneCollection CreateCustomTaskPaneCollection(object hostContext, object hostItem, string primaryCookie, string identifier, object containerComponent)
            => new Microsoft.Office.Tools.CustomTaskPaneCollection();
        public RibbonTab CreateRibbonTab() => new RibbonTab();
        public RibbonGroup CreateRibbonGroup() => new RibbonGroup();
        public RibbonButton CreateRibbonButton() => new RibbonButton();
    }

    /// <summary>Loads and unloads an add-in the way Outlook does: Initialize, data bindings, start-up; then shut-down.</summary>
    public static class AddInLoader
    {
        public static void Start(Microsoft.Office.Tools.Outlook.OutlookAddInBase addIn) => addIn.Load();
        public static void Stop(Microsoft.Office.Tools.Outlook.OutlookAddInBase addIn) => addIn.Unload();
    }
}
