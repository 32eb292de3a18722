/// <summary>
/// Exposes one shared ResourceCustomizer, created once by the static initializer and reused by
/// every caller.
/// </summary>
internal class ResourceCustomizerLocator {
    internal static readonly Infragistics.Shared.ResourceCustomizer Customizer = new Infragistics.Shared.ResourceCustomizer();
}
