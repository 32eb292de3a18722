namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseCommercialRealEstates
    {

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
