/*
 * Holds string constants for the resource base name, assembly identity and build configuration,
 * building the names from one shared prefix so they stay consistent.
 */
using System;
using System.Windows.Forms;

internal class AssemblyRef
{
    internal const string BaseResourceName = "Infragistics.Win.AppStyling.RunTime.strings";

    private const string AssemblyPrefix = "Infragistics4";
    /// <summary>
    /// Strong-name form with version, culture and public key token; unlike the other names, it is
    /// public.
    /// </summary>
    public const string Design = AssemblyPrefix + ".Win.v19.2.Design" + ", Version=19.2.20192.476, Culture=neutral" + ", PublicKeyToken=7dd5c3163f2cd0cb";
    internal const string AssemblyName = AssemblyPrefix + ".Win.AppStylistSupport" + ".v19.2";
    internal const string AssemblyProduct = AssemblyPrefix + ".Win.AppStylistSupport";
    internal const string AssemblyDescriptionBase = "Infragistics AppStylistSupport Control class library";
    internal const string Configuration = "Release";
    internal const string ProductTitleSuffix = "";
}
