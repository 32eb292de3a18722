namespace TelsaLio.Common
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedShortTermAccommodation
    {

        /// <remarks/>
        double? BaseRent { get; set; }

        /// <remarks/>
        System.Nullable<BuildingEnergyRatingType> BuildingEnergyRatingType { get; set; }

        /// <remarks/>
        System.Nullable<bool> Cellar { get; set; }

        /// <remarks/>
        System.Nullable<RealEstateCondition> Condition { get; set; }

        /// <remarks/>
        string Deposit { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> EndRentalDate { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> EnergyConsumptionContainsWarmWater { get; set; }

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
        string Floor { get; set; }

        /// <remarks/>
        System.Nullable<FlatMateGenderType> Gender { get; set; }

        /// <remarks/>
        System.Nullable<bool> GuestToilet { get; set; }

        /// <remarks/>
        System.Nullable<bool> HandicappedAccessible { get; set; }

        /// <remarks/>
        System.Nullable<YesNoNotApplicableType> HasFurniture { get; set; }

        /// <remarks/>
        System.Nullable<HeatingType> HeatingType { get; set; }

        /// <remarks/>
        System.Nullable<HeatingTypeEnev2014> HeatingTypeEnev2014 { get; set; }

        /// <remarks/>
        System.Nullable<bool> Lift { get; set; }

        /// <remarks/>
        System.Nullable<int> MaxNumberOfPersons { get; set; }

        /// <remarks/>
        System.Nullable<double> MaxRentalTime { get; set; }

        /// <remarks/>
        System.Nullable<double> MinRentalTime { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfFloors { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfParkingSpaces { get; set; }

        /// <remarks/>
        System.Nullable<double> ParkingSpacePrice { get; set; }

        /// <remarks/>
        System.Nullable<ParkingSpaceType> ParkingSpaceType { get; set; }

        /// <remarks/>
        System.Nullable<PetsAllowedType> PetsAllowed { get; set; }

        /// <remarks/>
        System.Nullable<double> ServiceCharge { get; set; }

        /// <remarks/>
        System.Nullable<double> ThermalCharacteristic { get; set; }

        /// <remarks/>
        System.Nullable<double> TotalRent { get; set; }

        /// <remarks/>
        System.Nullable<int> ConstructionYear { get; set; }

        /// <remarks/>
        System.Nullable<bool> ConstructionYearUnknown { get; set; }

        /// <remarks/>
        EnergyPerformanceCertificate EnergyCertificate { get; set; }
    }
}
