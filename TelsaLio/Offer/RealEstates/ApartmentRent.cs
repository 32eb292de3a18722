using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Xml.Serialization;
using TelsaLio.Common;

namespace TelsaLio.Offer.RealEstates
{
    [Serializable]
    [System.CodeDom.Compiler.GeneratedCode("XmlSchemaClassGenerator", "2.0.214.0")]
    [XmlType("ApartmentRent", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [DesignerCategory("code")]
    [XmlRoot("apartmentRent", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    public class ApartmentRent : RealEstate
        , IExtendedApartmentRentGroup, IExtendedApartment, ILivingInformation, IExtendedLivingRent, IBaseLivingRent, IBaseApartment
    {
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("apartmentType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public ApartmentType ApartmentTypeValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ApartmentTypeValueSpecified { get; set; }

        [XmlIgnore]
        public ApartmentType? ApartmentType
        {
            get {
                if( ApartmentTypeValueSpecified )
                    return ApartmentTypeValue;
                return null;
            }
            set {
                ApartmentTypeValue = value.GetValueOrDefault();
                ApartmentTypeValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("floor", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int FloorValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool FloorValueSpecified { get; set; }

        [XmlIgnore]
        public int? Floor
        {
            get {
                if( FloorValueSpecified )
                    return FloorValue;
                return null;
            }
            set {
                FloorValue = value.GetValueOrDefault();
                FloorValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("lift", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool LiftValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LiftValueSpecified { get; set; }

        [XmlIgnore]
        public bool? Lift
        {
            get {
                if( LiftValueSpecified )
                    return LiftValue;
                return null;
            }
            set {
                LiftValue = value.GetValueOrDefault();
                LiftValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("assistedLiving", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool AssistedLivingValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool AssistedLivingValueSpecified { get; set; }

        [XmlIgnore]
        public bool? AssistedLiving
        {
            get {
                if( AssistedLivingValueSpecified )
                    return AssistedLivingValue;
                return null;
            }
            set {
                AssistedLivingValue = value.GetValueOrDefault();
                AssistedLivingValueSpecified = value.HasValue;
            }
        }

        [XmlElement("energyCertificate", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public EnergyPerformanceCertificate EnergyCertificate { get; set; }


        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("cellar", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType CellarValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CellarValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? Cellar
        {
            get {
                if( CellarValueSpecified )
                    return CellarValue;
                return null;
            }
            set {
                CellarValue = value.GetValueOrDefault();
                CellarValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("handicappedAccessible", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType HandicappedAccessibleValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HandicappedAccessibleValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? HandicappedAccessible
        {
            get {
                if( HandicappedAccessibleValueSpecified )
                    return HandicappedAccessibleValue;
                return null;
            }
            set {
                HandicappedAccessibleValue = value.GetValueOrDefault();
                HandicappedAccessibleValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("numberOfParkingSpaces", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int NumberOfParkingSpacesValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfParkingSpacesValueSpecified { get; set; }

        [XmlIgnore]
        public int? NumberOfParkingSpaces
        {
            get {
                if( NumberOfParkingSpacesValueSpecified )
                    return NumberOfParkingSpacesValue;
                return null;
            }
            set {
                NumberOfParkingSpacesValue = value.GetValueOrDefault();
                NumberOfParkingSpacesValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("condition", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public RealEstateCondition ConditionValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConditionValueSpecified { get; set; }

        [XmlIgnore]
        public RealEstateCondition? Condition
        {
            get {
                if( ConditionValueSpecified )
                    return ConditionValue;
                return null;
            }
            set {
                ConditionValue = value.GetValueOrDefault();
                ConditionValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("lastRefurbishment", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int LastRefurbishmentValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LastRefurbishmentValueSpecified { get; set; }

        [XmlIgnore]
        public int? LastRefurbishment
        {
            get {
                if( LastRefurbishmentValueSpecified )
                    return LastRefurbishmentValue;
                return null;
            }
            set {
                LastRefurbishmentValue = value.GetValueOrDefault();
                LastRefurbishmentValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("interiorQuality", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InteriorQuality InteriorQualityValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool InteriorQualityValueSpecified { get; set; }

        [XmlIgnore]
        public InteriorQuality? InteriorQuality
        {
            get {
                if( InteriorQualityValueSpecified )
                    return InteriorQualityValue;
                return null;
            }
            set {
                InteriorQualityValue = value.GetValueOrDefault();
                InteriorQualityValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("constructionYear", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int ConstructionYearValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified { get; set; }

        [XmlIgnore]
        public int? ConstructionYear
        {
            get {
                if( ConstructionYearValueSpecified )
                    return ConstructionYearValue;
                return null;
            }
            set {
                ConstructionYearValue = value.GetValueOrDefault();
                ConstructionYearValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("constructionYearUnknown", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool ConstructionYearUnknownValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValueSpecified { get; set; }

        [XmlIgnore]
        public bool? ConstructionYearUnknown
        {
            get {
                if( ConstructionYearUnknownValueSpecified )
                    return ConstructionYearUnknownValue;
                return null;
            }
            set {
                ConstructionYearUnknownValue = value.GetValueOrDefault();
                ConstructionYearUnknownValueSpecified = value.HasValue;
            }
        }

        [StringLength(50)]
        [XmlElement("freeFrom", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string FreeFrom { get; set; }


        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("heatingType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public HeatingType HeatingTypeValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HeatingTypeValueSpecified { get; set; }

        [XmlIgnore]
        public HeatingType? HeatingType
        {
            get {
                if( HeatingTypeValueSpecified )
                    return HeatingTypeValue;
                return null;
            }
            set {
                HeatingTypeValue = value.GetValueOrDefault();
                HeatingTypeValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("heatingTypeEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public HeatingTypeEnev2014 HeatingTypeEnev2014Value { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HeatingTypeEnev2014ValueSpecified { get; set; }

        [XmlIgnore]
        public HeatingTypeEnev2014? HeatingTypeEnev2014
        {
            get {
                if( HeatingTypeEnev2014ValueSpecified )
                    return HeatingTypeEnev2014Value;
                return null;
            }
            set {
                HeatingTypeEnev2014Value = value.GetValueOrDefault();
                HeatingTypeEnev2014ValueSpecified = value.HasValue;
            }
        }

        [XmlArray("firingTypes", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("firingType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<FiringType> FiringTypes
        {
            get { return _firingTypes; }
            private set { _firingTypes = value; }
        }

        [XmlIgnore]
        public bool FiringTypesSpecified
        {
            get { return FiringTypes.Count != 0; }
        }


        [XmlIgnore] private Collection<FiringType> _firingTypes;
	    
		public ApartmentRent() {
            _firingTypes = new Collection<FiringType>();
            _energySourcesEnev2014 = new Collection<EnergySourceEnev2014>();
        }

        [XmlArray("energySourcesEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("energySourceEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<EnergySourceEnev2014> EnergySourcesEnev2014
        {
            get { return _energySourcesEnev2014; }
            private set { _energySourcesEnev2014 = value; }
        }

        [XmlIgnore]
        public bool EnergySourcesEnev2014Specified
        {
            get { return EnergySourcesEnev2014.Count != 0; }
        }


        [XmlIgnore] private Collection<EnergySourceEnev2014> _energySourcesEnev2014;

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("buildingEnergyRatingType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public BuildingEnergyRatingType BuildingEnergyRatingTypeValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BuildingEnergyRatingTypeValueSpecified { get; set; }

        [XmlIgnore]
        public BuildingEnergyRatingType? BuildingEnergyRatingType
        {
            get {
                if( BuildingEnergyRatingTypeValueSpecified )
                    return BuildingEnergyRatingTypeValue;
                return null;
            }
            set {
                BuildingEnergyRatingTypeValue = value.GetValueOrDefault();
                BuildingEnergyRatingTypeValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("thermalCharacteristic", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ThermalCharacteristicValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ThermalCharacteristicValueSpecified { get; set; }

        [XmlIgnore]
        public double? ThermalCharacteristic
        {
            get {
                if( ThermalCharacteristicValueSpecified )
                    return ThermalCharacteristicValue;
                return null;
            }
            set {
                ThermalCharacteristicValue = value.GetValueOrDefault();
                ThermalCharacteristicValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("energyConsumptionContainsWarmWater", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType EnergyConsumptionContainsWarmWaterValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool EnergyConsumptionContainsWarmWaterValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? EnergyConsumptionContainsWarmWater
        {
            get {
                if( EnergyConsumptionContainsWarmWaterValueSpecified )
                    return EnergyConsumptionContainsWarmWaterValue;
                return null;
            }
            set {
                EnergyConsumptionContainsWarmWaterValue = value.GetValueOrDefault();
                EnergyConsumptionContainsWarmWaterValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("numberOfFloors", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int NumberOfFloorsValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfFloorsValueSpecified { get; set; }

        [XmlIgnore]
        public int? NumberOfFloors
        {
            get {
                if( NumberOfFloorsValueSpecified )
                    return NumberOfFloorsValue;
                return null;
            }
            set {
                NumberOfFloorsValue = value.GetValueOrDefault();
                NumberOfFloorsValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("usableFloorSpace", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double UsableFloorSpaceValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool UsableFloorSpaceValueSpecified { get; set; }

        [XmlIgnore]
        public double? UsableFloorSpace
        {
            get {
                if( UsableFloorSpaceValueSpecified )
                    return UsableFloorSpaceValue;
                return null;
            }
            set {
                UsableFloorSpaceValue = value.GetValueOrDefault();
                UsableFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("numberOfBedRooms", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int NumberOfBedRoomsValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfBedRoomsValueSpecified { get; set; }

        [XmlIgnore]
        public int? NumberOfBedRooms
        {
            get {
                if( NumberOfBedRoomsValueSpecified )
                    return NumberOfBedRoomsValue;
                return null;
            }
            set {
                NumberOfBedRoomsValue = value.GetValueOrDefault();
                NumberOfBedRoomsValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("numberOfBathRooms", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int NumberOfBathRoomsValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfBathRoomsValueSpecified { get; set; }

        [XmlIgnore]
        public int? NumberOfBathRooms
        {
            get {
                if( NumberOfBathRoomsValueSpecified )
                    return NumberOfBathRoomsValue;
                return null;
            }
            set {
                NumberOfBathRoomsValue = value.GetValueOrDefault();
                NumberOfBathRoomsValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("guestToilet", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType GuestToiletValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GuestToiletValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? GuestToilet
        {
            get {
                if( GuestToiletValueSpecified )
                    return GuestToiletValue;
                return null;
            }
            set {
                GuestToiletValue = value.GetValueOrDefault();
                GuestToiletValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("parkingSpaceType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public ParkingSpaceType ParkingSpaceTypeValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ParkingSpaceTypeValueSpecified { get; set; }

        [XmlIgnore]
        public ParkingSpaceType? ParkingSpaceType
        {
            get {
                if( ParkingSpaceTypeValueSpecified )
                    return ParkingSpaceTypeValue;
                return null;
            }
            set {
                ParkingSpaceTypeValue = value.GetValueOrDefault();
                ParkingSpaceTypeValueSpecified = value.HasValue;
            }
        }


        [XmlElement("baseRent", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double BaseRent { get; set; }


        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("totalRent", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double TotalRentValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool TotalRentValueSpecified { get; set; }

        [XmlIgnore]
        public double? TotalRent
        {
            get {
                if( TotalRentValueSpecified )
                    return TotalRentValue;
                return null;
            }
            set {
                TotalRentValue = value.GetValueOrDefault();
                TotalRentValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("serviceCharge", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ServiceChargeValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ServiceChargeValueSpecified { get; set; }

        [XmlIgnore]
        public double? ServiceCharge
        {
            get {
                if( ServiceChargeValueSpecified )
                    return ServiceChargeValue;
                return null;
            }
            set {
                ServiceChargeValue = value.GetValueOrDefault();
                ServiceChargeValueSpecified = value.HasValue;
            }
        }

        [StringLength(50)]
        [XmlElement("deposit", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Deposit { get; set; }


        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("heatingCosts", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double HeatingCostsValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HeatingCostsValueSpecified { get; set; }

        [XmlIgnore]
        public double? HeatingCosts
        {
            get {
                if( HeatingCostsValueSpecified )
                    return HeatingCostsValue;
                return null;
            }
            set {
                HeatingCostsValue = value.GetValueOrDefault();
                HeatingCostsValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("heatingCostsInServiceCharge", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNoNotApplicableType HeatingCostsInServiceChargeValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HeatingCostsInServiceChargeValueSpecified { get; set; }

        [XmlIgnore]
        public YesNoNotApplicableType? HeatingCostsInServiceCharge
        {
            get {
                if( HeatingCostsInServiceChargeValueSpecified )
                    return HeatingCostsInServiceChargeValue;
                return null;
            }
            set {
                HeatingCostsInServiceChargeValue = value.GetValueOrDefault();
                HeatingCostsInServiceChargeValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("calculatedTotalRent", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double CalculatedTotalRentValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CalculatedTotalRentValueSpecified { get; set; }

        [XmlIgnore]
        public double? CalculatedTotalRent
        {
            get {
                if( CalculatedTotalRentValueSpecified )
                    return CalculatedTotalRentValue;
                return null;
            }
            set {
                CalculatedTotalRentValue = value.GetValueOrDefault();
                CalculatedTotalRentValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("calculatedTotalRentScope", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public RentScopeType CalculatedTotalRentScopeValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CalculatedTotalRentScopeValueSpecified { get; set; }

        [XmlIgnore]
        public RentScopeType? CalculatedTotalRentScope
        {
            get {
                if( CalculatedTotalRentScopeValueSpecified )
                    return CalculatedTotalRentScopeValue;
                return null;
            }
            set {
                CalculatedTotalRentScopeValue = value.GetValueOrDefault();
                CalculatedTotalRentScopeValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("petsAllowed", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PetsAllowedType PetsAllowedValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool PetsAllowedValueSpecified { get; set; }

        [XmlIgnore]
        public PetsAllowedType? PetsAllowed
        {
            get {
                if( PetsAllowedValueSpecified )
                    return PetsAllowedValue;
                return null;
            }
            set {
                PetsAllowedValue = value.GetValueOrDefault();
                PetsAllowedValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("parkingSpacePrice", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ParkingSpacePriceValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ParkingSpacePriceValueSpecified { get; set; }

        [XmlIgnore]
        public double? ParkingSpacePrice
        {
            get {
                if( ParkingSpacePriceValueSpecified )
                    return ParkingSpacePriceValue;
                return null;
            }
            set {
                ParkingSpacePriceValue = value.GetValueOrDefault();
                ParkingSpacePriceValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("useAsFlatshareRoom", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType UseAsFlatshareRoomValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool UseAsFlatshareRoomValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? UseAsFlatshareRoom
        {
            get {
                if( UseAsFlatshareRoomValueSpecified )
                    return UseAsFlatshareRoomValue;
                return null;
            }
            set {
                UseAsFlatshareRoomValue = value.GetValueOrDefault();
                UseAsFlatshareRoomValueSpecified = value.HasValue;
            }
        }

        [XmlElement("price", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }

        [XmlElement("livingSpace", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double LivingSpace { get; set; }

        [XmlElement("numberOfRooms", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double NumberOfRooms { get; set; }


        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("energyPerformanceCertificate", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool EnergyPerformanceCertificateValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool EnergyPerformanceCertificateValueSpecified { get; set; }

        [XmlIgnore]
        public bool? EnergyPerformanceCertificate
        {
            get {
                if( EnergyPerformanceCertificateValueSpecified )
                    return EnergyPerformanceCertificateValue;
                return null;
            }
            set {
                EnergyPerformanceCertificateValue = value.GetValueOrDefault();
                EnergyPerformanceCertificateValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("builtInKitchen", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool BuiltInKitchenValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BuiltInKitchenValueSpecified { get; set; }

        [XmlIgnore]
        public bool? BuiltInKitchen
        {
            get {
                if( BuiltInKitchenValueSpecified )
                    return BuiltInKitchenValue;
                return null;
            }
            set {
                BuiltInKitchenValue = value.GetValueOrDefault();
                BuiltInKitchenValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("balcony", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool BalconyValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BalconyValueSpecified { get; set; }

        [XmlIgnore]
        public bool? Balcony
        {
            get {
                if( BalconyValueSpecified )
                    return BalconyValue;
                return null;
            }
            set {
                BalconyValue = value.GetValueOrDefault();
                BalconyValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("certificateOfEligibilityNeeded", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool CertificateOfEligibilityNeededValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CertificateOfEligibilityNeededValueSpecified { get; set; }

        [XmlIgnore]
        public bool? CertificateOfEligibilityNeeded
        {
            get {
                if( CertificateOfEligibilityNeededValueSpecified )
                    return CertificateOfEligibilityNeededValue;
                return null;
            }
            set {
                CertificateOfEligibilityNeededValue = value.GetValueOrDefault();
                CertificateOfEligibilityNeededValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("garden", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool GardenValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GardenValueSpecified { get; set; }

        [XmlIgnore]
        public bool? Garden
        {
            get {
                if( GardenValueSpecified )
                    return GardenValue;
                return null;
            }
            set {
                GardenValue = value.GetValueOrDefault();
                GardenValueSpecified = value.HasValue;
            }
        }

        [XmlElement("courtage", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }

    }
}
