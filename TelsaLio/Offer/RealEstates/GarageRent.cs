namespace TelsaLio.Offer.RealEstates
{
    using TelsaLio.Common;
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("GarageRent", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [System.Xml.Serialization.XmlRootAttribute("garageRent", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    public class GarageRent : RealEstate, IExtendedGarageRentGroup, IBaseGarage, IExtendedGarageRent, IGarageInformation
    {
        [System.Xml.Serialization.XmlElementAttribute("price", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool UsableFloorSpaceValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? UsableFloorSpace
        {
            get
            {
                if (this.UsableFloorSpaceValueSpecified) return this.UsableFloorSpaceValue;
                return null;
            }
            set
            {
                this.UsableFloorSpaceValue = value.GetValueOrDefault();
                this.UsableFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("usableFloorSpace", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double UsableFloorSpaceValue
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlElementAttribute("courtage", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool FreeFromValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public DateTime? FreeFrom
        {
            get
            {
                if (this.FreeFromValueSpecified) return this.FreeFromValue;
                return null;
            }
            set
            {
                this.FreeFromValue = value.GetValueOrDefault();
                this.FreeFromValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("freeFrom", DataType = "date", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public DateTime FreeFromValue
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool FreeUntilValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public DateTime? FreeUntil
        {
            get
            {
                if (this.FreeUntilValueSpecified) return this.FreeUntilValue;
                return null;
            }
            set
            {
                this.FreeUntilValue = value.GetValueOrDefault();
                this.FreeUntilValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("freeUntil", DataType = "date", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public DateTime FreeUntilValue
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlElementAttribute("garageType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public GarageType GarageType
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? ConstructionYear
        {
            get
            {
                if (this.ConstructionYearValueSpecified) return this.ConstructionYearValue;
                return null;
            }
            set
            {
                this.ConstructionYearValue = value.GetValueOrDefault();
                this.ConstructionYearValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("constructionYear", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int ConstructionYearValue
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LengthGarageValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? LengthGarage
        {
            get
            {
                if (this.LengthGarageValueSpecified) return this.LengthGarageValue;
                return null;
            }
            set
            {
                this.LengthGarageValue = value.GetValueOrDefault();
                this.LengthGarageValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("lengthGarage", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double LengthGarageValue
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool WidthGarageValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? WidthGarage
        {
            get
            {
                if (this.WidthGarageValueSpecified) return this.WidthGarageValue;
                return null;
            }
            set
            {
                this.WidthGarageValue = value.GetValueOrDefault();
                this.WidthGarageValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("widthGarage", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double WidthGarageValue
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HeightGarageValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? HeightGarage
        {
            get
            {
                if (this.HeightGarageValueSpecified) return this.HeightGarageValue;
                return null;
            }
            set
            {
                this.HeightGarageValue = value.GetValueOrDefault();
                this.HeightGarageValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("heightGarage", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double HeightGarageValue
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConditionValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public RealEstateCondition? Condition
        {
            get
            {
                if (this.ConditionValueSpecified) return this.ConditionValue;
                return null;
            }
            set
            {
                this.ConditionValue = value.GetValueOrDefault();
                this.ConditionValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("condition", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public RealEstateCondition ConditionValue
        {
            get;
            set;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LastRefurbishmentValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? LastRefurbishment
        {
            get
            {
                if (this.LastRefurbishmentValueSpecified) return this.LastRefurbishmentValue;
                return null;
            }
            set
            {
                this.LastRefurbishmentValue = value.GetValueOrDefault();
                this.LastRefurbishmentValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("lastRefurbishment", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int LastRefurbishmentValue
        {
            get;
            set;
        }
    }
}
