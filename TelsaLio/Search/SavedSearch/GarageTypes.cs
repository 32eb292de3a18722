namespace TelsaLio.Search.SavedSearch {
    using TelsaLio.Common;
    using System;
    using System.Collections.ObjectModel;
    using System.Xml.Serialization;
    using System.ComponentModel;
    using System.Xml.Schema;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("GarageTypes", Namespace = "http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class GarageTypes {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<GarageQueryType> _garageType;

        [System.Xml.Serialization.XmlElementAttribute("garageType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<GarageQueryType> GarageType {
            get {
                return this._garageType;
            }
            private set {
                this._garageType = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GarageTypeSpecified {
            get {
                return (GarageType.Count != 0);
            }
        }
        
        public GarageTypes() {
            this._garageType = new System.Collections.ObjectModel.Collection<GarageQueryType>();
        }
    }
}
