namespace TelsaLio.Search.SavedSearch {
    using TelsaLio.Common;
    using System;
    using System.Collections.ObjectModel;
    using System.Xml.Serialization;
    using System.Xml.Schema;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("FlatShareRoomQueryPetsAllowedTypes", AnonymousType = true, Namespace = "http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class FlatShareRoomQueryPetsAllowedTypes {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<PetsAllowedType> _petsAllowedType;
        
        [System.Xml.Serialization.XmlElementAttribute("petsAllowedType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<TelsaLio.Common.PetsAllowedType> PetsAllowedType {
            get {
                return this._petsAllowedType;
            }
            private set {
                this._petsAllowedType = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool PetsAllowedTypeSpecified {
            get {
                return (PetsAllowedType.Count != 0);
            }
        }
        
        public FlatShareRoomQueryPetsAllowedTypes() {
            this._petsAllowedType = new System.Collections.ObjectModel.Collection<TelsaLio.Common.PetsAllowedType>();
        }
    }
}
