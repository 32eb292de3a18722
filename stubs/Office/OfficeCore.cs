// Stands in for the Office core types (Microsoft.Office.Core) that the add-in compiles against: the command bar
// button of the COM add-in and the ribbon interfaces; only the members called.
namespace Microsoft.Office.Core
{
    public enum RibbonControlSize { RibbonControlSizeRegular = 0, RibbonControlSizeLarge = 1 }

    public delegate void _CommandBarButtonEvents_ClickEventHandler(CommandBarButton Ctrl, ref bool CancelDefault);

    public interface CommandBarButton
    {
        string Caption { get; set; }
        string Tag { get; set; }
        bool Visible { get; set; }
        void Delete(object Temporary = null);
        event _CommandBarButtonEvents_ClickEventHandler Click;
    }

    public interface IRibbonUI
    {
        void Invalidate();
        void InvalidateControl(string ControlID);
    }

    public interface IRibbonExtensibility
    {
        string GetCustomUI(string RibbonID);
    }
}
