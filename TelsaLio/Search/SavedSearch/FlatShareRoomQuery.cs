using TelsaLio.Common;
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Xml.Serialization;
using AreaRange = TelsaLio.Common.AreaRange;
using FlatMateGenderType = TelsaLio.Common.FlatMateGenderType;
using InternetConnectionType = TelsaLio.Common.InternetConnectionType;
using PetsAllowedType = TelsaLio.Common.PetsAllowedType;
using PriceRange = TelsaLio.Common.PriceRange;
using SmokingAllowedType = TelsaLio.Common.SmokingAllowedType;
using YesNoNotApplicableType = TelsaLio.Common.YesNoNotApplicableType;
using YesNotApplicableType = TelsaLio.Common.YesNotApplicableType;

namespace TelsaLio.Search.SavedSearch
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("FlatShareRoomQuery", Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class FlatShareRoomQuery : AbstractSearchQuery
    {
        
        [XmlIgnore]
        private YesNoNotApplicableType _furnishing = YesNoNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _cooker = YesNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _fridge = YesNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _oven = YesNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _dishwasher = YesNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _handicappedAccessible = YesNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _freeOfCourtageOnly = YesNotApplicableType.NOT_APPLICABLE;

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("flatShareSize", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int FlatShareSizeValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool FlatShareSizeValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public int? FlatShareSize
        {
            get{ return FlatShareSizeValueSpecified ? FlatShareSizeValue : (int?)null; }
            set
            {
                FlatShareSizeValue = value.GetValueOrDefault();
                FlatShareSizeValueSpecified = value.HasValue;
            }
        }

        /// <remarks/>
        [XmlElement("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PriceRange Price { get; set; }

        /// <remarks/>
        [XmlElement("roomSize", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AreaRange RoomSize { get; set; }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("freeFrom", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType="date")]
        public System.DateTime FreeFromValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool FreeFromValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public System.Nullable<System.DateTime> FreeFrom
        {
            get {return FreeFromValueSpecified ?  FreeFromValue : (System.DateTime?)null; }
            set
            {
                FreeFromValue = value.GetValueOrDefault();
                FreeFromValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("rentDuration", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int RentDurationValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool RentDurationValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public int? RentDuration
        {
            get{ return RentDurationValueSpecified ? RentDurationValue : (int?)null; }
            set
            {
                RentDurationValue = value.GetValueOrDefault();
                RentDurationValueSpecified = value.HasValue;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [System.Xml.Serialization.XmlElementAttribute("smokingAllowed", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public SmokingAllowedType SmokingAllowedValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool SmokingAllowedValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnore]
        public SmokingAllowedType? SmokingAllowed
        {
            get{ return SmokingAllowedValueSpecified ? SmokingAllowedValue : (SmokingAllowedType?)null; }
            set
            {
                SmokingAllowedValue = value.GetValueOrDefault();
                SmokingAllowedValueSpecified = value.HasValue;
            }
        }

        [XmlIgnore]
        private Collection<FlatMateGenderType> _flatMateGenderTypes;

/// <remarks/>
        [XmlArray("flatMateGenderTypes", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("flatMateGenderType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<FlatMateGenderType> FlatMateGenderTypes
        {
            get
            {
                return this._flatMateGenderTypes;
            }
            private set
            {
                this._flatMateGenderTypes = value;
            }
        }

        [XmlIgnore]
        public bool FlatMateGenderTypesSpecified
        {
            get
            {
                return this.FlatMateGenderTypes.Count != 0;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNoNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("furnishing", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNoNotApplicableType Furnishing
        {
            get
            {
                return this._furnishing;
            }
            set
            {
                this._furnishing = value;
            }
        }

		/// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("cooker", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType Cooker
        {
            get
            {
                return this._cooker;
            }
            set
            {
                this._cooker = value;
            }
        }

		/// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("fridge", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType Fridge
        {
            get
            {
                return this._fridge;
            }
            set
            {
                this._fridge = value;
            }
        }

		/// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("oven", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType Oven
        {
            get
            {
                return this._oven;
            }
            set
            {
                this._oven = value;
            }
        }

		/// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("dishwasher", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType Dishwasher
        {
            get
            {
                return this._dishwasher;
            }
            set
            {
                this._dishwasher = value;
            }
        }

		/// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("handicappedAccessible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType HandicappedAccessible
        {
            get
            {
                return this._handicappedAccessible;
            }
            set
            {
                this._handicappedAccessible = value;
            }
        }

        [XmlIgnore]
        private Collection<InternetConnectionType> _internetConnectionTypes;

/// <remarks/>
        [XmlArray("internetConnectionTypes", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("internetConnectionType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<InternetConnectionType> InternetConnectionTypes
        {
            get
            {
                return this._internetConnectionTypes;
            }
            private set
            {
                this._internetConnectionTypes = value;
            }
        }

        [XmlIgnore]
        public bool InternetConnectionTypesSpecified
        {
            get
            {
                return this.InternetConnectionTypes.Count != 0;
            }
        }

        [XmlIgnore]
        private Collection<PetsAllowedType> _petsAllowedTypes;

/// <remarks/>
        [XmlArray("petsAllowedTypes", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("petsAllowedType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<PetsAllowedType> PetsAllowedTypes
        {
            get
            {
                return this._petsAllowedTypes;
            }
            private set
            {
                this._petsAllowedTypes = value;
            }
        }

        [XmlIgnore]
        public bool PetsAllowedTypesSpecified
        {
            get
            {
                return this.PetsAllowedTypes.Count != 0;
            }
        }

        /// <remarks/>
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

        public FlatShareRoomQuery()
	    {
            _flatMateGenderTypes = new Collection<FlatMateGenderType>();
            _internetConnectionTypes = new Collection<InternetConnectionType>();
            _petsAllowedTypes = new Collection<PetsAllowedType>();
	    }
    }
}
