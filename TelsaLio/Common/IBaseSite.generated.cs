namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseSite
    {

        /// <remarks/>
        Price Price { get; set; }

        /// <remarks/>
        double PlotArea { get; set; }

        /// <remarks/>
        System.Nullable<double> MinDivisible { get; set; }

        /// <remarks/>
        CourtageInfo Courtage { get; set; }
    }
}
