namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedAssistedLiving
    {

        /// <remarks/>
        MarketingType MarketingType { get; set; }

        /// <remarks/>
        FacilityType FacilityType { get; set; }

        /// <remarks/>
        Price MinBaseRent { get; set; }

        /// <remarks/>
        Price MinPurchasePrice { get; set; }

        /// <remarks/>
        System.Nullable<int> ConstructionYear { get; set; }

        /// <remarks/>
        System.Nullable<bool> ConstructionYearUnknown { get; set; }

        /// <remarks/>
        System.Nullable<double> RoomAvailableFrom { get; set; }

        /// <remarks/>
        System.Nullable<double> RoomAvailableTo { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CookingPossibilty { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> ParkingAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CommonRoomsAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> GardenAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> FitnessAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> PoolAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> PublicTransportationAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> AmbulantNursingServiceAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> EmergencyCallInRoomAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> ReceptionManned { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> MedicalAssistanceAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> HomeHelpAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CounselingAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> LoansAvailable { get; set; }

        /// <remarks/>
        System.Nullable<decimal> NumberOfRoomsFrom { get; set; }

        /// <remarks/>
        System.Nullable<decimal> NumberOfRoomsTo { get; set; }

        /// <remarks/>
        EnergyPerformanceCertificate EnergyCertificate { get; set; }

        /// <remarks/>
        System.Nullable<HeatingTypeEnev2014> HeatingTypeEnev2014 { get; set; }

        /// <remarks/>
        System.Nullable<BuildingEnergyRatingType> BuildingEnergyRatingType { get; set; }

        /// <remarks/>
        System.Nullable<double> ThermalCharacteristic { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> EnergyConsumptionContainsWarmWater { get; set; }
    }
}
