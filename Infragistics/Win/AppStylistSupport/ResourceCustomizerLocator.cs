/*
 * Exposes a single shared ResourceCustomizer, created once at type initialization, through a
 * static readonly field.
 */
#region Using directives


#endregion // Using directives

internal class ResourceCustomizerLocator
{






#region ResourceCustomizer
internal static readonly Infragistics.Shared.ResourceCustomizer Customizer = new Infragistics.Shared.ResourceCustomizer();
#endregion // ResourceCustomizer

}
