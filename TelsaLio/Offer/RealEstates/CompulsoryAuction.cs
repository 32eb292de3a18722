using System;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using TelsaLio.Common;
using System.Xml.Serialization;

namespace TelsaLio.Offer.RealEstates
{
    [GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [SerializableAttribute]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("CompulsoryAuction", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [XmlRootAttribute("compulsoryAuction", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    public class CompulsoryAuction : RealEstate, IExtendedCompulsoryAuctionGroup
    {
        [XmlElementAttribute("marketValue", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price MarketValue { get; set; }

        [XmlElementAttribute("lowestBid", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price LowestBid { get; set; }

        [XmlIgnore]
        private bool _recurrenceAppointment;

        [DefaultValueAttribute(false)]
        [XmlElementAttribute("recurrenceAppointment", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool RecurrenceAppointment
        {
            get
            {
                return this._recurrenceAppointment;
            }
            set
            {
                this._recurrenceAppointment = value;
            }
        }

        [XmlElementAttribute("dateOfAuction", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime DateOfAuction { get; set; }

        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [XmlElementAttribute("lastChangeDate", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime LastChangeDateValue { get; set; }

        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool LastChangeDateValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public DateTime? LastChangeDate
        {
            get
            {
                if (this.LastChangeDateValueSpecified)
                {
                    return this.LastChangeDateValue;
                }
                else
                {
                    return null;
                }
            }
            set
            {
                this.LastChangeDateValue = value.GetValueOrDefault();
                this.LastChangeDateValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [XmlElementAttribute("cancellationDate", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime CancellationDateValue { get; set; }

        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool CancellationDateValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public DateTime? CancellationDate
        {
            get
            {
                if (this.CancellationDateValueSpecified)
                {
                    return this.CancellationDateValue;
                }
                else
                {
                    return null;
                }
            }
            set
            {
                this.CancellationDateValue = value.GetValueOrDefault();
                this.CancellationDateValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [XmlElementAttribute("recordationDate", Form = System.Xml.Schema.XmlSchemaForm.Unqualified, DataType = "date")]
        public DateTime RecordationDateValue { get; set; }

        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool RecordationDateValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public DateTime? RecordationDate
        {
            get
            {
                if (this.RecordationDateValueSpecified)
                {
                    return this.RecordationDateValue;
                }
                else
                {
                    return null;
                }
            }
            set
            {
                this.RecordationDateValue = value.GetValueOrDefault();
                this.RecordationDateValueSpecified = value.HasValue;
            }
        }

        [XmlElementAttribute("area", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double Area { get; set; }

        [XmlElementAttribute("auctionObjectType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CompulsoryAuctionType AuctionObjectType { get; set; }

        [XmlElementAttribute("countyCourt", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CountyCourt CountyCourt { get; set; }

        [StringLength(18)]
        [XmlElementAttribute("fileReferenceAtCountyCourt", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string FileReferenceAtCountyCourt { get; set; }

        [StringLength(40)]
        [XmlElementAttribute("numberOfFolio", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string NumberOfFolio { get; set; }

        [XmlIgnore]
        private bool _splittingAuction;

        [DefaultValueAttribute(false)]
        [XmlElementAttribute("splittingAuction", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool SplittingAuction
        {
            get
            {
                return this._splittingAuction;
            }
            set
            {
                this._splittingAuction = value;
            }
        }

        [StringLength(80)]
        [XmlElementAttribute("owner", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Owner { get; set; }

        [XmlElementAttribute("energyCertificate", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public EnergyPerformanceCertificate EnergyCertificate { get; set; }

        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [XmlElementAttribute("heatingTypeEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public HeatingTypeEnev2014 HeatingTypeEnev2014Value { get; set; }

        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool HeatingTypeEnev2014ValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public HeatingTypeEnev2014? HeatingTypeEnev2014
        {
            get
            {
                if (this.HeatingTypeEnev2014ValueSpecified)
                {
                    return this.HeatingTypeEnev2014Value;
                }
                else
                {
                    return null;
                }
            }
            set
            {
                this.HeatingTypeEnev2014Value = value.GetValueOrDefault();
                this.HeatingTypeEnev2014ValueSpecified = value.HasValue;
            }
        }

        [XmlIgnoreAttribute()]
        private Collection<EnergySourceEnev2014> _energySourcesEnev2014;

        [XmlArrayAttribute("energySourcesEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItemAttribute("energySourceEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<EnergySourceEnev2014> EnergySourcesEnev2014
        {
            get
            {
                return this._energySourcesEnev2014;
            }
            private set
            {
                this._energySourcesEnev2014 = value;
            }
        }

        [XmlIgnoreAttribute()]
        public bool EnergySourcesEnev2014Specified
        {
            get
            {
                return this.EnergySourcesEnev2014.Count != 0;
            }
        }

        public CompulsoryAuction()
        {
            this._energySourcesEnev2014 = new Collection<EnergySourceEnev2014>();
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [XmlElementAttribute("buildingEnergyRatingType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public BuildingEnergyRatingType BuildingEnergyRatingTypeValue { get; set; }

        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool BuildingEnergyRatingTypeValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public BuildingEnergyRatingType? BuildingEnergyRatingType
        {
            get
            {
                if (this.BuildingEnergyRatingTypeValueSpecified)
                {
                    return this.BuildingEnergyRatingTypeValue;
                }
                else
                {
                    return null;
                }
            }
            set
            {
                this.BuildingEnergyRatingTypeValue = value.GetValueOrDefault();
                this.BuildingEnergyRatingTypeValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [XmlElementAttribute("thermalCharacteristic", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double ThermalCharacteristicValue { get; set; }

        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ThermalCharacteristicValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public double? ThermalCharacteristic
        {
            get
            {
                if (this.ThermalCharacteristicValueSpecified)
                {
                    return this.ThermalCharacteristicValue;
                }
                else
                {
                    return null;
                }
            }
            set
            {
                this.ThermalCharacteristicValue = value.GetValueOrDefault();
                this.ThermalCharacteristicValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [XmlElementAttribute("energyConsumptionContainsWarmWater", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType EnergyConsumptionContainsWarmWaterValue { get; set; }

        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool EnergyConsumptionContainsWarmWaterValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public YesNotApplicableType? EnergyConsumptionContainsWarmWater
        {
            get
            {
                if (this.EnergyConsumptionContainsWarmWaterValueSpecified)
                {
                    return this.EnergyConsumptionContainsWarmWaterValue;
                }
                else
                {
                    return null;
                }
            }
            set
            {
                this.EnergyConsumptionContainsWarmWaterValue = value.GetValueOrDefault();
                this.EnergyConsumptionContainsWarmWaterValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [XmlElementAttribute("constructionYear", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int ConstructionYearValue { get; set; }

        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public int? ConstructionYear
        {
            get
            {
                if (this.ConstructionYearValueSpecified)
                {
                    return this.ConstructionYearValue;
                }
                else
                {
                    return null;
                }
            }
            set
            {
                this.ConstructionYearValue = value.GetValueOrDefault();
                this.ConstructionYearValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [XmlElementAttribute("constructionYearUnknown", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool ConstructionYearUnknownValue { get; set; }

        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public bool? ConstructionYearUnknown
        {
            get
            {
                if (this.ConstructionYearUnknownValueSpecified)
                {
                    return this.ConstructionYearUnknownValue;
                }
                else
                {
                    return null;
                }
            }
            set
            {
                this.ConstructionYearUnknownValue = value.GetValueOrDefault();
                this.ConstructionYearUnknownValueSpecified = value.HasValue;
            }
        }

        [XmlElementAttribute("customLowestBid", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price CustomLowestBid { get; set; }
    }
}
