namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedApartmentRentGroup
    {

        /// <remarks/>
        System.Nullable<bool> BuiltInKitchen { get; set; }

        /// <remarks/>
        System.Nullable<bool> Balcony { get; set; }

        /// <remarks/>
        System.Nullable<bool> CertificateOfEligibilityNeeded { get; set; }

        /// <remarks/>
        System.Nullable<bool> Garden { get; set; }

        /// <remarks/>
        CourtageInfo Courtage { get; set; }
    }
}
