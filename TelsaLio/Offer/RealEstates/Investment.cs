namespace TelsaLio.Offer.RealEstates {
    using System.Xml;
    using System.ComponentModel;
    using System;
    using System.Xml.Schema;
    using System.Xml.Serialization;
    using System.Collections.Generic;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("Investment", Namespace="http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlRootAttribute("investment", Namespace="http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    public class Investment : RealEstate, TelsaLio.Common.IExtendedInvestmentGroup, TelsaLio.Common.IBaseInvestment, TelsaLio.Common.IExtendedInvestment, TelsaLio.Common.ICommercialInformation {
        
        private System.Collections.ObjectModel.Collection<TelsaLio.Common.FiringType> _firingTypes;
        
        private System.Collections.ObjectModel.Collection<TelsaLio.Common.EnergySourceEnev2014> _energySourcesEnev2014;
        
        [System.Xml.Serialization.XmlElement("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price Price {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("industrialArea", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double IndustrialAreaValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool IndustrialAreaValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<double> IndustrialArea {
            get {
                if ((this.IndustrialAreaValueSpecified == true)) {
                    return new System.Nullable<double>(this.IndustrialAreaValue);
                }
                else {
                    return new System.Nullable<double>();
                }
            }
            set {
                this.IndustrialAreaValue = value.GetValueOrDefault();
                this.IndustrialAreaValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("plotArea", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double PlotAreaValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool PlotAreaValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<double> PlotArea {
            get {
                if ((this.PlotAreaValueSpecified == true)) {
                    return new System.Nullable<double>(this.PlotAreaValue);
                }
                else {
                    return new System.Nullable<double>();
                }
            }
            set {
                this.PlotAreaValue = value.GetValueOrDefault();
                this.PlotAreaValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("netFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double NetFloorSpaceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NetFloorSpaceValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<double> NetFloorSpace {
            get {
                if ((this.NetFloorSpaceValueSpecified == true)) {
                    return new System.Nullable<double>(this.NetFloorSpaceValue);
                }
                else {
                    return new System.Nullable<double>();
                }
            }
            set {
                this.NetFloorSpaceValue = value.GetValueOrDefault();
                this.NetFloorSpaceValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("investmentType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.InvestmentType InvestmentType {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("energyPerformanceCertificate", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool EnergyPerformanceCertificateValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool EnergyPerformanceCertificateValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<bool> EnergyPerformanceCertificate {
            get {
                if ((this.EnergyPerformanceCertificateValueSpecified == true)) {
                    return new System.Nullable<bool>(this.EnergyPerformanceCertificateValue);
                }
                else {
                    return new System.Nullable<bool>();
                }
            }
            set {
                this.EnergyPerformanceCertificateValue = value.GetValueOrDefault();
                this.EnergyPerformanceCertificateValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CourtageInfo Courtage {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("totalFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double TotalFloorSpaceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool TotalFloorSpaceValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<double> TotalFloorSpace {
            get {
                if ((this.TotalFloorSpaceValueSpecified == true)) {
                    return new System.Nullable<double>(this.TotalFloorSpaceValue);
                }
                else {
                    return new System.Nullable<double>();
                }
            }
            set {
                this.TotalFloorSpaceValue = value.GetValueOrDefault();
                this.TotalFloorSpaceValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("livingSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double LivingSpaceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LivingSpaceValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<double> LivingSpace {
            get {
                if ((this.LivingSpaceValueSpecified == true)) {
                    return new System.Nullable<double>(this.LivingSpaceValue);
                }
                else {
                    return new System.Nullable<double>();
                }
            }
            set {
                this.LivingSpaceValue = value.GetValueOrDefault();
                this.LivingSpaceValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("pricePerSQM", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price PricePerSQM {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("priceMultiplier", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double PriceMultiplierValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool PriceMultiplierValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<double> PriceMultiplier {
            get {
                if ((this.PriceMultiplierValueSpecified == true)) {
                    return new System.Nullable<double>(this.PriceMultiplierValue);
                }
                else {
                    return new System.Nullable<double>();
                }
            }
            set {
                this.PriceMultiplierValue = value.GetValueOrDefault();
                this.PriceMultiplierValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("rentalIncomeActual", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price RentalIncomeActual {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("rentalIncomeTarget", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price RentalIncomeTarget {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("otherCosts", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price OtherCosts {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("listed", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.YesNotApplicableType ListedValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ListedValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<TelsaLio.Common.YesNotApplicableType> Listed {
            get {
                if ((this.ListedValueSpecified == true)) {
                    return new System.Nullable<TelsaLio.Common.YesNotApplicableType>(this.ListedValue);
                }
                else {
                    return new System.Nullable<TelsaLio.Common.YesNotApplicableType>();
                }
            }
            set {
                this.ListedValue = value.GetValueOrDefault();
                this.ListedValueSpecified = value.HasValue;
            }
        }
        
        private TelsaLio.Common.YesNotApplicableType _lift = TelsaLio.Common.YesNotApplicableType.NOT_APPLICABLE;
        
        [System.Xml.Serialization.XmlElement("lift", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [DefaultValue(TelsaLio.Common.YesNotApplicableType.NOT_APPLICABLE)]
        public TelsaLio.Common.YesNotApplicableType Lift {
            get {
                return this._lift;
            }
            set {
                this._lift = value;
            }
        }
        
        [System.Xml.Serialization.XmlElement("energyCertificate", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.EnergyPerformanceCertificate EnergyCertificate {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("distanceToMRS", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int DistanceToMRSValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool DistanceToMRSValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<int> DistanceToMRS {
            get {
                if ((this.DistanceToMRSValueSpecified == true)) {
                    return new System.Nullable<int>(this.DistanceToMRSValue);
                }
                else {
                    return new System.Nullable<int>();
                }
            }
            set {
                this.DistanceToMRSValue = value.GetValueOrDefault();
                this.DistanceToMRSValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("distanceToFM", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int DistanceToFMValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool DistanceToFMValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<int> DistanceToFM {
            get {
                if ((this.DistanceToFMValueSpecified == true)) {
                    return new System.Nullable<int>(this.DistanceToFMValue);
                }
                else {
                    return new System.Nullable<int>();
                }
            }
            set {
                this.DistanceToFMValue = value.GetValueOrDefault();
                this.DistanceToFMValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("distanceToPT", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int DistanceToPTValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool DistanceToPTValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<int> DistanceToPT {
            get {
                if ((this.DistanceToPTValueSpecified == true)) {
                    return new System.Nullable<int>(this.DistanceToPTValue);
                }
                else {
                    return new System.Nullable<int>();
                }
            }
            set {
                this.DistanceToPTValue = value.GetValueOrDefault();
                this.DistanceToPTValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("distanceToAirport", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int DistanceToAirportValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool DistanceToAirportValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<int> DistanceToAirport {
            get {
                if ((this.DistanceToAirportValueSpecified == true)) {
                    return new System.Nullable<int>(this.DistanceToAirportValue);
                }
                else {
                    return new System.Nullable<int>();
                }
            }
            set {
                this.DistanceToAirportValue = value.GetValueOrDefault();
                this.DistanceToAirportValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("condition", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.RealEstateCondition ConditionValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConditionValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<TelsaLio.Common.RealEstateCondition> Condition {
            get {
                if ((this.ConditionValueSpecified == true)) {
                    return new System.Nullable<TelsaLio.Common.RealEstateCondition>(this.ConditionValue);
                }
                else {
                    return new System.Nullable<TelsaLio.Common.RealEstateCondition>();
                }
            }
            set {
                this.ConditionValue = value.GetValueOrDefault();
                this.ConditionValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("numberOfParkingSpaces", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int NumberOfParkingSpacesValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfParkingSpacesValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<int> NumberOfParkingSpaces {
            get {
                if ((this.NumberOfParkingSpacesValueSpecified == true)) {
                    return new System.Nullable<int>(this.NumberOfParkingSpacesValue);
                }
                else {
                    return new System.Nullable<int>();
                }
            }
            set {
                this.NumberOfParkingSpacesValue = value.GetValueOrDefault();
                this.NumberOfParkingSpacesValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("parkingSpacePrice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double ParkingSpacePriceValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ParkingSpacePriceValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<double> ParkingSpacePrice {
            get {
                if ((this.ParkingSpacePriceValueSpecified == true)) {
                    return new System.Nullable<double>(this.ParkingSpacePriceValue);
                }
                else {
                    return new System.Nullable<double>();
                }
            }
            set {
                this.ParkingSpacePriceValue = value.GetValueOrDefault();
                this.ParkingSpacePriceValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("lastRefurbishment", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int LastRefurbishmentValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LastRefurbishmentValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<int> LastRefurbishment {
            get {
                if ((this.LastRefurbishmentValueSpecified == true)) {
                    return new System.Nullable<int>(this.LastRefurbishmentValue);
                }
                else {
                    return new System.Nullable<int>();
                }
            }
            set {
                this.LastRefurbishmentValue = value.GetValueOrDefault();
                this.LastRefurbishmentValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("interiorQuality", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.InteriorQuality InteriorQualityValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool InteriorQualityValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<TelsaLio.Common.InteriorQuality> InteriorQuality {
            get {
                if ((this.InteriorQualityValueSpecified == true)) {
                    return new System.Nullable<TelsaLio.Common.InteriorQuality>(this.InteriorQualityValue);
                }
                else {
                    return new System.Nullable<TelsaLio.Common.InteriorQuality>();
                }
            }
            set {
                this.InteriorQualityValue = value.GetValueOrDefault();
                this.InteriorQualityValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("constructionYear", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int ConstructionYearValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<int> ConstructionYear {
            get {
                if ((this.ConstructionYearValueSpecified == true)) {
                    return new System.Nullable<int>(this.ConstructionYearValue);
                }
                else {
                    return new System.Nullable<int>();
                }
            }
            set {
                this.ConstructionYearValue = value.GetValueOrDefault();
                this.ConstructionYearValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("constructionYearUnknown", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<bool> ConstructionYearUnknown {
            get {
                if ((this.ConstructionYearUnknownValueSpecified == true)) {
                    return new System.Nullable<bool>(this.ConstructionYearUnknownValue);
                }
                else {
                    return new System.Nullable<bool>();
                }
            }
            set {
                this.ConstructionYearUnknownValue = value.GetValueOrDefault();
                this.ConstructionYearUnknownValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("freeFrom", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string FreeFrom {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("heatingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.HeatingType HeatingTypeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HeatingTypeValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<TelsaLio.Common.HeatingType> HeatingType {
            get {
                if ((this.HeatingTypeValueSpecified == true)) {
                    return new System.Nullable<TelsaLio.Common.HeatingType>(this.HeatingTypeValue);
                }
                else {
                    return new System.Nullable<TelsaLio.Common.HeatingType>();
                }
            }
            set {
                this.HeatingTypeValue = value.GetValueOrDefault();
                this.HeatingTypeValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("heatingTypeEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.HeatingTypeEnev2014 HeatingTypeEnev2014Value {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HeatingTypeEnev2014ValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<TelsaLio.Common.HeatingTypeEnev2014> HeatingTypeEnev2014 {
            get {
                if ((this.HeatingTypeEnev2014ValueSpecified == true)) {
                    return new System.Nullable<TelsaLio.Common.HeatingTypeEnev2014>(this.HeatingTypeEnev2014Value);
                }
                else {
                    return new System.Nullable<TelsaLio.Common.HeatingTypeEnev2014>();
                }
            }
            set {
                this.HeatingTypeEnev2014Value = value.GetValueOrDefault();
                this.HeatingTypeEnev2014ValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlArray("firingTypes", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItem("firingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<TelsaLio.Common.FiringType> FiringTypes {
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
                return (this.FiringTypes.Count != 0);
            }
        }
        
        public Investment() {
            this._firingTypes = new System.Collections.ObjectModel.Collection<TelsaLio.Common.FiringType>();
            this._energySourcesEnev2014 = new System.Collections.ObjectModel.Collection<TelsaLio.Common.EnergySourceEnev2014>();
        }
        
        [System.Xml.Serialization.XmlArray("energySourcesEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItem("energySourceEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<TelsaLio.Common.EnergySourceEnev2014> EnergySourcesEnev2014 {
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
                return (this.EnergySourcesEnev2014.Count != 0);
            }
        }
        
        [System.Xml.Serialization.XmlElement("thermalCharacteristic", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double ThermalCharacteristicValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ThermalCharacteristicValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<double> ThermalCharacteristic {
            get {
                if ((this.ThermalCharacteristicValueSpecified == true)) {
                    return new System.Nullable<double>(this.ThermalCharacteristicValue);
                }
                else {
                    return new System.Nullable<double>();
                }
            }
            set {
                this.ThermalCharacteristicValue = value.GetValueOrDefault();
                this.ThermalCharacteristicValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("energyConsumptionContainsWarmWater", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.YesNotApplicableType EnergyConsumptionContainsWarmWaterValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool EnergyConsumptionContainsWarmWaterValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<TelsaLio.Common.YesNotApplicableType> EnergyConsumptionContainsWarmWater {
            get {
                if ((this.EnergyConsumptionContainsWarmWaterValueSpecified == true)) {
                    return new System.Nullable<TelsaLio.Common.YesNotApplicableType>(this.EnergyConsumptionContainsWarmWaterValue);
                }
                else {
                    return new System.Nullable<TelsaLio.Common.YesNotApplicableType>();
                }
            }
            set {
                this.EnergyConsumptionContainsWarmWaterValue = value.GetValueOrDefault();
                this.EnergyConsumptionContainsWarmWaterValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("buildingEnergyRatingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.BuildingEnergyRatingType BuildingEnergyRatingTypeValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BuildingEnergyRatingTypeValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<TelsaLio.Common.BuildingEnergyRatingType> BuildingEnergyRatingType {
            get {
                if ((this.BuildingEnergyRatingTypeValueSpecified == true)) {
                    return new System.Nullable<TelsaLio.Common.BuildingEnergyRatingType>(this.BuildingEnergyRatingTypeValue);
                }
                else {
                    return new System.Nullable<TelsaLio.Common.BuildingEnergyRatingType>();
                }
            }
            set {
                this.BuildingEnergyRatingTypeValue = value.GetValueOrDefault();
                this.BuildingEnergyRatingTypeValueSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElement("additionalArea", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double AdditionalAreaValue {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool AdditionalAreaValueSpecified {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.Nullable<double> AdditionalArea {
            get {
                if ((this.AdditionalAreaValueSpecified == true)) {
                    return new System.Nullable<double>(this.AdditionalAreaValue);
                }
                else {
                    return new System.Nullable<double>();
                }
            }
            set {
                this.AdditionalAreaValue = value.GetValueOrDefault();
                this.AdditionalAreaValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElement("numberOfFloors", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string NumberOfFloors {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElement("additionalCosts", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price AdditionalCosts {
            get;
            set;
        }
    }
}
