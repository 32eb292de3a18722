namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IGarageInformation
    {

        /// <remarks/>
        GarageType GarageType { get; set; }

        /// <remarks/>
        System.Nullable<int> ConstructionYear { get; set; }

        /// <remarks/>
        System.Nullable<double> LengthGarage { get; set; }

        /// <remarks/>
        System.Nullable<double> WidthGarage { get; set; }

        /// <remarks/>
        System.Nullable<double> HeightGarage { get; set; }

        /// <remarks/>
        System.Nullable<RealEstateCondition> Condition { get; set; }

        /// <remarks/>
        System.Nullable<int> LastRefurbishment { get; set; }
    }
}
