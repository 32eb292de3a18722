using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.CodeDom.Compiler;
using System.Xml.Serialization;
using System.Xml.Schema;
using System.ComponentModel.DataAnnotations;
using TelsaLio.Common;
using System.Collections.ObjectModel;

namespace TelsaLio.Offer.RealEstates {
    [GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [SerializableAttribute()]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("Office", Namespace="http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [XmlRootAttribute("office", Namespace="http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    public class Office : RealEstate, IExtendedOfficeGroup, IExtendedOffice, ICommercialInformation, IBaseCommercialRealEstates {
        
        [XmlElementAttribute("officeType", Form=XmlSchemaForm.Unqualified)]
        public OfficeType OfficeType {
            get;
            set;
        }
        
        [DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [XmlElementAttribute("lift", Form=XmlSchemaForm.Unqualified)]
        public YesNotApplicableType Lift {
            get {
                return this._lift;
            }
            set {
                this._lift = value;
            }
        }
        
        [XmlElementAttribute("cellar", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public YesNotApplicableType CellarValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool CellarValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public YesNotApplicableType? Cellar {
            get {
                if (this.CellarValueSpecified) {
                    return this.CellarValue;
                }
                return null;
            }
            set {
                this.CellarValue = value.GetValueOrDefault();
                this.CellarValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("handicappedAccessible", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public YesNotApplicableType HandicappedAccessibleValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool HandicappedAccessibleValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public YesNotApplicableType? HandicappedAccessible {
            get {
                if (this.HandicappedAccessibleValueSpecified) {
                    return this.HandicappedAccessibleValue;
                }
                return null;
            }
            set {
                this.HandicappedAccessibleValue = value.GetValueOrDefault();
                this.HandicappedAccessibleValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("flooringType", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public FlooringType FlooringTypeValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool FlooringTypeValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public FlooringType? FlooringType {
            get {
                if (this.FlooringTypeValueSpecified) {
                    return this.FlooringTypeValue;
                }
                return null;
            }
            set {
                this.FlooringTypeValue = value.GetValueOrDefault();
                this.FlooringTypeValueSpecified = value.HasValue;
            }
        }
        
        [StringLength(50)]
        [XmlElementAttribute("deposit", Form=XmlSchemaForm.Unqualified)]
        public string Deposit {
            get;
            set;
        }
        
        [XmlElementAttribute("hasCanteen", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public YesNotApplicableType HasCanteenValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool HasCanteenValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public YesNotApplicableType? HasCanteen {
            get {
                if (this.HasCanteenValueSpecified) {
                    return this.HasCanteenValue;
                }
                return null;
            }
            set {
                this.HasCanteenValue = value.GetValueOrDefault();
                this.HasCanteenValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("lanCables", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public ItInfrastructureType LanCablesValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool LanCablesValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public ItInfrastructureType? LanCables {
            get {
                if (this.LanCablesValueSpecified) {
                    return this.LanCablesValue;
                }
                return null;
            }
            set {
                this.LanCablesValue = value.GetValueOrDefault();
                this.LanCablesValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("highVoltage", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public YesNotApplicableType HighVoltageValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool HighVoltageValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public YesNotApplicableType? HighVoltage {
            get {
                if (this.HighVoltageValueSpecified) {
                    return this.HighVoltageValue;
                }
                return null;
            }
            set {
                this.HighVoltageValue = value.GetValueOrDefault();
                this.HighVoltageValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("kitchenComplete", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public YesNotApplicableType KitchenCompleteValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool KitchenCompleteValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public YesNotApplicableType? KitchenComplete {
            get {
                if (this.KitchenCompleteValueSpecified) {
                    return this.KitchenCompleteValue;
                }
                return null;
            }
            set {
                this.KitchenCompleteValue = value.GetValueOrDefault();
                this.KitchenCompleteValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("listed", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public YesNotApplicableType ListedValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ListedValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public YesNotApplicableType? Listed {
            get {
                if (this.ListedValueSpecified) {
                    return this.ListedValue;
                }
                return null;
            }
            set {
                this.ListedValue = value.GetValueOrDefault();
                this.ListedValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("airConditioning", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public AirConditioningType AirConditioningValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool AirConditioningValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public AirConditioningType? AirConditioning {
            get {
                if (this.AirConditioningValueSpecified) {
                    return this.AirConditioningValue;
                }
                return null;
            }
            set {
                this.AirConditioningValue = value.GetValueOrDefault();
                this.AirConditioningValueSpecified = value.HasValue;
            }
        }
        
        [XmlArrayAttribute("officeRentDurations", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItemAttribute("officeRentDuration", Form=XmlSchemaForm.Unqualified)]
        public Collection<OfficeRentDuration> OfficeRentDurations {
            get {
                return this._officeRentDurations;
            }
            private set {
                this._officeRentDurations = value;
            }
        }
        
        [XmlIgnore()]
        public bool OfficeRentDurationsSpecified {
            get {
                return OfficeRentDurations.Count != 0;
            }
        }
        
        [XmlIgnore()]
        private YesNotApplicableType _lift = YesNotApplicableType.NOT_APPLICABLE;
        
        [XmlIgnore()]
        private Collection<OfficeRentDuration> _officeRentDurations;
        
        [XmlIgnore()]
        private YesNotApplicableType _additionalServicesIncluded = YesNotApplicableType.NOT_APPLICABLE;
        
        [XmlIgnore()]
        private Collection<FiringType> _firingTypes;
        
        [XmlIgnore()]
        private Collection<EnergySourceEnev2014> _energySourcesEnev2014;
        
        [XmlElementAttribute("energyCertificate", Form=XmlSchemaForm.Unqualified)]
        public EnergyPerformanceCertificate EnergyCertificate {
            get;
            set;
        }
        
        [DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [XmlElementAttribute("additionalServicesIncluded", Form=XmlSchemaForm.Unqualified)]
        public YesNotApplicableType AdditionalServicesIncluded {
            get {
                return this._additionalServicesIncluded;
            }
            set {
                this._additionalServicesIncluded = value;
            }
        }
        
        [XmlElementAttribute("distanceToMRS", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int DistanceToMRSValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool DistanceToMRSValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public int? DistanceToMRS {
            get {
                if (this.DistanceToMRSValueSpecified) {
                    return this.DistanceToMRSValue;
                }
                return null;
            }
            set {
                this.DistanceToMRSValue = value.GetValueOrDefault();
                this.DistanceToMRSValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("distanceToFM", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int DistanceToFMValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool DistanceToFMValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public int? DistanceToFM {
            get {
                if (this.DistanceToFMValueSpecified) {
                    return this.DistanceToFMValue;
                }
                return null;
            }
            set {
                this.DistanceToFMValue = value.GetValueOrDefault();
                this.DistanceToFMValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("distanceToPT", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int DistanceToPTValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool DistanceToPTValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public int? DistanceToPT {
            get {
                if (this.DistanceToPTValueSpecified) {
                    return this.DistanceToPTValue;
                }
                return null;
            }
            set {
                this.DistanceToPTValue = value.GetValueOrDefault();
                this.DistanceToPTValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("distanceToAirport", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int DistanceToAirportValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool DistanceToAirportValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public int? DistanceToAirport {
            get {
                if (this.DistanceToAirportValueSpecified) {
                    return this.DistanceToAirportValue;
                }
                return null;
            }
            set {
                this.DistanceToAirportValue = value.GetValueOrDefault();
                this.DistanceToAirportValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("condition", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public RealEstateCondition ConditionValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConditionValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public RealEstateCondition? Condition {
            get {
                if (this.ConditionValueSpecified) {
                    return this.ConditionValue;
                }
                return null;
            }
            set {
                this.ConditionValue = value.GetValueOrDefault();
                this.ConditionValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("numberOfParkingSpaces", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int NumberOfParkingSpacesValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool NumberOfParkingSpacesValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public int? NumberOfParkingSpaces {
            get {
                if (this.NumberOfParkingSpacesValueSpecified) {
                    return this.NumberOfParkingSpacesValue;
                }
                return null;
            }
            set {
                this.NumberOfParkingSpacesValue = value.GetValueOrDefault();
                this.NumberOfParkingSpacesValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("parkingSpacePrice", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double ParkingSpacePriceValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ParkingSpacePriceValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public double? ParkingSpacePrice {
            get {
                if (this.ParkingSpacePriceValueSpecified) {
                    return this.ParkingSpacePriceValue;
                }
                return null;
            }
            set {
                this.ParkingSpacePriceValue = value.GetValueOrDefault();
                this.ParkingSpacePriceValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("lastRefurbishment", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int LastRefurbishmentValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool LastRefurbishmentValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public int? LastRefurbishment {
            get {
                if (this.LastRefurbishmentValueSpecified) {
                    return this.LastRefurbishmentValue;
                }
                return null;
            }
            set {
                this.LastRefurbishmentValue = value.GetValueOrDefault();
                this.LastRefurbishmentValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("interiorQuality", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public InteriorQuality InteriorQualityValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool InteriorQualityValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public InteriorQuality? InteriorQuality {
            get {
                if (this.InteriorQualityValueSpecified) {
                    return this.InteriorQualityValue;
                }
                return null;
            }
            set {
                this.InteriorQualityValue = value.GetValueOrDefault();
                this.InteriorQualityValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("constructionYear", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int ConstructionYearValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public int? ConstructionYear {
            get {
                if (this.ConstructionYearValueSpecified) {
                    return this.ConstructionYearValue;
                }
                return null;
            }
            set {
                this.ConstructionYearValue = value.GetValueOrDefault();
                this.ConstructionYearValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("constructionYearUnknown", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public bool? ConstructionYearUnknown {
            get {
                if (this.ConstructionYearUnknownValueSpecified) {
                    return this.ConstructionYearUnknownValue;
                }
                return null;
            }
            set {
                this.ConstructionYearUnknownValue = value.GetValueOrDefault();
                this.ConstructionYearUnknownValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("freeFrom", Form=XmlSchemaForm.Unqualified)]
        public string FreeFrom {
            get;
            set;
        }
        
        [XmlElementAttribute("heatingType", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public HeatingType HeatingTypeValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool HeatingTypeValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public HeatingType? HeatingType {
            get {
                if (this.HeatingTypeValueSpecified) {
                    return this.HeatingTypeValue;
                }
                return null;
            }
            set {
                this.HeatingTypeValue = value.GetValueOrDefault();
                this.HeatingTypeValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("heatingTypeEnev2014", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public HeatingTypeEnev2014 HeatingTypeEnev2014Value {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool HeatingTypeEnev2014ValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public HeatingTypeEnev2014? HeatingTypeEnev2014 {
            get {
                if (this.HeatingTypeEnev2014ValueSpecified) {
                    return this.HeatingTypeEnev2014Value;
                }
                return null;
            }
            set {
                this.HeatingTypeEnev2014Value = value.GetValueOrDefault();
                this.HeatingTypeEnev2014ValueSpecified = value.HasValue;
            }
        }
        
        [XmlArrayAttribute("firingTypes", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItemAttribute("firingType", Form=XmlSchemaForm.Unqualified)]
        public Collection<FiringType> FiringTypes {
            get {
                return this._firingTypes;
            }
            private set {
                this._firingTypes = value;
            }
        }
        
        [XmlIgnore()]
        public bool FiringTypesSpecified {
            get {
                return FiringTypes.Count != 0;
            }
        }
        
        [XmlArrayAttribute("energySourcesEnev2014", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItemAttribute("energySourceEnev2014", Form=XmlSchemaForm.Unqualified)]
        public Collection<EnergySourceEnev2014> EnergySourcesEnev2014 {
            get {
                return this._energySourcesEnev2014;
            }
            private set {
                this._energySourcesEnev2014 = value;
            }
        }
        
        [XmlIgnore()]
        public bool EnergySourcesEnev2014Specified {
            get {
                return EnergySourcesEnev2014.Count != 0;
            }
        }
        
        [XmlElementAttribute("thermalCharacteristic", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double ThermalCharacteristicValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ThermalCharacteristicValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public double? ThermalCharacteristic {
            get {
                if (this.ThermalCharacteristicValueSpecified) {
                    return this.ThermalCharacteristicValue;
                }
                return null;
            }
            set {
                this.ThermalCharacteristicValue = value.GetValueOrDefault();
                this.ThermalCharacteristicValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("energyConsumptionContainsWarmWater", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public YesNotApplicableType EnergyConsumptionContainsWarmWaterValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool EnergyConsumptionContainsWarmWaterValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public YesNotApplicableType? EnergyConsumptionContainsWarmWater {
            get {
                if (this.EnergyConsumptionContainsWarmWaterValueSpecified) {
                    return this.EnergyConsumptionContainsWarmWaterValue;
                }
                return null;
            }
            set {
                this.EnergyConsumptionContainsWarmWaterValue = value.GetValueOrDefault();
                this.EnergyConsumptionContainsWarmWaterValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("buildingEnergyRatingType", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public BuildingEnergyRatingType BuildingEnergyRatingTypeValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool BuildingEnergyRatingTypeValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public BuildingEnergyRatingType? BuildingEnergyRatingType {
            get {
                if (this.BuildingEnergyRatingTypeValueSpecified) {
                    return this.BuildingEnergyRatingTypeValue;
                }
                return null;
            }
            set {
                this.BuildingEnergyRatingTypeValue = value.GetValueOrDefault();
                this.BuildingEnergyRatingTypeValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("additionalArea", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double AdditionalAreaValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool AdditionalAreaValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public double? AdditionalArea {
            get {
                if (this.AdditionalAreaValueSpecified) {
                    return this.AdditionalAreaValue;
                }
                return null;
            }
            set {
                this.AdditionalAreaValue = value.GetValueOrDefault();
                this.AdditionalAreaValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("numberOfFloors", Form=XmlSchemaForm.Unqualified)]
        public string NumberOfFloors {
            get;
            set;
        }
        
        [XmlElementAttribute("additionalCosts", Form=XmlSchemaForm.Unqualified)]
        public Price AdditionalCosts {
            get;
            set;
        }
        
        [XmlElementAttribute("commercializationType", Form=XmlSchemaForm.Unqualified)]
        public CommercializationType CommercializationType {
            get;
            set;
        }
        
        [XmlElementAttribute("price", Form=XmlSchemaForm.Unqualified)]
        public Price Price {
            get;
            set;
        }
        
        [XmlElementAttribute("calculatedPrice", Form=XmlSchemaForm.Unqualified)]
        public Price CalculatedPrice {
            get;
            set;
        }
        
        [XmlElementAttribute("totalFloorSpace", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double TotalFloorSpaceValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool TotalFloorSpaceValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public double? TotalFloorSpace {
            get {
                if (this.TotalFloorSpaceValueSpecified) {
                    return this.TotalFloorSpaceValue;
                }
                return null;
            }
            set {
                this.TotalFloorSpaceValue = value.GetValueOrDefault();
                this.TotalFloorSpaceValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("netFloorSpace", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double NetFloorSpaceValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool NetFloorSpaceValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public double? NetFloorSpace {
            get {
                if (this.NetFloorSpaceValueSpecified) {
                    return this.NetFloorSpaceValue;
                }
                return null;
            }
            set {
                this.NetFloorSpaceValue = value.GetValueOrDefault();
                this.NetFloorSpaceValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("minDivisible", Form=XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double MinDivisibleValue {
            get;
            set;
        }
        
        [XmlIgnore()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool MinDivisibleValueSpecified {
            get;
            set;
        }
        
        [XmlIgnore()]
        public double? MinDivisible {
            get {
                if (this.MinDivisibleValueSpecified) {
                    return this.MinDivisibleValue;
                }
                return null;
            }
            set {
                this.MinDivisibleValue = value.GetValueOrDefault();
                this.MinDivisibleValueSpecified = value.HasValue;
            }
        }
        
        [XmlElementAttribute("courtage", Form=XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage {
            get;
            set;
        }
        
        public Office() {
            this._officeRentDurations = new Collection<OfficeRentDuration>();
            this._firingTypes = new Collection<FiringType>();
            this._energySourcesEnev2014 = new Collection<EnergySourceEnev2014>();
        }
    }
}
