namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedGastronomyGroup : ICommercialInformation
    {

        /// <remarks/>
        GastronomyType GastronomyType { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Listed { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Lift { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Terrace { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberSeats { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberBeds { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Cellar { get; set; }

        /// <remarks/>
        string Deposit { get; set; }

        /// <remarks/>
        EnergyPerformanceCertificate EnergyCertificate { get; set; }

        /// <remarks/>
        CommercializationType CommercializationType { get; set; }

        /// <remarks/>
        Price Price { get; set; }

        /// <remarks/>
        Price CalculatedPrice { get; set; }

        /// <remarks/>
        System.Nullable<double> TotalFloorSpace { get; set; }

        /// <remarks/>
        System.Nullable<double> NetFloorSpace { get; set; }

        /// <remarks/>
        System.Nullable<double> MinDivisible { get; set; }

        /// <remarks/>
        CourtageInfo Courtage { get; set; }
    }
}
