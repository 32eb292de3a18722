namespace TelsaLio.Search.Expose {
    using System.Xml.Serialization;
    using System;
    using System.Collections.ObjectModel;
    using System.Diagnostics.CodeAnalysis;
    using System.ComponentModel;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("InvestmentProperty", Namespace="http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    public class InvestmentProperty : ExposeRealEstate, TelsaLio.Common.IExtendedInvestmentGroup, TelsaLio.Common.IBaseInvestment, TelsaLio.Common.IExtendedInvestment, TelsaLio.Common.ICommercialInformation {
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<TelsaLio.Common.FiringType> _firingTypes;
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<TelsaLio.Common.EnergySourceEnev2014> _energySourcesEnev2014;
        
        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price Price {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("industrialArea", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double IndustrialAreaValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool IndustrialAreaValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? IndustrialArea {
            get {
                if (this.IndustrialAreaValueSpecified) {
                    return this.IndustrialAreaValue;
                }
                return default(Nullable<double>);
            }
            set {
                this.IndustrialAreaValue = value.GetValueOrDefault();
                this.IndustrialAreaValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("plotArea", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double PlotAreaValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool PlotAreaValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? PlotArea {
            get {
                if (this.PlotAreaValueSpecified) {
                    return this.PlotAreaValue;
                }
                return default(Nullable<double>);
            }
            set {
                this.PlotAreaValue = value.GetValueOrDefault();
                this.PlotAreaValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("netFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double NetFloorSpaceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool NetFloorSpaceValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? NetFloorSpace {
            get {
                if (this.NetFloorSpaceValueSpecified) {
                    return this.NetFloorSpaceValue;
                }
                return default(Nullable<double>);
            }
            set {
                this.NetFloorSpaceValue = value.GetValueOrDefault();
                this.NetFloorSpaceValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("investmentType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.InvestmentType InvestmentType {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("energyPerformanceCertificate", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool EnergyPerformanceCertificateValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool EnergyPerformanceCertificateValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool? EnergyPerformanceCertificate {
            get {
                if (this.EnergyPerformanceCertificateValueSpecified) {
                    return this.EnergyPerformanceCertificateValue;
                }
                return default(Nullable<bool>);
            }
            set {
                this.EnergyPerformanceCertificateValue = value.GetValueOrDefault();
                this.EnergyPerformanceCertificateValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CourtageInfo Courtage {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("totalFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double TotalFloorSpaceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool TotalFloorSpaceValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? TotalFloorSpace {
            get {
                if (this.TotalFloorSpaceValueSpecified) {
                    return this.TotalFloorSpaceValue;
                }
                return default(Nullable<double>);
            }
            set {
                this.TotalFloorSpaceValue = value.GetValueOrDefault();
                this.TotalFloorSpaceValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("livingSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double LivingSpaceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool LivingSpaceValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? LivingSpace {
            get {
                if (this.LivingSpaceValueSpecified) {
                    return this.LivingSpaceValue;
                }
                return default(Nullable<double>);
            }
            set {
                this.LivingSpaceValue = value.GetValueOrDefault();
                this.LivingSpaceValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("pricePerSQM", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price PricePerSQM {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("priceMultiplier", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double PriceMultiplierValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool PriceMultiplierValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? PriceMultiplier {
            get {
                if (this.PriceMultiplierValueSpecified) {
                    return this.PriceMultiplierValue;
                }
                return default(Nullable<double>);
            }
            set {
                this.PriceMultiplierValue = value.GetValueOrDefault();
                this.PriceMultiplierValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("rentalIncomeActual", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price RentalIncomeActual {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("rentalIncomeTarget", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price RentalIncomeTarget {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("otherCosts", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price OtherCosts {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("listed", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public TelsaLio.Common.YesNotApplicableType ListedValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ListedValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.YesNotApplicableType? Listed {
            get {
                if (this.ListedValueSpecified) {
                    return this.ListedValue;
                }
                return default(Nullable<TelsaLio.Common.YesNotApplicableType>);
            }
            set {
                this.ListedValue = value.GetValueOrDefault();
                this.ListedValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("lift", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.DefaultValueAttribute(TelsaLio.Common.YesNotApplicableType.NOT_APPLICABLE)]
        public TelsaLio.Common.YesNotApplicableType Lift {
            get {
                return this._lift;
            }
            set {
                this._lift = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("energyCertificate", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.EnergyPerformanceCertificate EnergyCertificate {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("distanceToMRS", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int DistanceToMRSValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool DistanceToMRSValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? DistanceToMRS {
            get {
                if (this.DistanceToMRSValueSpecified) {
                    return this.DistanceToMRSValue;
                }
                return default(Nullable<int>);
            }
            set {
                this.DistanceToMRSValue = value.GetValueOrDefault();
                this.DistanceToMRSValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("distanceToFM", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int DistanceToFMValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool DistanceToFMValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? DistanceToFM {
            get {
                if (this.DistanceToFMValueSpecified) {
                    return this.DistanceToFMValue;
                }
                return default(Nullable<int>);
            }
            set {
                this.DistanceToFMValue = value.GetValueOrDefault();
                this.DistanceToFMValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("distanceToPT", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int DistanceToPTValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool DistanceToPTValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? DistanceToPT {
            get {
                if (this.DistanceToPTValueSpecified) {
                    return this.DistanceToPTValue;
                }
                return default(Nullable<int>);
            }
            set {
                this.DistanceToPTValue = value.GetValueOrDefault();
                this.DistanceToPTValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("distanceToAirport", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int DistanceToAirportValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool DistanceToAirportValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? DistanceToAirport {
            get {
                if (this.DistanceToAirportValueSpecified) {
                    return this.DistanceToAirportValue;
                }
                return default(Nullable<int>);
            }
            set {
                this.DistanceToAirportValue = value.GetValueOrDefault();
                this.DistanceToAirportValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("condition", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public TelsaLio.Common.RealEstateCondition ConditionValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConditionValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.RealEstateCondition? Condition {
            get {
                if (this.ConditionValueSpecified) {
                    return this.ConditionValue;
                }
                return default(Nullable<TelsaLio.Common.RealEstateCondition>);
            }
            set {
                this.ConditionValue = value.GetValueOrDefault();
                this.ConditionValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("numberOfParkingSpaces", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int NumberOfParkingSpacesValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool NumberOfParkingSpacesValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? NumberOfParkingSpaces {
            get {
                if (this.NumberOfParkingSpacesValueSpecified) {
                    return this.NumberOfParkingSpacesValue;
                }
                return default(Nullable<int>);
            }
            set {
                this.NumberOfParkingSpacesValue = value.GetValueOrDefault();
                this.NumberOfParkingSpacesValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("parkingSpacePrice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double ParkingSpacePriceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ParkingSpacePriceValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? ParkingSpacePrice {
            get {
                if (this.ParkingSpacePriceValueSpecified) {
                    return this.ParkingSpacePriceValue;
                }
                return default(Nullable<double>);
            }
            set {
                this.ParkingSpacePriceValue = value.GetValueOrDefault();
                this.ParkingSpacePriceValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("lastRefurbishment", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int LastRefurbishmentValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool LastRefurbishmentValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? LastRefurbishment {
            get {
                if (this.LastRefurbishmentValueSpecified) {
                    return this.LastRefurbishmentValue;
                }
                return default(Nullable<int>);
            }
            set {
                this.LastRefurbishmentValue = value.GetValueOrDefault();
                this.LastRefurbishmentValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("interiorQuality", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public TelsaLio.Common.InteriorQuality InteriorQualityValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool InteriorQualityValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.InteriorQuality? InteriorQuality {
            get {
                if (this.InteriorQualityValueSpecified) {
                    return this.InteriorQualityValue;
                }
                return default(Nullable<TelsaLio.Common.InteriorQuality>);
            }
            set {
                this.InteriorQualityValue = value.GetValueOrDefault();
                this.InteriorQualityValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("constructionYear", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public int ConstructionYearValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? ConstructionYear {
            get {
                if (this.ConstructionYearValueSpecified) {
                    return this.ConstructionYearValue;
                }
                return default(Nullable<int>);
            }
            set {
                this.ConstructionYearValue = value.GetValueOrDefault();
                this.ConstructionYearValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("constructionYearUnknown", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool? ConstructionYearUnknown {
            get {
                if (this.ConstructionYearUnknownValueSpecified) {
                    return this.ConstructionYearUnknownValue;
                }
                return default(Nullable<bool>);
            }
            set {
                this.ConstructionYearUnknownValue = value.GetValueOrDefault();
                this.ConstructionYearUnknownValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("freeFrom", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string FreeFrom {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("heatingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public TelsaLio.Common.HeatingType HeatingTypeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool HeatingTypeValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.HeatingType? HeatingType {
            get {
                if (this.HeatingTypeValueSpecified) {
                    return this.HeatingTypeValue;
                }
                return default(Nullable<TelsaLio.Common.HeatingType>);
            }
            set {
                this.HeatingTypeValue = value.GetValueOrDefault();
                this.HeatingTypeValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("heatingTypeEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public TelsaLio.Common.HeatingTypeEnev2014 HeatingTypeEnev2014Value {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool HeatingTypeEnev2014ValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.HeatingTypeEnev2014? HeatingTypeEnev2014 {
            get {
                if (this.HeatingTypeEnev2014ValueSpecified) {
                    return this.HeatingTypeEnev2014Value;
                }
                return default(Nullable<TelsaLio.Common.HeatingTypeEnev2014>);
            }
            set {
                this.HeatingTypeEnev2014Value = value.GetValueOrDefault();
                this.HeatingTypeEnev2014ValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlArrayAttribute("firingTypes", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("firingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.FiringType> FiringTypes {
            get {
                return this._firingTypes;
            }
            private set {
                this._firingTypes = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool FiringTypesSpecified {
            get {
                return FiringTypes.Count != 0;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private TelsaLio.Common.YesNotApplicableType _lift = TelsaLio.Common.YesNotApplicableType.NOT_APPLICABLE;

        public InvestmentProperty() {
            this._firingTypes = new Collection<TelsaLio.Common.FiringType>();
            this._energySourcesEnev2014 = new Collection<TelsaLio.Common.EnergySourceEnev2014>();
        }
        
        [System.Xml.Serialization.XmlArrayAttribute("energySourcesEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("energySourceEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.EnergySourceEnev2014> EnergySourcesEnev2014 {
            get {
                return this._energySourcesEnev2014;
            }
            private set {
                this._energySourcesEnev2014 = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool EnergySourcesEnev2014Specified {
            get {
                return EnergySourcesEnev2014.Count != 0;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("thermalCharacteristic", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double ThermalCharacteristicValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ThermalCharacteristicValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? ThermalCharacteristic {
            get {
                if (this.ThermalCharacteristicValueSpecified) {
                    return this.ThermalCharacteristicValue;
                }
                return default(Nullable<double>);
            }
            set {
                this.ThermalCharacteristicValue = value.GetValueOrDefault();
                this.ThermalCharacteristicValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("energyConsumptionContainsWarmWater", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public TelsaLio.Common.YesNotApplicableType EnergyConsumptionContainsWarmWaterValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool EnergyConsumptionContainsWarmWaterValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.YesNotApplicableType? EnergyConsumptionContainsWarmWater {
            get {
                if (this.EnergyConsumptionContainsWarmWaterValueSpecified) {
                    return this.EnergyConsumptionContainsWarmWaterValue;
                }
                return default(Nullable<TelsaLio.Common.YesNotApplicableType>);
            }
            set {
                this.EnergyConsumptionContainsWarmWaterValue = value.GetValueOrDefault();
                this.EnergyConsumptionContainsWarmWaterValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("buildingEnergyRatingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public TelsaLio.Common.BuildingEnergyRatingType BuildingEnergyRatingTypeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool BuildingEnergyRatingTypeValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.BuildingEnergyRatingType? BuildingEnergyRatingType {
            get {
                if (this.BuildingEnergyRatingTypeValueSpecified) {
                    return this.BuildingEnergyRatingTypeValue;
                }
                return default(Nullable<TelsaLio.Common.BuildingEnergyRatingType>);
            }
            set {
                this.BuildingEnergyRatingTypeValue = value.GetValueOrDefault();
                this.BuildingEnergyRatingTypeValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("additionalArea", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public double AdditionalAreaValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool AdditionalAreaValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? AdditionalArea {
            get {
                if (this.AdditionalAreaValueSpecified) {
                    return this.AdditionalAreaValue;
                }
                return default(Nullable<double>);
            }
            set {
                this.AdditionalAreaValue = value.GetValueOrDefault();
                this.AdditionalAreaValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("numberOfFloors", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string NumberOfFloors {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("additionalCosts", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price AdditionalCosts {
            get;
            set;
        }
    }
}
