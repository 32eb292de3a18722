namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedInvestment
    {

        /// <remarks/>
        System.Nullable<double> TotalFloorSpace { get; set; }

        /// <remarks/>
        System.Nullable<double> LivingSpace { get; set; }

        /// <remarks/>
        Price PricePerSQM { get; set; }

        /// <remarks/>
        System.Nullable<double> PriceMultiplier { get; set; }

        /// <remarks/>
        Price RentalIncomeActual { get; set; }

        /// <remarks/>
        Price RentalIncomeTarget { get; set; }

        /// <remarks/>
        Price OtherCosts { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Listed { get; set; }

        /// <remarks/>
        YesNotApplicableType Lift { get; set; }

        /// <remarks/>
        EnergyPerformanceCertificate EnergyCertificate { get; set; }
    }
}
