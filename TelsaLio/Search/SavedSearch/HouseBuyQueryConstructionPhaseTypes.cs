using TelsaLio.Common;
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Xml.Serialization;
using ConstructionPhaseType = TelsaLio.Common.ConstructionPhaseType;


namespace TelsaLio.Search.SavedSearch
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("HouseBuyQueryConstructionPhaseTypes", Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", AnonymousType=true)]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class HouseBuyQueryConstructionPhaseTypes
    {
        
        [XmlIgnore]
        private Collection<ConstructionPhaseType> _constructionPhaseType;

/// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("constructionPhaseType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<ConstructionPhaseType> ConstructionPhaseType
        {
            get
            {
                return this._constructionPhaseType;
            }
            private set
            {
                this._constructionPhaseType = value;
            }
        }

        [XmlIgnore]
        public bool ConstructionPhaseTypeSpecified
        {
            get
            {
                return this.ConstructionPhaseType.Count != 0;
            }
        }

        public HouseBuyQueryConstructionPhaseTypes()
        {
            _constructionPhaseType = new Collection<ConstructionPhaseType>();
        }
    }
}
