/*
 * Holds compile-time string constants that describe this assembly and name its string resources
 * and a separate design-time assembly.
 */
using System;
using System.Reflection;
internal class AssemblyRef
{
    /// <summary>
    /// Resource base name, given without a culture suffix or file extension.
    /// </summary>
    public const String BaseResourceName = "Infragistics.Win.Printing.strings";
    const String AssemblyPrefix = "Infragistics4";
    /// <summary>
    /// Full assembly name with version, culture and public key token, so it identifies one exact
    /// build of the design-time assembly.
    /// </summary>
    public const String Design = "Infragistics4.Win.v12.2.Design, Version=12.2.20122.2061, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";
    internal const String AssemblyName = "Infragistics4.Win.UltraWinPrintPreviewDialog.v12.2";
    internal const String AssemblyProduct = "Infragistics4.Win.UltraWinPrintPreviewDialog";
    internal const String AssemblyDescriptionBase = "Infragistics UltraPrintPreviewDialog Component class library";
    internal const String Configuration = "Release";
    internal const String ProductTitleSuffix = "";
}
