namespace TelsaLio.Common
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedSpecialPurpose
    {

        /// <remarks/>
        SpecialPurposeType SpecialPurposePropertyType { get; set; }

        /// <remarks/>
        System.Nullable<double> AreaDivisibleFrom { get; set; }

        /// <remarks/>
        System.Nullable<double> PlotArea { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Listed { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Lift { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Basement { get; set; }

        /// <remarks/>
        System.Nullable<FlooringType> FlooringType { get; set; }

        /// <remarks/>
        string Deposit { get; set; }

        /// <remarks/>
        EnergyPerformanceCertificate EnergyCertificate { get; set; }
    }
}
