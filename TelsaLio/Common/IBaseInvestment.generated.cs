namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseInvestment
    {

        /// <remarks/>
        Price Price { get; set; }

        /// <remarks/>
        System.Nullable<double> IndustrialArea { get; set; }

        /// <remarks/>
        System.Nullable<double> PlotArea { get; set; }

        /// <remarks/>
        System.Nullable<double> NetFloorSpace { get; set; }

        /// <remarks/>
        InvestmentType InvestmentType { get; set; }

        /// <remarks/>
        System.Nullable<bool> EnergyPerformanceCertificate { get; set; }

        /// <remarks/>
        CourtageInfo Courtage { get; set; }
    }
}
