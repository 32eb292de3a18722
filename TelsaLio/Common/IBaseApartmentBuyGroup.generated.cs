namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseApartmentBuyGroup
    {

        /// <remarks/>
        Price Price { get; set; }

        /// <remarks/>
        double LivingSpace { get; set; }

        /// <remarks/>
        double NumberOfRooms { get; set; }

        /// <remarks/>
        System.Nullable<bool> EnergyPerformanceCertificate { get; set; }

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

        /// <remarks/>
        System.Nullable<bool> Lift { get; set; }

        /// <remarks/>
        System.Nullable<bool> GuestToilet { get; set; }

        /// <remarks/>
        System.Nullable<bool> Cellar { get; set; }

        /// <remarks/>
        System.Nullable<bool> IsBarrierFree { get; set; }
    }
}
