// Stand-in for the Infragistics dock manager: the dock enums, with every value that the callers name.
namespace Infragistics.Win.UltraWinDock
{
    public enum DockedLocation { Floating = 0, DockedLeft = 1, DockedRight = 2, DockedTop = 3, DockedBottom = 4 }
    public enum ChildPaneStyle { Default = 0, HorizontalSplit, VerticalSplit, TabGroup, SlidingGroup }
    public enum DockAreaLayoutStyle
    {
        Default = 0, FillContainer = 1, Fill, FillDockAreas, DisplayPanesOutsideUnpinnedTabAreas, MultiLine, OverlappedTabs,
        PreserveRelativeSizes, SideBySide, SingleBorderLayout
    }
    public enum AnimationSpeed { StandardSpeed = 0, StandardSpeedPlus5, Fast, Fast10, Faster, Fastest, Slow, Slowest, UltraFast, VeryFast, VerySlowly }
    public enum DragWindowStyle { Default = 0, Outline, OutlineWithIndicators, LayeredWindow, LayeredWindowWithIndicators, Docked }
    public enum PaneDoubleClickAction { Default = 0, None, Dock, ToggleAutoHide, Float, Maximize }
}
