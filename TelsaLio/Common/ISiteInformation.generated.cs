namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface ISiteInformation
    {

        /// <remarks/>
        string FreeFrom { get; set; }

        /// <remarks/>
        System.Nullable<bool> ShortTermConstructible { get; set; }

        /// <remarks/>
        System.Nullable<bool> BuildingPermission { get; set; }

        /// <remarks/>
        System.Nullable<bool> Demolition { get; set; }

        /// <remarks/>
        System.Nullable<SiteDevelopmentType> SiteDevelopmentType { get; set; }

        /// <remarks/>
        System.Nullable<SiteConstructibleType> SiteConstructibleType { get; set; }

        /// <remarks/>
        System.Nullable<double> Grz { get; set; }

        /// <remarks/>
        System.Nullable<double> Gfz { get; set; }

        /// <remarks/>
        System.Nullable<LeaseIntervalType> LeaseInterval { get; set; }
    }
}
