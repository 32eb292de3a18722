/// <summary>
/// Holds compile-time string constants for this assembly: the base name of its string resources,
/// its assembly and product names, a description, and its build configuration. Nothing here is
/// computed at run time.
/// </summary>
internal class AssemblyRef {
    public const string BaseResourceName = "Infragistics.Win.UltraWinCalcManager.FormulaBuilder.strings";
    private const string AssemblyPrefix = "Infragistics4";
    internal const string AssemblyName = "Infragistics4.Win.UltraWinCalcManager.v19.2.FormulaBuilder";
    internal const string AssemblyProduct = "Infragistics4.Win.UltraWinCalcManager";
    internal const string AssemblyDescriptionBase = "Infragistics UltraCalcManager component designer library";
    internal const string Configuration = "Release";
}
