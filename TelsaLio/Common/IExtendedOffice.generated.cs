namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedOffice
    {

        /// <remarks/>
        OfficeType OfficeType { get; set; }

        /// <remarks/>
        YesNotApplicableType Lift { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Cellar { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> HandicappedAccessible { get; set; }

        /// <remarks/>
        System.Nullable<FlooringType> FlooringType { get; set; }

        /// <remarks/>
        string Deposit { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> HasCanteen { get; set; }

        /// <remarks/>
        System.Nullable<ItInfrastructureType> LanCables { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> HighVoltage { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> KitchenComplete { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Listed { get; set; }

        /// <remarks/>
        System.Nullable<AirConditioningType> AirConditioning { get; set; }

        /// <remarks/>
        EnergyPerformanceCertificate EnergyCertificate { get; set; }

        /// <remarks/>
        YesNotApplicableType AdditionalServicesIncluded { get; set; }
    }
}
