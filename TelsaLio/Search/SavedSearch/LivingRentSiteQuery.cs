namespace TelsaLio.Search.SavedSearch {
    using TelsaLio.Common;
    using System;
    using System.Collections.ObjectModel;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("LivingRentSiteQuery", Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class LivingRentSiteQuery : SiteQuery {
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<CommercializationType> _commercializationTypes;

        [System.Xml.Serialization.XmlArrayAttribute("commercializationTypes", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("commercializationType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<CommercializationType> CommercializationTypes
        {
            get
            {
                return this._commercializationTypes;
            }
            private set
            {
                this._commercializationTypes = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool CommercializationTypesSpecified
        {
            get
            {
                return (CommercializationTypes.Count != 0);
            }
        }

        public LivingRentSiteQuery()
        {
            this._commercializationTypes = new System.Collections.ObjectModel.Collection<CommercializationType>();
        }
    }
}
