namespace TelsaLio.Search.Expose {
    using System.ComponentModel.DataAnnotations;
    using System;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.Collections.ObjectModel;
    using System.Xml.Serialization;
    using TelsaLio.Common;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("ApartmentRent", Namespace="http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    public class ApartmentRent : ExposeRealEstate, IExtendedApartmentRentGroup, IExtendedApartment, ILivingInformation, IExtendedLivingRent, IBaseLivingRent, IBaseApartment {
        
        [System.Xml.Serialization.XmlIgnore]
        private Collection<FiringType> _firingTypes;
        
        [System.Xml.Serialization.XmlIgnore]
        private Collection<EnergySourceEnev2014> _energySourcesEnev2014;
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("apartmentType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public ApartmentType ApartmentTypeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ApartmentTypeValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public ApartmentType? ApartmentType {
            get { return ApartmentTypeValueSpecified ? (ApartmentType?)ApartmentTypeValue : null; }
            set
            {
                ApartmentTypeValue = value.GetValueOrDefault();
                ApartmentTypeValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("floor", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int FloorValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool FloorValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public int? Floor {
            get { return FloorValueSpecified ? (int?)FloorValue : null; }
            set
            {
                FloorValue = value.GetValueOrDefault();
                FloorValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("lift", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool LiftValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LiftValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool? Lift {
            get { return LiftValueSpecified ? (bool?)LiftValue : null; }
            set
            {
                LiftValue = value.GetValueOrDefault();
                LiftValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("assistedLiving", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool AssistedLivingValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool AssistedLivingValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool? AssistedLiving {
            get { return AssistedLivingValueSpecified ? (bool?)AssistedLivingValue : null; }
            set {
                AssistedLivingValue = value.GetValueOrDefault();
                AssistedLivingValueSpecified = value != null;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("energyCertificate", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public EnergyPerformanceCertificate EnergyCertificate {
            get;
            set;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("cellar", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType CellarValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CellarValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public YesNotApplicableType? Cellar {
            get { return CellarValueSpecified ? (YesNotApplicableType?)CellarValue : null; }
            set
            {
                CellarValue = value.GetValueOrDefault();
                CellarValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("handicappedAccessible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType HandicappedAccessibleValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HandicappedAccessibleValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public YesNotApplicableType? HandicappedAccessible {
            get { return HandicappedAccessibleValueSpecified ? (YesNotApplicableType?)HandicappedAccessibleValue : null; }
            set
            {
                HandicappedAccessibleValue = value.GetValueOrDefault();
                HandicappedAccessibleValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("numberOfParkingSpaces", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int NumberOfParkingSpacesValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfParkingSpacesValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public int? NumberOfParkingSpaces {
            get { return NumberOfParkingSpacesValueSpecified ? (int?)NumberOfParkingSpacesValue : null; }
            set
            {
                NumberOfParkingSpacesValue = value.GetValueOrDefault();
                NumberOfParkingSpacesValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("condition", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public RealEstateCondition ConditionValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConditionValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public RealEstateCondition? Condition {
            get { return ConditionValueSpecified ? (RealEstateCondition?)ConditionValue : null; }
            set
            {
                ConditionValue = value.GetValueOrDefault();
                ConditionValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("lastRefurbishment", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int LastRefurbishmentValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LastRefurbishmentValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public int? LastRefurbishment {
            get { return LastRefurbishmentValueSpecified ? (int?)LastRefurbishmentValue : null; }
            set
            {
                LastRefurbishmentValue = value.GetValueOrDefault();
                LastRefurbishmentValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("interiorQuality", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InteriorQuality InteriorQualityValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool InteriorQualityValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public InteriorQuality? InteriorQuality {
            get { return InteriorQualityValueSpecified ? (InteriorQuality?)InteriorQualityValue : null; }
            set
            {
                InteriorQualityValue = value.GetValueOrDefault();
                InteriorQualityValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("constructionYear", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int ConstructionYearValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public int? ConstructionYear {
            get { return ConstructionYearValueSpecified ? (int?)ConstructionYearValue : null; }
            set
            {
                ConstructionYearValue = value.GetValueOrDefault();
                ConstructionYearValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("constructionYearUnknown", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool ConstructionYearUnknownValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool? ConstructionYearUnknown {
            get { return ConstructionYearUnknownValueSpecified ? (bool?)ConstructionYearUnknownValue : null; }
            set
            {
                ConstructionYearUnknownValue = value.GetValueOrDefault();
                ConstructionYearUnknownValueSpecified = value != null;
            }
        }
        
        [StringLength(50)]
        [System.Xml.Serialization.XmlElementAttribute("freeFrom", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string FreeFrom {
            get;
            set;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("heatingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public HeatingType HeatingTypeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HeatingTypeValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public HeatingType? HeatingType {
            get { return HeatingTypeValueSpecified ? (HeatingType?)HeatingTypeValue : null; }
            set
            {
                HeatingTypeValue = value.GetValueOrDefault();
                HeatingTypeValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("heatingTypeEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public HeatingTypeEnev2014 HeatingTypeEnev2014Value {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HeatingTypeEnev2014ValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public HeatingTypeEnev2014? HeatingTypeEnev2014 {
            get { return HeatingTypeEnev2014ValueSpecified ? (HeatingTypeEnev2014?)HeatingTypeEnev2014Value : null; }
            set
            {
                HeatingTypeEnev2014Value = value.GetValueOrDefault();
                HeatingTypeEnev2014ValueSpecified = value != null;
            }
        }
        
        [System.Xml.Serialization.XmlArrayAttribute("firingTypes", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("firingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<FiringType> FiringTypes {
            get
            {
                return this._firingTypes;
            }
            private set
            {
                this._firingTypes = value;
            }
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool FiringTypesSpecified {
            get
            {
                return FiringTypes.Count != 0;
            }
        }
        
        public ApartmentRent()
        {
            this._firingTypes = new Collection<FiringType>();
            this._energySourcesEnev2014 = new Collection<EnergySourceEnev2014>();
        }
        
        [System.Xml.Serialization.XmlArrayAttribute("energySourcesEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("energySourceEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<EnergySourceEnev2014> EnergySourcesEnev2014 {
            get
            {
                return this._energySourcesEnev2014;
            }
            private set
            {
                this._energySourcesEnev2014 = value;
            }
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool EnergySourcesEnev2014Specified {
            get
            {
                return EnergySourcesEnev2014.Count != 0;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("buildingEnergyRatingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public BuildingEnergyRatingType BuildingEnergyRatingTypeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BuildingEnergyRatingTypeValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public BuildingEnergyRatingType? BuildingEnergyRatingType {
            get { return BuildingEnergyRatingTypeValueSpecified ? (BuildingEnergyRatingType?)BuildingEnergyRatingTypeValue : null; }
            set
            {
                BuildingEnergyRatingTypeValue = value.GetValueOrDefault();
                BuildingEnergyRatingTypeValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("thermalCharacteristic", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ThermalCharacteristicValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ThermalCharacteristicValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public double? ThermalCharacteristic {
            get { return ThermalCharacteristicValueSpecified ? (double?)ThermalCharacteristicValue : null; }
            set
            {
                ThermalCharacteristicValue = value.GetValueOrDefault();
                ThermalCharacteristicValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("energyConsumptionContainsWarmWater", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType EnergyConsumptionContainsWarmWaterValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool EnergyConsumptionContainsWarmWaterValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public YesNotApplicableType? EnergyConsumptionContainsWarmWater {
            get { return EnergyConsumptionContainsWarmWaterValueSpecified ? (YesNotApplicableType?)EnergyConsumptionContainsWarmWaterValue : null; }
            set
            {
                EnergyConsumptionContainsWarmWaterValue = value.GetValueOrDefault();
                EnergyConsumptionContainsWarmWaterValueSpecified = value != null;
            }
        }
        
        #region BaseApartment
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("numberOfFloors", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int NumberOfFloorsValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfFloorsValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public int? NumberOfFloors {
            get { return NumberOfFloorsValueSpecified ? (int?)NumberOfFloorsValue : null; }
            set
            {
                NumberOfFloorsValue = value.GetValueOrDefault();
                NumberOfFloorsValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("usableFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double UsableFloorSpaceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool UsableFloorSpaceValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public double? UsableFloorSpace {
            get { return UsableFloorSpaceValueSpecified ? (double?)UsableFloorSpaceValue : null; }
            set
            {
                UsableFloorSpaceValue = value.GetValueOrDefault();
                UsableFloorSpaceValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("numberOfBedRooms", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int NumberOfBedRoomsValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfBedRoomsValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public int? NumberOfBedRooms {
            get { return NumberOfBedRoomsValueSpecified ? (int?)NumberOfBedRoomsValue : null; }
            set
            {
                NumberOfBedRoomsValue = value.GetValueOrDefault();
                NumberOfBedRoomsValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("numberOfBathRooms", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int NumberOfBathRoomsValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfBathRoomsValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public int? NumberOfBathRooms {
            get { return NumberOfBathRoomsValueSpecified ? (int?)NumberOfBathRoomsValue : null; }
            set
            {
                NumberOfBathRoomsValue = value.GetValueOrDefault();
                NumberOfBathRoomsValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("guestToilet", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType GuestToiletValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool GuestToiletValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public YesNotApplicableType? GuestToilet {
            get { return GuestToiletValueSpecified ? (YesNotApplicableType?)GuestToiletValue : null; }
            set
            {
                GuestToiletValue = value.GetValueOrDefault();
                GuestToiletValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("parkingSpaceType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public ParkingSpaceType ParkingSpaceTypeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ParkingSpaceTypeValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public ParkingSpaceType? ParkingSpaceType {
            get { return ParkingSpaceTypeValueSpecified ? (ParkingSpaceType?)ParkingSpaceTypeValue : null; }
            set
            {
                ParkingSpaceTypeValue = value.GetValueOrDefault();
                ParkingSpaceTypeValueSpecified = value != null;
            }
        }
        #endregion // IBaseApartment

        #region IBaseLivingRent
        [System.Xml.Serialization.XmlElementAttribute("baseRent", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double BaseRent {
            get;
            set;
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("totalRent", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double TotalRentValue {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool TotalRentValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public double? TotalRent {
            get { return TotalRentValueSpecified ? (double?)TotalRentValue : null; }
            set
            {
                TotalRentValue = value.GetValueOrDefault();
                TotalRentValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("serviceCharge", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ServiceChargeValue {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ServiceChargeValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public double? ServiceCharge {
            get { return ServiceChargeValueSpecified ? (double?)ServiceChargeValue : null; }
            set
            {
                ServiceChargeValue = value.GetValueOrDefault();
                ServiceChargeValueSpecified = value != null;
            }
        }
        
        [StringLength(50)]
        [System.Xml.Serialization.XmlElementAttribute("deposit", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Deposit {
            get;
            set;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("heatingCosts", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double HeatingCostsValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HeatingCostsValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public double? HeatingCosts {
            get { return HeatingCostsValueSpecified ? (double?)HeatingCostsValue : null; }
            set
            {
                HeatingCostsValue = value.GetValueOrDefault();
                HeatingCostsValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("heatingCostsInServiceCharge", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNoNotApplicableType HeatingCostsInServiceChargeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HeatingCostsInServiceChargeValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public YesNoNotApplicableType? HeatingCostsInServiceCharge {
            get { return HeatingCostsInServiceChargeValueSpecified ? (YesNoNotApplicableType?)HeatingCostsInServiceChargeValue : null; }
            set
            {
                HeatingCostsInServiceChargeValue = value.GetValueOrDefault();
                HeatingCostsInServiceChargeValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("calculatedTotalRent", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double CalculatedTotalRentValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CalculatedTotalRentValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public double? CalculatedTotalRent {
            get { return CalculatedTotalRentValueSpecified ? (double?)CalculatedTotalRentValue : null; }
            set
            {
                CalculatedTotalRentValue = value.GetValueOrDefault();
                CalculatedTotalRentValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("calculatedTotalRentScope", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public RentScopeType CalculatedTotalRentScopeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CalculatedTotalRentScopeValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public RentScopeType? CalculatedTotalRentScope {
            get { return CalculatedTotalRentScopeValueSpecified ? (RentScopeType?)CalculatedTotalRentScopeValue : null; }
            set
            {
                CalculatedTotalRentScopeValue = value.GetValueOrDefault();
                CalculatedTotalRentScopeValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("petsAllowed", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PetsAllowedType PetsAllowedValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool PetsAllowedValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public PetsAllowedType? PetsAllowed {
            get { return PetsAllowedValueSpecified ? (PetsAllowedType?)PetsAllowedValue : null; }
            set
            {
                PetsAllowedValue = value.GetValueOrDefault();
                PetsAllowedValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("parkingSpacePrice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ParkingSpacePriceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ParkingSpacePriceValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public double? ParkingSpacePrice {
            get { return ParkingSpacePriceValueSpecified ? (double?)ParkingSpacePriceValue : null; }
            set
            {
                ParkingSpacePriceValue = value.GetValueOrDefault();
                ParkingSpacePriceValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("useAsFlatshareRoom", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType UseAsFlatshareRoomValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool UseAsFlatshareRoomValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public YesNotApplicableType? UseAsFlatshareRoom {
            get { return UseAsFlatshareRoomValueSpecified ? (YesNotApplicableType?)UseAsFlatshareRoomValue : null; }
            set
            {
                UseAsFlatshareRoomValue = value.GetValueOrDefault();
                UseAsFlatshareRoomValueSpecified = value != null;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price {
            get;
            set;
        }
        #endregion // IBaseLivingRent
        #region IExtendedLivingRent
        [System.Xml.Serialization.XmlElementAttribute("livingSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double LivingSpace {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("numberOfRooms", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double NumberOfRooms {
            get;
            set;
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("energyPerformanceCertificate", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool EnergyPerformanceCertificateValue {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool EnergyPerformanceCertificateValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool? EnergyPerformanceCertificate {
            get { return EnergyPerformanceCertificateValueSpecified ? (bool?)EnergyPerformanceCertificateValue : null; }
            set
            {
                EnergyPerformanceCertificateValue = value.GetValueOrDefault();
                EnergyPerformanceCertificateValueSpecified = value != null;
            }
        }
        #endregion // IExtendedLivingRent
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("builtInKitchen", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool BuiltInKitchenValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BuiltInKitchenValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool? BuiltInKitchen {
            get { return BuiltInKitchenValueSpecified ? (bool?)BuiltInKitchenValue : null; }
            set
            {
                BuiltInKitchenValue = value.GetValueOrDefault();
                BuiltInKitchenValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("balcony", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool BalconyValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BalconyValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool? Balcony {
            get { return BalconyValueSpecified ? (bool?)BalconyValue : null; }
            set
            {
                BalconyValue = value.GetValueOrDefault();
                BalconyValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("certificateOfEligibilityNeeded", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool CertificateOfEligibilityNeededValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CertificateOfEligibilityNeededValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool? CertificateOfEligibilityNeeded {
            get { return CertificateOfEligibilityNeededValueSpecified ? (bool?)CertificateOfEligibilityNeededValue : null; }
            set
            {
                CertificateOfEligibilityNeededValue = value.GetValueOrDefault();
                CertificateOfEligibilityNeededValueSpecified = value != null;
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("garden", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool GardenValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnore]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool GardenValueSpecified {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnore]
        public bool? Garden {
            get { return GardenValueSpecified ? (bool?)GardenValue : null; }
            set
            {
                GardenValueSpecified = value != null;
                GardenValue = value.GetValueOrDefault();
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage {
            get;
            set;
        }
    }
}
