namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseLivingRent
    {

        /// <remarks/>
        double BaseRent { get; set; }

        /// <remarks/>
        System.Nullable<double> TotalRent { get; set; }

        /// <remarks/>
        System.Nullable<double> ServiceCharge { get; set; }

        /// <remarks/>
        string Deposit { get; set; }

        /// <remarks/>
        System.Nullable<double> HeatingCosts { get; set; }

        /// <remarks/>
        System.Nullable<YesNoNotApplicableType> HeatingCostsInServiceCharge { get; set; }

        /// <remarks/>
        System.Nullable<double> CalculatedTotalRent { get; set; }

        /// <remarks/>
        System.Nullable<RentScopeType> CalculatedTotalRentScope { get; set; }

        /// <remarks/>
        System.Nullable<PetsAllowedType> PetsAllowed { get; set; }

        /// <remarks/>
        System.Nullable<double> ParkingSpacePrice { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> UseAsFlatshareRoom { get; set; }

        /// <remarks/>
        Price Price { get; set; }
    }
}
