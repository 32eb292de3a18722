namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface ICommercialInformation
    {

        /// <remarks/>
        System.Nullable<int> DistanceToMRS { get; set; }

        /// <remarks/>
        System.Nullable<int> DistanceToFM { get; set; }

        /// <remarks/>
        System.Nullable<int> DistanceToPT { get; set; }

        /// <remarks/>
        System.Nullable<int> DistanceToAirport { get; set; }

        /// <remarks/>
        System.Nullable<RealEstateCondition> Condition { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfParkingSpaces { get; set; }

        /// <remarks/>
        System.Nullable<double> ParkingSpacePrice { get; set; }

        /// <remarks/>
        System.Nullable<int> LastRefurbishment { get; set; }

        /// <remarks/>
        System.Nullable<InteriorQuality> InteriorQuality { get; set; }

        /// <remarks/>
        System.Nullable<int> ConstructionYear { get; set; }

        /// <remarks/>
        System.Nullable<bool> ConstructionYearUnknown { get; set; }

        /// <remarks/>
        string FreeFrom { get; set; }

        /// <remarks/>
        System.Nullable<HeatingType> HeatingType { get; set; }

        /// <remarks/>
        System.Nullable<HeatingTypeEnev2014> HeatingTypeEnev2014 { get; set; }

        /// <remarks/>
        System.Nullable<double> ThermalCharacteristic { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> EnergyConsumptionContainsWarmWater { get; set; }

        /// <remarks/>
        System.Nullable<BuildingEnergyRatingType> BuildingEnergyRatingType { get; set; }

        /// <remarks/>
        System.Nullable<double> AdditionalArea { get; set; }

        /// <remarks/>
        string NumberOfFloors { get; set; }

        /// <remarks/>
        Price AdditionalCosts { get; set; }
    }
}
