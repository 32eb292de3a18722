namespace TelsaLio.Search.Expose {
    using TelsaLio.Common;
    using System.Xml.Serialization;
    using System;
    using System.ComponentModel;
    using System.Collections.ObjectModel;
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("Store", Namespace="http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    public class Store : ExposeRealEstate, IExtendedStoreGroup, IExtendedStore, IBaseCommercialRealEstates, ICommercialInformation {
        
        [XmlIgnore]
        private Collection<FiringType> _firingTypes;
        
        [XmlIgnore]
        private Collection<EnergySourceEnev2014> _energySourcesEnev2014;
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("storeType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public StoreType StoreTypeValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool StoreTypeValueSpecified { get; set; }
        
        [XmlIgnore]
        public StoreType? StoreType {
            get {
                if ((this.StoreTypeValueSpecified == true)) {
                    return this.StoreTypeValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.StoreTypeValue = value.GetValueOrDefault();
                this.StoreTypeValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("locationClassificationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public LocationClassificationType LocationClassificationTypeValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LocationClassificationTypeValueSpecified { get; set; }
        
        [XmlIgnore]
        public LocationClassificationType? LocationClassificationType {
            get {
                if ((this.LocationClassificationTypeValueSpecified == true)) {
                    return this.LocationClassificationTypeValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.LocationClassificationTypeValue = value.GetValueOrDefault();
                this.LocationClassificationTypeValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("areaDivisibleFrom", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double AreaDivisibleFromValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool AreaDivisibleFromValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? AreaDivisibleFrom {
            get {
                if ((this.AreaDivisibleFromValueSpecified == true)) {
                    return this.AreaDivisibleFromValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.AreaDivisibleFromValue = value.GetValueOrDefault();
                this.AreaDivisibleFromValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("shopWindowLength", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ShopWindowLengthValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShopWindowLengthValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? ShopWindowLength {
            get {
                if ((this.ShopWindowLengthValueSpecified == true)) {
                    return this.ShopWindowLengthValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.ShopWindowLengthValue = value.GetValueOrDefault();
                this.ShopWindowLengthValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("listed", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType ListedValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ListedValueSpecified { get; set; }
        
        [XmlIgnore]
        public YesNotApplicableType? Listed {
            get {
                if ((this.ListedValueSpecified == true)) {
                    return this.ListedValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.ListedValue = value.GetValueOrDefault();
                this.ListedValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("lift", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType LiftValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LiftValueSpecified { get; set; }
        
        [XmlIgnore]
        public YesNotApplicableType? Lift {
            get {
                if ((this.LiftValueSpecified == true)) {
                    return this.LiftValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.LiftValue = value.GetValueOrDefault();
                this.LiftValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("goodsLift", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType GoodsLiftValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GoodsLiftValueSpecified { get; set; }
        
        [XmlIgnore]
        public YesNotApplicableType? GoodsLift {
            get {
                if ((this.GoodsLiftValueSpecified == true)) {
                    return this.GoodsLiftValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.GoodsLiftValue = value.GetValueOrDefault();
                this.GoodsLiftValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("goodsLiftLoad", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double GoodsLiftLoadValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GoodsLiftLoadValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? GoodsLiftLoad {
            get {
                if ((this.GoodsLiftLoadValueSpecified == true)) {
                    return this.GoodsLiftLoadValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.GoodsLiftLoadValue = value.GetValueOrDefault();
                this.GoodsLiftLoadValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("floorLoad", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double FloorLoadValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool FloorLoadValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? FloorLoad {
            get {
                if ((this.FloorLoadValueSpecified == true)) {
                    return this.FloorLoadValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.FloorLoadValue = value.GetValueOrDefault();
                this.FloorLoadValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("ramp", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType RampValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool RampValueSpecified { get; set; }
        
        [XmlIgnore]
        public YesNotApplicableType? Ramp {
            get {
                if ((this.RampValueSpecified == true)) {
                    return this.RampValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.RampValue = value.GetValueOrDefault();
                this.RampValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("cellar", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType CellarValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CellarValueSpecified { get; set; }
        
        [XmlIgnore]
        public YesNotApplicableType? Cellar {
            get {
                if ((this.CellarValueSpecified == true)) {
                    return this.CellarValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.CellarValue = value.GetValueOrDefault();
                this.CellarValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("supplyType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public SupplyType SupplyTypeValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool SupplyTypeValueSpecified { get; set; }
        
        [XmlIgnore]
        public SupplyType? SupplyType {
            get {
                if ((this.SupplyTypeValueSpecified == true)) {
                    return this.SupplyTypeValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.SupplyTypeValue = value.GetValueOrDefault();
                this.SupplyTypeValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("flooringType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public FlooringType FlooringTypeValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool FlooringTypeValueSpecified { get; set; }
        
        [XmlIgnore]
        public FlooringType? FlooringType {
            get {
                if ((this.FlooringTypeValueSpecified == true)) {
                    return this.FlooringTypeValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.FlooringTypeValue = value.GetValueOrDefault();
                this.FlooringTypeValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [XmlElement("deposit", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Deposit { get; set; }
        
        /// <remarks/>
        [XmlElement("energyCertificate", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.EnergyPerformanceCertificate EnergyCertificate { get; set; }
        
        /// <remarks/>
        [XmlElement("commercializationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CommercializationType CommercializationType { get; set; }
        
        /// <remarks/>
        [XmlElement("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }
        
        /// <remarks/>
        [XmlElement("calculatedPrice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price CalculatedPrice { get; set; }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("totalFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double TotalFloorSpaceValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool TotalFloorSpaceValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? TotalFloorSpace {
            get {
                if ((this.TotalFloorSpaceValueSpecified == true)) {
                    return this.TotalFloorSpaceValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.TotalFloorSpaceValue = value.GetValueOrDefault();
                this.TotalFloorSpaceValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("netFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double NetFloorSpaceValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NetFloorSpaceValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? NetFloorSpace {
            get {
                if ((this.NetFloorSpaceValueSpecified == true)) {
                    return this.NetFloorSpaceValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.NetFloorSpaceValue = value.GetValueOrDefault();
                this.NetFloorSpaceValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("minDivisible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double MinDivisibleValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool MinDivisibleValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? MinDivisible {
            get {
                if ((this.MinDivisibleValueSpecified == true)) {
                    return this.MinDivisibleValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.MinDivisibleValue = value.GetValueOrDefault();
                this.MinDivisibleValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [XmlElement("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("distanceToMRS", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int DistanceToMRSValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DistanceToMRSValueSpecified { get; set; }
        
        [XmlIgnore]
        public int? DistanceToMRS {
            get {
                if ((this.DistanceToMRSValueSpecified == true)) {
                    return this.DistanceToMRSValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.DistanceToMRSValue = value.GetValueOrDefault();
                this.DistanceToMRSValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("distanceToFM", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int DistanceToFMValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DistanceToFMValueSpecified { get; set; }
        
        [XmlIgnore]
        public int? DistanceToFM {
            get {
                if ((this.DistanceToFMValueSpecified == true)) {
                    return this.DistanceToFMValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.DistanceToFMValue = value.GetValueOrDefault();
                this.DistanceToFMValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("distanceToPT", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int DistanceToPTValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DistanceToPTValueSpecified { get; set; }
        
        [XmlIgnore]
        public int? DistanceToPT {
            get {
                if ((this.DistanceToPTValueSpecified == true)) {
                    return this.DistanceToPTValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.DistanceToPTValue = value.GetValueOrDefault();
                this.DistanceToPTValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("distanceToAirport", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int DistanceToAirportValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DistanceToAirportValueSpecified { get; set; }
        
        [XmlIgnore]
        public int? DistanceToAirport {
            get {
                if ((this.DistanceToAirportValueSpecified == true)) {
                    return this.DistanceToAirportValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.DistanceToAirportValue = value.GetValueOrDefault();
                this.DistanceToAirportValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("condition", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public RealEstateCondition ConditionValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConditionValueSpecified { get; set; }
        
        [XmlIgnore]
        public RealEstateCondition? Condition {
            get {
                if ((this.ConditionValueSpecified == true)) {
                    return this.ConditionValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.ConditionValue = value.GetValueOrDefault();
                this.ConditionValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("numberOfParkingSpaces", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int NumberOfParkingSpacesValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfParkingSpacesValueSpecified { get; set; }
        
        [XmlIgnore]
        public int? NumberOfParkingSpaces {
            get {
                if ((this.NumberOfParkingSpacesValueSpecified == true)) {
                    return this.NumberOfParkingSpacesValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.NumberOfParkingSpacesValue = value.GetValueOrDefault();
                this.NumberOfParkingSpacesValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("parkingSpacePrice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ParkingSpacePriceValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ParkingSpacePriceValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? ParkingSpacePrice {
            get {
                if ((this.ParkingSpacePriceValueSpecified == true)) {
                    return this.ParkingSpacePriceValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.ParkingSpacePriceValue = value.GetValueOrDefault();
                this.ParkingSpacePriceValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("lastRefurbishment", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int LastRefurbishmentValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LastRefurbishmentValueSpecified { get; set; }
        
        [XmlIgnore]
        public int? LastRefurbishment {
            get {
                if ((this.LastRefurbishmentValueSpecified == true)) {
                    return this.LastRefurbishmentValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.LastRefurbishmentValue = value.GetValueOrDefault();
                this.LastRefurbishmentValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("interiorQuality", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public InteriorQuality InteriorQualityValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool InteriorQualityValueSpecified { get; set; }
        
        [XmlIgnore]
        public InteriorQuality? InteriorQuality {
            get {
                if ((this.InteriorQualityValueSpecified == true)) {
                    return this.InteriorQualityValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.InteriorQualityValue = value.GetValueOrDefault();
                this.InteriorQualityValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("constructionYear", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int ConstructionYearValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified { get; set; }
        
        [XmlIgnore]
        public int? ConstructionYear {
            get {
                if ((this.ConstructionYearValueSpecified == true)) {
                    return this.ConstructionYearValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.ConstructionYearValue = value.GetValueOrDefault();
                this.ConstructionYearValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("constructionYearUnknown", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool ConstructionYearUnknownValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValueSpecified { get; set; }
        
        [XmlIgnore]
        public bool? ConstructionYearUnknown {
            get {
                if ((this.ConstructionYearUnknownValueSpecified == true)) {
                    return this.ConstructionYearUnknownValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.ConstructionYearUnknownValue = value.GetValueOrDefault();
                this.ConstructionYearUnknownValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [XmlElement("freeFrom", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string FreeFrom { get; set; }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("heatingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public HeatingType HeatingTypeValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HeatingTypeValueSpecified { get; set; }
        
        [XmlIgnore]
        public HeatingType? HeatingType {
            get {
                if ((this.HeatingTypeValueSpecified == true)) {
                    return this.HeatingTypeValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.HeatingTypeValue = value.GetValueOrDefault();
                this.HeatingTypeValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("heatingTypeEnev2014", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public HeatingTypeEnev2014 HeatingTypeEnev2014Value { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HeatingTypeEnev2014ValueSpecified { get; set; }
        
        [XmlIgnore]
        public HeatingTypeEnev2014? HeatingTypeEnev2014 {
            get {
                if ((this.HeatingTypeEnev2014ValueSpecified == true)) {
                    return this.HeatingTypeEnev2014Value;
                }
                else {
                    return null;
                }
            }
            set {
                this.HeatingTypeEnev2014Value = value.GetValueOrDefault();
                this.HeatingTypeEnev2014ValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [XmlArray("firingTypes", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("firingType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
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
                return (this.FiringTypes.Count != 0);
            }
        }
        
        public Store() {
            this._firingTypes = new Collection<FiringType>();
            this._energySourcesEnev2014 = new Collection<EnergySourceEnev2014>();
        }
        
        /// <remarks/>
        [XmlArray("energySourcesEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("energySourceEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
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
                return (this.EnergySourcesEnev2014.Count != 0);
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("thermalCharacteristic", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ThermalCharacteristicValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ThermalCharacteristicValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? ThermalCharacteristic {
            get {
                if ((this.ThermalCharacteristicValueSpecified == true)) {
                    return this.ThermalCharacteristicValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.ThermalCharacteristicValue = value.GetValueOrDefault();
                this.ThermalCharacteristicValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("energyConsumptionContainsWarmWater", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType EnergyConsumptionContainsWarmWaterValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool EnergyConsumptionContainsWarmWaterValueSpecified { get; set; }
        
        [XmlIgnore]
        public YesNotApplicableType? EnergyConsumptionContainsWarmWater {
            get {
                if ((this.EnergyConsumptionContainsWarmWaterValueSpecified == true)) {
                    return this.EnergyConsumptionContainsWarmWaterValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.EnergyConsumptionContainsWarmWaterValue = value.GetValueOrDefault();
                this.EnergyConsumptionContainsWarmWaterValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("buildingEnergyRatingType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public BuildingEnergyRatingType BuildingEnergyRatingTypeValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BuildingEnergyRatingTypeValueSpecified { get; set; }
        
        [XmlIgnore]
        public BuildingEnergyRatingType? BuildingEnergyRatingType {
            get {
                if ((this.BuildingEnergyRatingTypeValueSpecified == true)) {
                    return this.BuildingEnergyRatingTypeValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.BuildingEnergyRatingTypeValue = value.GetValueOrDefault();
                this.BuildingEnergyRatingTypeValueSpecified = value.HasValue;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("additionalArea", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double AdditionalAreaValue { get; set; }
        
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool AdditionalAreaValueSpecified { get; set; }
        
        [XmlIgnore]
        public double? AdditionalArea {
            get {
                if ((this.AdditionalAreaValueSpecified == true)) {
                    return this.AdditionalAreaValue;
                }
                else {
                    return null;
                }
            }
            set {
                this.AdditionalAreaValue = value.GetValueOrDefault();
                this.AdditionalAreaValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [XmlElement("numberOfFloors", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string NumberOfFloors { get; set; }
        
        /// <remarks/>
        [XmlElement("additionalCosts", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price AdditionalCosts { get; set; }
    }
}
