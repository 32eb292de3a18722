using System;
using System.CodeDom.Compiler;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Xml.Serialization;
using TelsaLio.Common;

namespace TelsaLio.Search.Expose
{
    /// <remarks />
    [GeneratedCode("XmlSchemaClassGenerator", "2.0.214.0")]
    [Serializable]
    [DesignerCategory("code")]
    [XmlType("LivingBuySite", Namespace = "http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    public class LivingBuySite : ExposeRealEstate, IExtendedLivingBuySiteGroup, IExtendedLivingBuySite
    {
        /// <remarks />
        [XmlElement("commercializationType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CommercializationType CommercializationType { get; set; }

        /// <remarks />
        [XmlArray("recommendedUseTypes", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("siteRecommendedUseType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<SiteRecommendedUseType> RecommendedUseTypes { get; private set; }

        /// <remarks />
        [XmlIgnore]
        public bool RecommendedUseTypesSpecified
        {
            get { return RecommendedUseTypes.Count > 0; }
        }

        public LivingBuySite()
        {
            RecommendedUseTypes = new Collection<SiteRecommendedUseType>();
        }

        /// <remarks />
        [XmlElement("tenancy", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int TenancyValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool TenancyValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public int? Tenancy
        {
            get { return (TenancyValueSpecified) ? (int?) TenancyValue : null; }
            set
            {
                TenancyValue = value.GetValueOrDefault();
                TenancyValueSpecified = value.HasValue;
            }
        }

        /// <remarks />
        [XmlElement("price", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }

        /// <remarks />
        [XmlElement("plotArea", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double PlotArea { get; set; }

        /// <remarks />
        [XmlElement("minDivisible", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double MinDivisibleValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool MinDivisibleValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public double? MinDivisible
        {
            get { return (MinDivisibleValueSpecified) ? (double?) MinDivisibleValue : null; }
            set
            {
                MinDivisibleValue = value.GetValueOrDefault();
                MinDivisibleValueSpecified = value.HasValue;
            }
        }

        /// <remarks />
        [XmlElement("courtage", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }

        /// <remarks />
        [XmlElement("freeFrom", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string FreeFrom { get; set; }

        /// <remarks />
        [XmlElement("shortTermConstructible", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShortTermConstructibleValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShortTermConstructibleValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public bool? ShortTermConstructible
        {
            get
            {
                return (ShortTermConstructibleValueSpecified) ? (bool?) ShortTermConstructibleValue : null;
            }
            set
            {
                ShortTermConstructibleValue = value.GetValueOrDefault();
                ShortTermConstructibleValueSpecified = value.HasValue;
            }
        }

        /// <remarks />
        [XmlElement("buildingPermission", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BuildingPermissionValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BuildingPermissionValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public bool? BuildingPermission
        {
            get
            {
                return (BuildingPermissionValueSpecified) ? (bool?) BuildingPermissionValue : null;
            }
            set
            {
                BuildingPermissionValue = value.GetValueOrDefault();
                BuildingPermissionValueSpecified = value.HasValue;
            }
        }

        /// <remarks />
        [XmlElement("demolition", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DemolitionValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool DemolitionValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public bool? Demolition
        {
            get { return (DemolitionValueSpecified) ? (bool?) DemolitionValue : null; }
            set
            {
                DemolitionValue = value.GetValueOrDefault();
                DemolitionValueSpecified = value.HasValue;
            }
        }

        /// <remarks />
        [XmlElement("siteDevelopmentType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public SiteDevelopmentType SiteDevelopmentTypeValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool SiteDevelopmentTypeValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public SiteDevelopmentType? SiteDevelopmentType
        {
            get
            {
                return (SiteDevelopmentTypeValueSpecified) ? (SiteDevelopmentType?) SiteDevelopmentTypeValue : null;
            }
            set
            {
                SiteDevelopmentTypeValue = value.GetValueOrDefault();
                SiteDevelopmentTypeValueSpecified = value.HasValue;
            }
        }

        /// <remarks />
        [XmlElement("siteConstructibleType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public SiteConstructibleType SiteConstructibleTypeValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool SiteConstructibleTypeValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public SiteConstructibleType? SiteConstructibleType
        {
            get
            {
                return (SiteConstructibleTypeValueSpecified) ? (SiteConstructibleType?) SiteConstructibleTypeValue : null;
            }
            set
            {
                SiteConstructibleTypeValue = value.GetValueOrDefault();
                SiteConstructibleTypeValueSpecified = value.HasValue;
            }
        }

        /// <remarks />
        [XmlElement("grz", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double GrzValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GrzValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public double? Grz
        {
            get { return (GrzValueSpecified) ? (double?) GrzValue : null; }
            set
            {
                GrzValue = value.GetValueOrDefault();
                GrzValueSpecified = value.HasValue;
            }
        }

        /// <remarks />
        [XmlElement("gfz", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double GfzValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GfzValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public double? Gfz
        {
            get { return (GfzValueSpecified) ? (double?) GfzValue : null; }
            set
            {
                GfzValue = value.GetValueOrDefault();
                GfzValueSpecified = value.HasValue;
            }
        }

        /// <remarks />
        [XmlElement("leaseInterval", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public LeaseIntervalType LeaseIntervalValue { get; set; }

        /// <remarks />
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LeaseIntervalValueSpecified { get; set; }

        /// <remarks />
        [XmlIgnore]
        public LeaseIntervalType? LeaseInterval
        {
            get
            {
                return (LeaseIntervalValueSpecified) ? (LeaseIntervalType?) LeaseIntervalValue : null;
            }
            set
            {
                LeaseIntervalValue = value.GetValueOrDefault();
                LeaseIntervalValueSpecified = value.HasValue;
            }
        }

    }
}
