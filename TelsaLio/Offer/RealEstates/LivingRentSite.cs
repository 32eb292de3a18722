using System;
using System.Xml.Serialization;
using System.Collections.Generic;
using System.ComponentModel;
using System.Collections.ObjectModel;
using TelsaLio.Common;

namespace TelsaLio.Offer.RealEstates
{
    [System.Xml.Serialization.XmlTypeAttribute("LivingRentSite", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [System.Xml.Serialization.XmlRootAttribute("livingRentSite", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class LivingRentSite : RealEstate, IExtendedLivingRentSiteGroup, IExtendedLivingRentSite, IBaseSite, ISiteInformation
    {
        [System.Xml.Serialization.XmlElementAttribute("commercializationType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CommercializationType CommercializationType { get; set; }

        [System.Xml.Serialization.XmlArray("recommendedUseTypes", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItem("siteRecommendedUseType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<SiteRecommendedUseType> RecommendedUseTypes
        {
            get { return (this._recommendedUseTypes); }
            private set { this._recommendedUseTypes = value; }
        }

        [System.Xml.Serialization.XmlIgnore()]
        public       bool            RecommendedUseTypesSpecified 
        {
            get
            {
                return this.RecommendedUseTypes.Count != 0;
            }
        }

        public       LivingRentSite() 
        {
            this._recommendedUseTypes = new Collection<SiteRecommendedUseType>();
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<SiteRecommendedUseType> _recommendedUseTypes;


        [System.Xml.Serialization.XmlElementAttribute("tenancy", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int TenancyValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool TenancyValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? Tenancy
        {
            get
            {
                return this.TenancyValueSpecified ? new int?(this.TenancyValue) : ((int?)null);
            }
            set
            {
                this.TenancyValue = value.GetValueOrDefault();
                this.TenancyValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("price", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("plotArea", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double PlotArea { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("minDivisible", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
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
                return this.MinDivisibleValueSpecified ? new double?(this.MinDivisibleValue) : ((double?)null);
            }
            set
            {
                this.MinDivisibleValue = value.GetValueOrDefault();
                this.MinDivisibleValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("courtage", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("freeFrom", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string FreeFrom { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("shortTermConstructible", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ShortTermConstructibleValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ShortTermConstructibleValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool? ShortTermConstructible
        {
            get
            {
                return this.ShortTermConstructibleValueSpecified ? new bool?(this.ShortTermConstructibleValue) : ((bool?)null);
            }
            set
            {
                this.ShortTermConstructibleValue = value.GetValueOrDefault();
                this.ShortTermConstructibleValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("buildingPermission", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BuildingPermissionValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BuildingPermissionValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool? BuildingPermission
        {
            get
            {
                return this.BuildingPermissionValueSpecified ? new bool?(this.BuildingPermissionValue) : ((bool?)null);
            }
            set
            {
                this.BuildingPermissionValue = value.GetValueOrDefault();
                this.BuildingPermissionValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("demolition", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool DemolitionValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool DemolitionValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool? Demolition
        {
            get
            {
                return this.DemolitionValueSpecified ? new bool?(this.DemolitionValue) : ((bool?)null);
            }
            set
            {
                this.DemolitionValue = value.GetValueOrDefault();
                this.DemolitionValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("siteDevelopmentType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public SiteDevelopmentType SiteDevelopmentTypeValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool SiteDevelopmentTypeValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public SiteDevelopmentType? SiteDevelopmentType
        {
            get
            {
                return this.SiteDevelopmentTypeValueSpecified ? new SiteDevelopmentType?(this.SiteDevelopmentTypeValue) : ((SiteDevelopmentType?)null);
            }
            set
            {
                this.SiteDevelopmentTypeValue = value.GetValueOrDefault();
                this.SiteDevelopmentTypeValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("siteConstructibleType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public SiteConstructibleType SiteConstructibleTypeValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool SiteConstructibleTypeValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public SiteConstructibleType? SiteConstructibleType
        {
            get
            {
                return this.SiteConstructibleTypeValueSpecified ? new SiteConstructibleType?(this.SiteConstructibleTypeValue) : ((SiteConstructibleType?)null);
            }
            set
            {
                this.SiteConstructibleTypeValue = value.GetValueOrDefault();
                this.SiteConstructibleTypeValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("grz", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double GrzValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool GrzValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? Grz
        {
            get
            {
                return this.GrzValueSpecified ? new double?(this.GrzValue) : ((double?)null);
            }
            set
            {
                this.GrzValue = value.GetValueOrDefault();
                this.GrzValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("gfz", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double GfzValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool GfzValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? Gfz
        {
            get
            {
                return this.GfzValueSpecified ? new double?(this.GfzValue) : ((double?)null);
            }
            set
            {
                this.GfzValue = value.GetValueOrDefault();
                this.GfzValueSpecified = value.HasValue;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("leaseInterval", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public LeaseIntervalType LeaseIntervalValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LeaseIntervalValueSpecified { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public LeaseIntervalType? LeaseInterval
        {
            get
            {
                return this.LeaseIntervalValueSpecified ? new LeaseIntervalType?(this.LeaseIntervalValue) : ((LeaseIntervalType?)null);
            }
            set
            {
                this.LeaseIntervalValue = value.GetValueOrDefault();
                this.LeaseIntervalValueSpecified = value.HasValue;
            }
        }
    }
}
