namespace TelsaLio.Offer.ListElement {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("OfferShortTermAccommodation", Namespace="http://rest.immobilienscout24.de/schema/offer/listelement/1.0")]
    public class OfferShortTermAccommodation : OfferRealEstateForList, TelsaLio.Common.IBaseShortTermAccommodationGroup, TelsaLio.Common.IBaseShortTermAccommodation {
        
        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price Price { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("livingSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double LivingSpaceValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LivingSpaceValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? LivingSpace
        {
            get
            {
                if ((this.LivingSpaceValueSpecified == true))
                {
                    return this.LivingSpaceValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.LivingSpaceValue = value.GetValueOrDefault();
                this.LivingSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("numberOfRooms", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double NumberOfRoomsValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfRoomsValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? NumberOfRooms
        {
            get
            {
                if ((this.NumberOfRoomsValueSpecified == true))
                {
                    return this.NumberOfRoomsValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.NumberOfRoomsValue = value.GetValueOrDefault();
                this.NumberOfRoomsValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("startRentalDate", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType="date")]
        public System.DateTime StartRentalDate { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("balcony", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BalconyValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BalconyValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool? Balcony
        {
            get
            {
                if ((this.BalconyValueSpecified == true))
                {
                    return this.BalconyValue;
                }
                else
                {
                    return default(bool?);
                }
            }
            set
            {
                this.BalconyValue = value.GetValueOrDefault();
                this.BalconyValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("garden", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool GardenValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool GardenValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool? Garden
        {
            get
            {
                if ((this.GardenValueSpecified == true))
                {
                    return this.GardenValue;
                }
                else
                {
                    return default(bool?);
                }
            }
            set
            {
                this.GardenValue = value.GetValueOrDefault();
                this.GardenValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("nonSmoker", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NonSmokerValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NonSmokerValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool? NonSmoker
        {
            get
            {
                if ((this.NonSmokerValueSpecified == true))
                {
                    return this.NonSmokerValue;
                }
                else
                {
                    return default(bool?);
                }
            }
            set
            {
                this.NonSmokerValue = value.GetValueOrDefault();
                this.NonSmokerValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("shortTermAccomodationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.ShortTermAccommodationType ShortTermAccomodationType { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CourtageInfo Courtage { get; set; }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("OfferHouseType", Namespace="http://rest.immobilienscout24.de/schema/offer/listelement/1.0")]
    public class OfferHouseType : OfferRealEstateForList, TelsaLio.Common.IBaseHouseTypeGroup, TelsaLio.Common.IBaseHouseType {
        
        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price Price { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("livingSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double LivingSpace { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("totalArea", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double TotalAreaValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool TotalAreaValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? TotalArea
        {
            get
            {
                if ((this.TotalAreaValueSpecified == true))
                {
                    return this.TotalAreaValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.TotalAreaValue = value.GetValueOrDefault();
                this.TotalAreaValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("baseArea", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double BaseAreaValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BaseAreaValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? BaseArea
        {
            get
            {
                if ((this.BaseAreaValueSpecified == true))
                {
                    return this.BaseAreaValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.BaseAreaValue = value.GetValueOrDefault();
                this.BaseAreaValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("numberOfRooms", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double NumberOfRoomsValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfRoomsValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? NumberOfRooms
        {
            get
            {
                if ((this.NumberOfRoomsValueSpecified == true))
                {
                    return this.NumberOfRoomsValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.NumberOfRoomsValue = value.GetValueOrDefault();
                this.NumberOfRoomsValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CourtageInfo Courtage { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("constructionMethod", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.HouseTypeConstructionMethodType ConstructionMethodValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConstructionMethodValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.HouseTypeConstructionMethodType? ConstructionMethod
        {
            get
            {
                if ((this.ConstructionMethodValueSpecified == true))
                {
                    return this.ConstructionMethodValue;
                }
                else
                {
                    return default(TelsaLio.Common.HouseTypeConstructionMethodType?);
                }
            }
            set
            {
                this.ConstructionMethodValue = value.GetValueOrDefault();
                this.ConstructionMethodValueSpecified = value.HasValue;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("OfferOffice", Namespace="http://rest.immobilienscout24.de/schema/offer/listelement/1.0")]
    public class OfferOffice : OfferRealEstateForList, TelsaLio.Common.IBaseOfficeGroup, TelsaLio.Common.IBaseCommercialRealEstates {
        
        [System.Xml.Serialization.XmlElementAttribute("commercializationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CommercializationType CommercializationType { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price Price { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("calculatedPrice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price CalculatedPrice { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("totalFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double TotalFloorSpaceValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool TotalFloorSpaceValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? TotalFloorSpace
        {
            get
            {
                if ((this.TotalFloorSpaceValueSpecified == true))
                {
                    return this.TotalFloorSpaceValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.TotalFloorSpaceValue = value.GetValueOrDefault();
                this.TotalFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("netFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double NetFloorSpaceValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NetFloorSpaceValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? NetFloorSpace
        {
            get
            {
                if ((this.NetFloorSpaceValueSpecified == true))
                {
                    return this.NetFloorSpaceValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.NetFloorSpaceValue = value.GetValueOrDefault();
                this.NetFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("minDivisible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double MinDivisibleValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool MinDivisibleValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? MinDivisible
        {
            get
            {
                if ((this.MinDivisibleValueSpecified == true))
                {
                    return this.MinDivisibleValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.MinDivisibleValue = value.GetValueOrDefault();
                this.MinDivisibleValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CourtageInfo Courtage { get; set; }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("OfferStore", Namespace="http://rest.immobilienscout24.de/schema/offer/listelement/1.0")]
    public class OfferStore : OfferRealEstateForList, TelsaLio.Common.IBaseStoreGroup, TelsaLio.Common.IBaseCommercialRealEstates {
        
        [System.Xml.Serialization.XmlElementAttribute("commercializationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CommercializationType CommercializationType { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price Price { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("calculatedPrice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price CalculatedPrice { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("totalFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double TotalFloorSpaceValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool TotalFloorSpaceValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? TotalFloorSpace
        {
            get
            {
                if ((this.TotalFloorSpaceValueSpecified == true))
                {
                    return this.TotalFloorSpaceValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.TotalFloorSpaceValue = value.GetValueOrDefault();
                this.TotalFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("netFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double NetFloorSpaceValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NetFloorSpaceValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? NetFloorSpace
        {
            get
            {
                if ((this.NetFloorSpaceValueSpecified == true))
                {
                    return this.NetFloorSpaceValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.NetFloorSpaceValue = value.GetValueOrDefault();
                this.NetFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("minDivisible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double MinDivisibleValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool MinDivisibleValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? MinDivisible
        {
            get
            {
                if ((this.MinDivisibleValueSpecified == true))
                {
                    return this.MinDivisibleValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.MinDivisibleValue = value.GetValueOrDefault();
                this.MinDivisibleValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CourtageInfo Courtage { get; set; }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("OfferGastronomy", Namespace="http://rest.immobilienscout24.de/schema/offer/listelement/1.0")]
    public class OfferGastronomy : OfferRealEstateForList, TelsaLio.Common.IBaseGastronomyGroup, TelsaLio.Common.IBaseCommercialRealEstates, TelsaLio.Common.IBaseGastronomy {
        
        [System.Xml.Serialization.XmlElementAttribute("commercializationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CommercializationType CommercializationType { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price Price { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("calculatedPrice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price CalculatedPrice { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("totalFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double TotalFloorSpaceValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool TotalFloorSpaceValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? TotalFloorSpace
        {
            get
            {
                if ((this.TotalFloorSpaceValueSpecified == true))
                {
                    return this.TotalFloorSpaceValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.TotalFloorSpaceValue = value.GetValueOrDefault();
                this.TotalFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("netFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double NetFloorSpaceValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NetFloorSpaceValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? NetFloorSpace
        {
            get
            {
                if ((this.NetFloorSpaceValueSpecified == true))
                {
                    return this.NetFloorSpaceValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.NetFloorSpaceValue = value.GetValueOrDefault();
                this.NetFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("minDivisible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double MinDivisibleValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool MinDivisibleValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? MinDivisible
        {
            get
            {
                if ((this.MinDivisibleValueSpecified == true))
                {
                    return this.MinDivisibleValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.MinDivisibleValue = value.GetValueOrDefault();
                this.MinDivisibleValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CourtageInfo Courtage { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("gastronomyType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.GastronomyType GastronomyType { get; set; }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("OfferIndustry", Namespace="http://rest.immobilienscout24.de/schema/offer/listelement/1.0")]
    public class OfferIndustry : OfferRealEstateForList, TelsaLio.Common.IBaseIndustryGroup, TelsaLio.Common.IBaseCommercialRealEstates {
        
        [System.Xml.Serialization.XmlElementAttribute("commercializationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CommercializationType CommercializationType { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price Price { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("calculatedPrice", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.Price CalculatedPrice { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("totalFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double TotalFloorSpaceValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool TotalFloorSpaceValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? TotalFloorSpace
        {
            get
            {
                if ((this.TotalFloorSpaceValueSpecified == true))
                {
                    return this.TotalFloorSpaceValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.TotalFloorSpaceValue = value.GetValueOrDefault();
                this.TotalFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("netFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double NetFloorSpaceValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NetFloorSpaceValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? NetFloorSpace
        {
            get
            {
                if ((this.NetFloorSpaceValueSpecified == true))
                {
                    return this.NetFloorSpaceValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.NetFloorSpaceValue = value.GetValueOrDefault();
                this.NetFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("minDivisible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double MinDivisibleValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool MinDivisibleValueSpecified { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? MinDivisible
        {
            get
            {
                if ((this.MinDivisibleValueSpecified == true))
                {
                    return this.MinDivisibleValue;
                }
                else
                {
                    return default(double?);
                }
            }
            set
            {
                this.MinDivisibleValue = value.GetValueOrDefault();
                this.MinDivisibleValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.CourtageInfo Courtage { get; set; }
    }
}
