/*
 * Holds constant assembly, product and resource names used when loading types and resources
 * dynamically, plus one shared resource customizer instance.
 */
namespace Infragistics.Shared
{
    using System;

    /// <summary>
	/// Class containing constants which are useful for dynamic loading.
	/// </summary>
	internal class AssemblyRef
	{
		public const string BaseResourceName = "Infragistics.Win.UltraWinGrid.ExcelExport.strings";

		/// <summary>The assembly name.</summary>
		internal const String AssemblyPrefix = "Infragistics4";
		/// <summary>
		/// Design is built by appending the rest of the strong name to this prefix.
		/// </summary>
		internal const String DesignAssemblyPrefix = "Infragistics4";

		/// <summary>The assembly name of Infragistics4.Win.v19.2.Design.dll</summary>
		public const String Design = DesignAssemblyPrefix + ".Win.v19.2.Design, Version=19.2.20192.476, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";

		internal const String AssemblyName = "Infragistics4.Win.UltraWinGrid.ExcelExport.v19.2";
		internal const String AssemblyProduct = "Infragistics4.Win.UltraWinGrid.ExcelExport";
		internal const String AssemblyDescriptionBase = "Infragistics UltraWinGrid Excel Export class library";
		internal const String Configuration = "Release";
		internal const string ProductTitleSuffix = "";
	}

	internal class ResourceCustomizerLocator
	{
		#region Member Variables
		/// <summary>
		/// Created once during type initialization and shared by every caller; readonly fixes the
		/// reference, though the object it points to can still change.
		/// </summary>
		internal static readonly ResourceCustomizer Customizer = new ResourceCustomizer();
		#endregion Member Variables
	}
}
