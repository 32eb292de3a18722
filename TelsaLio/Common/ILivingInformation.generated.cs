namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System.ComponentModel.DataAnnotations;

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface ILivingInformation
    {

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Cellar { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> HandicappedAccessible { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfParkingSpaces { get; set; }

        /// <remarks/>
        System.Nullable<RealEstateCondition> Condition { get; set; }

        /// <remarks/>
        System.Nullable<int> LastRefurbishment { get; set; }

        /// <remarks/>
        System.Nullable<InteriorQuality> InteriorQuality { get; set; }

        /// <remarks/>
        System.Nullable<int> ConstructionYear { get; set; }

        /// <remarks/>
        System.Nullable<bool> ConstructionYearUnknown { get; set; }

        /// <remarks/>
        [StringLength(50)]
        string FreeFrom { get; set; }

        /// <remarks/>
        System.Nullable<HeatingType> HeatingType { get; set; }

        /// <remarks/>
        System.Nullable<HeatingTypeEnev2014> HeatingTypeEnev2014 { get; set; }

        /// <remarks/>
        System.Collections.ObjectModel.Collection<FiringType> FiringTypes
        {
            get;
        }

        /// <remarks/>
        System.Collections.ObjectModel.Collection<EnergySourceEnev2014> EnergySourcesEnev2014
        {
            get;
        }

        /// <remarks/>
        System.Nullable<BuildingEnergyRatingType> BuildingEnergyRatingType { get; set; }

        /// <remarks/>
        System.Nullable<double> ThermalCharacteristic { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> EnergyConsumptionContainsWarmWater { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfFloors { get; set; }

        /// <remarks/>
        System.Nullable<double> UsableFloorSpace { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfBedRooms { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfBathRooms { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> GuestToilet { get; set; }

        /// <remarks/>
        System.Nullable<ParkingSpaceType> ParkingSpaceType { get; set; }
    }
}
