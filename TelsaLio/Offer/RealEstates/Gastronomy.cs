using System;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Xml.Schema;
using System.Xml.Serialization;
using TelsaLio.Common;


namespace TelsaLio.Offer.RealEstates
{
    [GeneratedCode("XmlSchemaClassGenerator", "2.0.214.0")]
    [Serializable]
    [XmlType("Gastronomy", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [XmlRoot("gastronomy", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [DesignerCategory("code")]
    public class Gastronomy :
        RealEstate, IExtendedGastronomyGroup
    {
        [XmlIgnore] private Collection<FiringType> _firingTypes;
        [XmlIgnore] private Collection<EnergySourceEnev2014> _energySourcesEnev2014;

        [XmlElement("gastronomyType", Form = XmlSchemaForm.Unqualified)]
        public GastronomyType GastronomyType { get; set; }

        [XmlElement("listed", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType ListedValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ListedValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? Listed {
            get { //parameterType is YesNotApplicableType, not nullable.
                if (ListedValueSpecified) return ListedValue;
                return null;
            }
            set {
                ListedValue = value.GetValueOrDefault();
                ListedValueSpecified = (value != null);
            }
        }

        [XmlElement("lift", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType LiftValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LiftValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? Lift {
            get { //parameterType is YesNotApplicableType, not nullable.
                if (LiftValueSpecified) return LiftValue;
                return null;
            }
            set {
                LiftValue = value.GetValueOrDefault();
                LiftValueSpecified = (value != null);
            }
        }

        [XmlElement("terrace", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType TerraceValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool TerraceValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? Terrace {
            get { //parameterType is YesNotApplicableType, not nullable.
                if (TerraceValueSpecified) return TerraceValue;
                return null;
            }
            set {
                TerraceValue = value.GetValueOrDefault();
                TerraceValueSpecified = (value != null);
            }
        }

        [XmlElement("numberSeats", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int NumberSeatsValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberSeatsValueSpecified { get; set; }

        [XmlIgnore]
        public int? NumberSeats {
            get { //parameterType is int, not nullable.
                if (NumberSeatsValueSpecified) return NumberSeatsValue;
                return null;
            }
            set {
                NumberSeatsValue = value.GetValueOrDefault();
                NumberSeatsValueSpecified = (value != null);
            }
        }

        [XmlElement("numberBeds", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int NumberBedsValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberBedsValueSpecified { get; set; }

        [XmlIgnore]
        public int? NumberBeds {
            get { //parameterType is int, not nullable.
                if (NumberBedsValueSpecified) return NumberBedsValue;
                return null;
            }
            set {
                NumberBedsValue = value.GetValueOrDefault();
                NumberBedsValueSpecified = (value != null);
            }
        }

        [XmlElement("cellar", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType CellarValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CellarValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? Cellar {
            get { //parameterType is YesNotApplicableType, not nullable.
                if (CellarValueSpecified) return CellarValue;
                return null;
            }
            set {
                CellarValue = value.GetValueOrDefault();
                CellarValueSpecified = (value != null);
            }
        }

        [XmlElement("deposit", Form = XmlSchemaForm.Unqualified)]
        public string Deposit { get; set; }

        [XmlElement("energyCertificate", Form = XmlSchemaForm.Unqualified)]
        public EnergyPerformanceCertificate EnergyCertificate { get; set; }

        [XmlElement("commercializationType", Form = XmlSchemaForm.Unqualified)]
        public CommercializationType CommercializationType { get; set; }

        [XmlElement("price", Form = XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }

        [XmlElement("calculatedPrice", Form = XmlSchemaForm.Unqualified)]
        public Price CalculatedPrice { get; set; }

        [XmlElement("totalFloorSpace", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double TotalFloorSpaceValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool TotalFloorSpaceValueSpecified { get; set; }

        [XmlIgnore]
        public double? TotalFloorSpace {
            get { //parameterType is double, not nullable.
                if (TotalFloorSpaceValueSpecified) return TotalFloorSpaceValue;
                return null;
            }
            set {
                TotalFloorSpaceValue = value.GetValueOrDefault();
                TotalFloorSpaceValueSpecified = (value != null);
            }
        }

        [XmlElement("netFloorSpace", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double NetFloorSpaceValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NetFloorSpaceValueSpecified { get; set; }

        [XmlIgnore]
        public double? NetFloorSpace {
            get { //parameterType is double, not nullable.
                if (NetFloorSpaceValueSpecified) return NetFloorSpaceValue;
                return null;
            }
            set {
                NetFloorSpaceValue = value.GetValueOrDefault();
                NetFloorSpaceValueSpecified = (value != null);
            }
        }

        [XmlElement("minDivisible", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double MinDivisibleValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool MinDivisibleValueSpecified { get; set; }

        [XmlIgnore]
        public double? MinDivisible {
            get { //parameterType is double, not nullable.
                if (MinDivisibleValueSpecified) return MinDivisibleValue;
                return null;
            }
            set {
                MinDivisibleValue = value.GetValueOrDefault();
                MinDivisibleValueSpecified = (value != null);
            }
        }

        [XmlElement("courtage", Form = XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }

        [XmlElement("distanceToMRS", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int DistanceToMRSValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DistanceToMRSValueSpecified { get; set; }

        [XmlIgnore]
        public int? DistanceToMRS {
            get { //parameterType is int, not nullable.
                if (DistanceToMRSValueSpecified) return DistanceToMRSValue;
                return null;
            }
            set {
                DistanceToMRSValue = value.GetValueOrDefault();
                DistanceToMRSValueSpecified = (value != null);
            }
        }

        [XmlElement("distanceToFM", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int DistanceToFMValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DistanceToFMValueSpecified { get; set; }

        [XmlIgnore]
        public int? DistanceToFM {
            get { //parameterType is int, not nullable.
                if (DistanceToFMValueSpecified) return DistanceToFMValue;
                return null;
            }
            set {
                DistanceToFMValue = value.GetValueOrDefault();
                DistanceToFMValueSpecified = (value != null);
            }
        }

        [XmlElement("distanceToPT", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int DistanceToPTValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DistanceToPTValueSpecified { get; set; }

        [XmlIgnore]
        public int? DistanceToPT {
            get { //parameterType is int, not nullable.
                if (DistanceToPTValueSpecified) return DistanceToPTValue;
                return null;
            }
            set {
                DistanceToPTValue = value.GetValueOrDefault();
                DistanceToPTValueSpecified = (value != null);
            }
        }

        [XmlElement("distanceToAirport", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int DistanceToAirportValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DistanceToAirportValueSpecified { get; set; }

        [XmlIgnore]
        public int? DistanceToAirport {
            get { //parameterType is int, not nullable.
                if (DistanceToAirportValueSpecified) return DistanceToAirportValue;
                return null;
            }
            set {
                DistanceToAirportValue = value.GetValueOrDefault();
                DistanceToAirportValueSpecified = (value != null);
            }
        }

        [XmlElement("condition", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public RealEstateCondition ConditionValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConditionValueSpecified { get; set; }

        [XmlIgnore]
        public RealEstateCondition? Condition {
            get { //parameterType is RealEstateCondition, not nullable.
                if (ConditionValueSpecified) return ConditionValue;
                return null;
            }
            set {
                ConditionValue = value.GetValueOrDefault();
                ConditionValueSpecified = (value != null);
            }
        }

        [XmlElement("numberOfParkingSpaces", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int NumberOfParkingSpacesValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfParkingSpacesValueSpecified { get; set; }

        [XmlIgnore]
        public int? NumberOfParkingSpaces {
            get { //parameterType is int, not nullable.
                if (NumberOfParkingSpacesValueSpecified) return NumberOfParkingSpacesValue;
                return null;
            }
            set {
                NumberOfParkingSpacesValue = value.GetValueOrDefault();
                NumberOfParkingSpacesValueSpecified = (value != null);
            }
        }

        [XmlElement("parkingSpacePrice", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double ParkingSpacePriceValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ParkingSpacePriceValueSpecified { get; set; }

        [XmlIgnore]
        public double? ParkingSpacePrice {
            get { //parameterType is double, not nullable.
                if (ParkingSpacePriceValueSpecified) return ParkingSpacePriceValue;
                return null;
            }
            set {
                ParkingSpacePriceValue = value.GetValueOrDefault();
                ParkingSpacePriceValueSpecified = (value != null);
            }
        }

        [XmlElement("lastRefurbishment", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int LastRefurbishmentValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LastRefurbishmentValueSpecified { get; set; }

        [XmlIgnore]
        public int? LastRefurbishment {
            get { //parameterType is int, not nullable.
                if (LastRefurbishmentValueSpecified) return LastRefurbishmentValue;
                return null;
            }
            set {
                LastRefurbishmentValue = value.GetValueOrDefault();
                LastRefurbishmentValueSpecified = (value != null);
            }
        }

        [XmlElement("interiorQuality", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public InteriorQuality InteriorQualityValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool InteriorQualityValueSpecified { get; set; }

        [XmlIgnore]
        public InteriorQuality? InteriorQuality {
            get { //parameterType is InteriorQuality, not nullable.
                if (InteriorQualityValueSpecified) return InteriorQualityValue;
                return null;
            }
            set {
                InteriorQualityValue = value.GetValueOrDefault();
                InteriorQualityValueSpecified = (value != null);
            }
        }

        [XmlElement("constructionYear", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int ConstructionYearValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified { get; set; }

        [XmlIgnore]
        public int? ConstructionYear {
            get { //parameterType is int, not nullable.
                if (ConstructionYearValueSpecified) return ConstructionYearValue;
                return null;
            }
            set {
                ConstructionYearValue = value.GetValueOrDefault();
                ConstructionYearValueSpecified = (value != null);
            }
        }

        [XmlElement("constructionYearUnknown", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValueSpecified { get; set; }

        [XmlIgnore]
        public bool? ConstructionYearUnknown {
            get { //parameterType is bool, not nullable.
                if (ConstructionYearUnknownValueSpecified) return ConstructionYearUnknownValue;
                return null;
            }
            set {
                ConstructionYearUnknownValue = value.GetValueOrDefault();
                ConstructionYearUnknownValueSpecified = (value != null);
            }
        }

        [XmlElement("freeFrom", Form = XmlSchemaForm.Unqualified)]
        public string FreeFrom { get; set; }

        [XmlElement("heatingType", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public HeatingType HeatingTypeValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HeatingTypeValueSpecified { get; set; }

        [XmlIgnore]
        public HeatingType? HeatingType {
            get { //parameterType is HeatingType, not nullable.
                if (HeatingTypeValueSpecified) return HeatingTypeValue;
                return null;
            }
            set {
                HeatingTypeValue = value.GetValueOrDefault();
                HeatingTypeValueSpecified = (value != null);
            }
        }

        [XmlElement("heatingTypeEnev2014", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public HeatingTypeEnev2014 HeatingTypeEnev2014Value { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HeatingTypeEnev2014ValueSpecified { get; set; }

        [XmlIgnore]
        public HeatingTypeEnev2014? HeatingTypeEnev2014 {
            get { //parameterType is HeatingTypeEnev2014, not nullable.
                if (HeatingTypeEnev2014ValueSpecified) return HeatingTypeEnev2014Value;
                return null;
            }
            set {
                HeatingTypeEnev2014Value = value.GetValueOrDefault();
                HeatingTypeEnev2014ValueSpecified = (value != null);
            }
        }

        [XmlArray("firingTypes", Form = XmlSchemaForm.Unqualified)]
        [XmlArrayItem("firingType", Form = XmlSchemaForm.Unqualified)]
        public Collection<FiringType> FiringTypes {
            get => _firingTypes;
            private set => _firingTypes = value;
        }

        [XmlIgnore]
        public bool FiringTypesSpecified => FiringTypes.Count != 0;

        public Gastronomy() {
            _firingTypes = new Collection<FiringType>();
            _energySourcesEnev2014 = new Collection<EnergySourceEnev2014>();
        }

        [XmlArray("energySourcesEnev2014", Form = XmlSchemaForm.Unqualified)]
        [XmlArrayItem("energySourceEnev2014", Form = XmlSchemaForm.Unqualified)]
        public Collection<EnergySourceEnev2014> EnergySourcesEnev2014 {
            get => _energySourcesEnev2014;
            private set => _energySourcesEnev2014 = value;
        }

        [XmlIgnore]
        public bool EnergySourcesEnev2014Specified => EnergySourcesEnev2014.Count != 0;

        [XmlElement("thermalCharacteristic", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double ThermalCharacteristicValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ThermalCharacteristicValueSpecified { get; set; }

        [XmlIgnore]
        public double? ThermalCharacteristic {
            get { //parameterType is double, not nullable.
                if (ThermalCharacteristicValueSpecified) return ThermalCharacteristicValue;
                return null;
            }
            set {
                ThermalCharacteristicValue = value.GetValueOrDefault();
                ThermalCharacteristicValueSpecified = (value != null);
            }
        }

        [XmlElement("energyConsumptionContainsWarmWater", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType EnergyConsumptionContainsWarmWaterValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool EnergyConsumptionContainsWarmWaterValueSpecified { get; set; }

        [XmlIgnore]
        public YesNotApplicableType? EnergyConsumptionContainsWarmWater {
            get { //parameterType is YesNotApplicableType, not nullable.
                if (EnergyConsumptionContainsWarmWaterValueSpecified) return EnergyConsumptionContainsWarmWaterValue;
                return null;
            }
            set {
                EnergyConsumptionContainsWarmWaterValue = value.GetValueOrDefault();
                EnergyConsumptionContainsWarmWaterValueSpecified = (value != null);
            }
        }

        [XmlElement("buildingEnergyRatingType", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public BuildingEnergyRatingType BuildingEnergyRatingTypeValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BuildingEnergyRatingTypeValueSpecified { get; set; }

        [XmlIgnore]
        public BuildingEnergyRatingType? BuildingEnergyRatingType {
            get { //parameterType is BuildingEnergyRatingType, not nullable.
                if (BuildingEnergyRatingTypeValueSpecified) return BuildingEnergyRatingTypeValue;
                return null;
            }
            set {
                BuildingEnergyRatingTypeValue = value.GetValueOrDefault();
                BuildingEnergyRatingTypeValueSpecified = (value != null);
            }
        }

        [XmlElement("additionalArea", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double AdditionalAreaValue { get; set; }

        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool AdditionalAreaValueSpecified { get; set; }

        [XmlIgnore]
        public double? AdditionalArea {
            get { //parameterType is double, not nullable.
                if (AdditionalAreaValueSpecified) return AdditionalAreaValue;
                return null;
            }
            set {
                AdditionalAreaValue = value.GetValueOrDefault();
                AdditionalAreaValueSpecified = (value != null);
            }
        }

        [XmlElement("numberOfFloors", Form = XmlSchemaForm.Unqualified)]
        public string NumberOfFloors { get; set; }

        [XmlElement("additionalCosts", Form = XmlSchemaForm.Unqualified)]
        public Price AdditionalCosts { get; set; }
    }
    
}
