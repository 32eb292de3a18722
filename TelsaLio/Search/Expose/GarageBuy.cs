namespace TelsaLio.Search.Expose
{
    using System.Xml.Serialization;
    using TelsaLio.Common;
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("GarageBuy", Namespace="http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class GarageBuy : ExposeRealEstate, IExtendedGarageBuyGroup, IBaseGarage, IGarageInformation
    {
        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("usableFloorSpace", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double UsableFloorSpaceValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool UsableFloorSpaceValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore()]
        public double? UsableFloorSpace {
            get {
                if (UsableFloorSpaceValueSpecified)
                   return UsableFloorSpaceValue;
                else
                   return default(double?);
            }
            set {
                UsableFloorSpaceValue = value.GetValueOrDefault();
                UsableFloorSpaceValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("courtage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("garageType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public GarageType GarageType { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("constructionYear", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int ConstructionYearValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore()]
        public int? ConstructionYear {
            get {
                if (ConstructionYearValueSpecified)
                   return ConstructionYearValue;
                else
                   return default(int?);
            }
            set {
                ConstructionYearValue = value.GetValueOrDefault();
                ConstructionYearValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("lengthGarage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double LengthGarageValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LengthGarageValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore()]
        public double? LengthGarage {
            get {
                if (LengthGarageValueSpecified)
                   return LengthGarageValue;
                else
                   return default(double?);
            }
            set {
                LengthGarageValue = value.GetValueOrDefault();
                LengthGarageValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("widthGarage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double WidthGarageValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool WidthGarageValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore()]
        public double? WidthGarage {
            get {
                if (WidthGarageValueSpecified)
                   return WidthGarageValue;
                else
                   return default(double?);
            }
            set {
                WidthGarageValue = value.GetValueOrDefault();
                WidthGarageValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("heightGarage", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double HeightGarageValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HeightGarageValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore()]
        public double? HeightGarage {
            get {
                if (HeightGarageValueSpecified)
                   return HeightGarageValue;
                else
                   return default(double?);
            }
            set {
                HeightGarageValue = value.GetValueOrDefault();
                HeightGarageValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("condition", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public RealEstateCondition ConditionValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ConditionValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore()]
        public RealEstateCondition? Condition {
            get {
                if (ConditionValueSpecified)
                   return ConditionValue;
                else
                   return default(RealEstateCondition?);
            }
            set {
                ConditionValue = value.GetValueOrDefault();
                ConditionValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("lastRefurbishment", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int LastRefurbishmentValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LastRefurbishmentValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore()]
        public int? LastRefurbishment {
            get {
                if (LastRefurbishmentValueSpecified)
                   return LastRefurbishmentValue;
                else
                   return default(int?);
            }
            set {
                LastRefurbishmentValue = value.GetValueOrDefault();
                LastRefurbishmentValueSpecified = value.HasValue;
            }
        }
    }
}
