namespace TelsaLio.Common
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedStore
    {

        /// <remarks/>
        System.Nullable<StoreType> StoreType { get; set; }

        /// <remarks/>
        System.Nullable<LocationClassificationType> LocationClassificationType { get; set; }

        /// <remarks/>
        System.Nullable<double> AreaDivisibleFrom { get; set; }

        /// <remarks/>
        System.Nullable<double> ShopWindowLength { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Listed { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Lift { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> GoodsLift { get; set; }

        /// <remarks/>
        System.Nullable<double> GoodsLiftLoad { get; set; }

        /// <remarks/>
        System.Nullable<double> FloorLoad { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Ramp { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Cellar { get; set; }

        /// <remarks/>
        System.Nullable<SupplyType> SupplyType { get; set; }

        /// <remarks/>
        System.Nullable<FlooringType> FlooringType { get; set; }

        /// <remarks/>
        string Deposit { get; set; }

        /// <remarks/>
        EnergyPerformanceCertificate EnergyCertificate { get; set; }
    }
}
