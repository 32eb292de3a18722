namespace TelsaLio.Search.SavedSearch {
    using TelsaLio.Common;
    using System;
    using System.Collections.ObjectModel;
    using System.Xml.Serialization;
    using System.ComponentModel;
    using System.Xml.Schema;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("GarageRentQuery", Namespace = "http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class GarageRentQuery : AbstractSearchQuery {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<GarageQueryType> _garageTypes;
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private YesNotApplicableType _freeOfCourtageOnly = YesNotApplicableType.NOT_APPLICABLE;
    
        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PriceRange Price {
            get;set;
        }
        
        [System.Xml.Serialization.XmlArrayAttribute("garageTypes", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("garageType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<GarageQueryType> GarageTypes {
            get {
                return this._garageTypes;
            }
            private set {
                this._garageTypes = value;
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
        
        public GarageRentQuery() {
            this._garageTypes = new System.Collections.ObjectModel.Collection<GarageQueryType>();
        }
    }
}
