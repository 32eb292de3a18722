namespace TelsaLio.Search.SavedSearch {
    using TelsaLio.Common;
    using System;
    using System.Collections.ObjectModel;
    using System.Xml.Serialization;
    using System.Xml.Schema;
    using System.ComponentModel;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("SiteQuerySiteDevelopmentTypes", AnonymousType = true, Namespace = "http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class SiteQuerySiteDevelopmentTypes {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<SiteDevelopmentType> _siteDevelopmentType;
        
        [System.Xml.Serialization.XmlElementAttribute("siteDevelopmentType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<SiteDevelopmentType> SiteDevelopmentType {
            get {
                return this._siteDevelopmentType;
            }
            private set {
                this._siteDevelopmentType = value;
            }
        }
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool SiteDevelopmentTypeSpecified {
            get {
                return (SiteDevelopmentType.Count != 0);
            }
        }
        
        public SiteQuerySiteDevelopmentTypes() {
            this._siteDevelopmentType = new System.Collections.ObjectModel.Collection<SiteDevelopmentType>();
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("SiteQuerySiteConstructibleTypes", AnonymousType = true, Namespace = "http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class SiteQuerySiteConstructibleTypes {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<SiteConstructibleType> _siteConstructibleType;
        
        [System.Xml.Serialization.XmlElementAttribute("siteConstructibleType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<SiteConstructibleType> SiteConstructibleType {
            get {
                return this._siteConstructibleType;
            }
            private set {
                this._siteConstructibleType = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool SiteConstructibleTypeSpecified {
            get {
                return (SiteConstructibleType.Count != 0);
            }
        }
        
        public SiteQuerySiteConstructibleTypes() {
            this._siteConstructibleType = new System.Collections.ObjectModel.Collection<SiteConstructibleType>();
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("LivingRentSiteQueryCommercializationTypes", AnonymousType = true, Namespace = "http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class LivingRentSiteQueryCommercializationTypes {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<CommercializationType> _commercializationType;
        
        [System.Xml.Serialization.XmlElementAttribute("commercializationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<CommercializationType> CommercializationType {
            get {
                return this._commercializationType;
            }
            private set {
                this._commercializationType = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool CommercializationTypeSpecified {
            get {
                return (CommercializationType.Count != 0);
            }
        }
        
        public LivingRentSiteQueryCommercializationTypes() {
            this._commercializationType = new System.Collections.ObjectModel.Collection<CommercializationType>();
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("LivingBuySiteQuery", Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class LivingBuySiteQuery : SiteQuery {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<CommercializationType> _commercializationTypes;
        
        [System.Xml.Serialization.XmlArrayAttribute("commercializationTypes", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("commercializationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<CommercializationType> CommercializationTypes {
            get {
                return this._commercializationTypes;
            }
            private set {
                this._commercializationTypes = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool CommercializationTypesSpecified {
            get {
                return (CommercializationTypes.Count != 0);
            }
        }
        
        public LivingBuySiteQuery() {
            this._commercializationTypes = new System.Collections.ObjectModel.Collection<CommercializationType>();
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("LivingBuySiteQueryCommercializationTypes", AnonymousType = true, Namespace = "http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class LivingBuySiteQueryCommercializationTypes {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<CommercializationType> _commercializationType;
        
        [System.Xml.Serialization.XmlElementAttribute("commercializationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<CommercializationType> CommercializationType {
            get {
                return this._commercializationType;
            }
            private set {
                this._commercializationType = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool CommercializationTypeSpecified {
            get {
                return (CommercializationType.Count != 0);
            }
        }
        
        public LivingBuySiteQueryCommercializationTypes() {
            this._commercializationType = new System.Collections.ObjectModel.Collection<CommercializationType>();
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("SiteQuery", Namespace = "http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(LivingBuySiteQuery))]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(LivingRentSiteQuery))]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(TradeSiteQuery))]
    public class SiteQuery : AbstractSearchQuery {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<SiteDevelopmentType> _siteDevelopmentTypes;
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<SiteConstructibleType> _siteConstructibleTypes;
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private YesNotApplicableType _shortTermConstructible = YesNotApplicableType.NOT_APPLICABLE;
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private YesNotApplicableType _buildingLicence = YesNotApplicableType.NOT_APPLICABLE;
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private YesNotApplicableType _freeOfCourtageOnly = YesNotApplicableType.NOT_APPLICABLE;
    
        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PriceRange Price {
            get;set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("areaSize", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public AreaRange AreaSize {
            get;set;
        }
        
        [System.Xml.Serialization.XmlArrayAttribute("siteDevelopmentTypes", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("siteDevelopmentType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<SiteDevelopmentType> SiteDevelopmentTypes {
            get {
                return this._siteDevelopmentTypes;
            }
            private set {
                this._siteDevelopmentTypes = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool SiteDevelopmentTypesSpecified {
            get {
                return (SiteDevelopmentTypes.Count != 0);
            }
        }

        [System.Xml.Serialization.XmlArrayAttribute("siteConstructibleTypes", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("siteConstructibleType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<SiteConstructibleType> SiteConstructibleTypes {
            get {
                return this._siteConstructibleTypes;
            }
            private set {
                this._siteConstructibleTypes = value;
            }
        }
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool SiteConstructibleTypesSpecified {
            get {
                return (SiteConstructibleTypes.Count != 0);
            }
        }
        
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("shortTermConstructible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType ShortTermConstructible {
            get {
                return this._shortTermConstructible;
            }
            set {
                this._shortTermConstructible = value;
            }
        }
        
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("buildingLicence", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType BuildingLicence {
            get {
                return this._buildingLicence;
            }
            set {
                this._buildingLicence = value;
            }
        }
        
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("freeOfCourtageOnly", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType FreeOfCourtageOnly {
            get {
                return this._freeOfCourtageOnly;
            }
            set {
                this._freeOfCourtageOnly = value;
            }
        }
        
        public SiteQuery() {
            this._siteDevelopmentTypes = new System.Collections.ObjectModel.Collection<SiteDevelopmentType>();
            this._siteConstructibleTypes = new System.Collections.ObjectModel.Collection<SiteConstructibleType>();
        }
    }
}
