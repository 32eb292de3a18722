using TelsaLio.Common;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Xml.Serialization;
using DurationType = TelsaLio.Common.DurationType;
using PriceRange = TelsaLio.Common.PriceRange;
using YesNoBothType = TelsaLio.Common.YesNoBothType;
using YesNotApplicableType = TelsaLio.Common.YesNotApplicableType;
using YesNoType = TelsaLio.Common.YesNoType;
using ShortTermAccommodationType = TelsaLio.Common.ShortTermAccommodationType;

namespace TelsaLio.Search.SavedSearch
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("ShortTermAccommodationQuery", Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class ShortTermAccommodationQuery : AbstractSearchQuery 
    {
        [XmlIgnore]
        private YesNotApplicableType _cellar = YesNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _guestToilet = YesNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _parking = YesNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _freeOfCourtageOnly = YesNotApplicableType.NOT_APPLICABLE;

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("shortTermAccommodationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public ShortTermAccommodationType ShortTermAccommodationTypeValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShortTermAccommodationTypeValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public ShortTermAccommodationType? ShortTermAccommodationType
        {
            get { return ShortTermAccommodationTypeValueSpecified ? ShortTermAccommodationTypeValue : (ShortTermAccommodationType?)null; }
            set
            {
                ShortTermAccommodationTypeValue = value.GetValueOrDefault();
                ShortTermAccommodationTypeValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("startRentalDate", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType="date")]
        public System.DateTime StartRentalDateValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool StartRentalDateValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public System.Nullable<System.DateTime> StartRentalDate
        {
            get { return StartRentalDateValueSpecified ? StartRentalDateValue : (System.DateTime?)null; }
            set
            {
                StartRentalDateValue = value.GetValueOrDefault();
                StartRentalDateValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PriceRange Price { get; set; }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("rentInterval", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DurationType RentIntervalValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool RentIntervalValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public DurationType? RentInterval
        {
            get { return RentIntervalValueSpecified ? RentIntervalValue : (DurationType?)null; }
            set
            {
                RentIntervalValue = value.GetValueOrDefault();
                RentIntervalValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("furniture", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNoBothType FurnitureValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool FurnitureValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public YesNoBothType? Furniture
        {
            get { return FurnitureValueSpecified ? FurnitureValue : (YesNoBothType?)null; }
            set
            {
                FurnitureValue = value.GetValueOrDefault();
                FurnitureValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("smokingAllowed", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNoBothType SmokingAllowedValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool SmokingAllowedValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public YesNoBothType? SmokingAllowed
        {
            get { return SmokingAllowedValueSpecified ? SmokingAllowedValue : (YesNoBothType?)null; }
            set
            {
                SmokingAllowedValue = value.GetValueOrDefault();
                SmokingAllowedValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("minNumberOfPersons", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int MinNumberOfPersonsValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool MinNumberOfPersonsValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public int? MinNumberOfPersons
        {
            get { return MinNumberOfPersonsValueSpecified ? MinNumberOfPersonsValue : (int?)null; }
            set
            {
                MinNumberOfPersonsValue = value.GetValueOrDefault();
                MinNumberOfPersonsValueSpecified = value.HasValue;
            }
        }

		/// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("cellar", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType Cellar
        {
            get
            {
                return this._cellar;
            }
            set
            {
                this._cellar = value;
            }
        }

		/// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("guestToilet", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType GuestToilet
        {
            get
            {
                return this._guestToilet;
            }
            set
            {
                this._guestToilet = value;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("parking", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType Parking
        {
            get
            {
                return this._parking;
            }
            set
            {
                this._parking = value;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("freeDuration", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int FreeDurationValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool FreeDurationValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public int? FreeDuration
        {
            get { return FreeDurationValueSpecified ? FreeDurationValue : (int?)null; }
            set
            {
                FreeDurationValue = value.GetValueOrDefault();
                FreeDurationValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("freeInterval", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public DurationType FreeIntervalValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool FreeIntervalValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public DurationType? FreeInterval
        {
            get { return FreeIntervalValueSpecified ? FreeIntervalValue : (DurationType?)null; }
            set
            {
                FreeIntervalValue = value.GetValueOrDefault();
                FreeIntervalValueSpecified = value.HasValue;
            }
        }

        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("freeOfCourtageOnly", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType FreeOfCourtageOnly
        {
            get
            {
                return this._freeOfCourtageOnly;
            }
            set
            {
                this._freeOfCourtageOnly = value;
            }
        }
    }
}
