namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseHouseRentGroup
    {

        /// <remarks/>
        Price Price { get; set; }

        /// <remarks/>
        double LivingSpace { get; set; }

        /// <remarks/>
        double PlotArea { get; set; }

        /// <remarks/>
        double NumberOfRooms { get; set; }

        /// <remarks/>
        System.Nullable<bool> EnergyPerformanceCertificate { get; set; }

        /// <remarks/>
        CourtageInfo Courtage { get; set; }

        /// <remarks/>
        bool BuiltInKitchen { get; set; }

        /// <remarks/>
        BudgetPrice CalculatedPrice { get; set; }

        /// <remarks/>
        System.Nullable<bool> GuestToilet { get; set; }

        /// <remarks/>
        System.Nullable<bool> Cellar { get; set; }

        /// <remarks/>
        System.Nullable<bool> IsBarrierFree { get; set; }
    }
}
