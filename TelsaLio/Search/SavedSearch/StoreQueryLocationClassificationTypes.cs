namespace TelsaLio.Search.SavedSearch
{
	using System;
	using System.CodeDom.Compiler;
	using System.ComponentModel;
	using System.Xml.Serialization;
	using System.Collections.ObjectModel;
       using System.Xml.Schema;

    [GeneratedCode("XmlSchemaClassGenerator", "2.0.214.0")]
    [SerializableAttribute()]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute(AnonymousType=true, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="StoreQueryLocationClassificationTypes")]
    public class StoreQueryLocationClassificationTypes
    {
        [XmlIgnore()]
        private Collection<TelsaLio.Common.LocationClassificationType> _locationClassificationType;

    	[XmlElement(ElementName="locationClassificationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.LocationClassificationType> LocationClassificationType
        {
            get { return _locationClassificationType; }
            private set { _locationClassificationType = value; }
        }

		[XmlIgnore()]
        public bool LocationClassificationTypeSpecified
        {
            get { return LocationClassificationType.Count != 0; }
        }
        
        
        
        public StoreQueryLocationClassificationTypes()
        {
            _locationClassificationType = new Collection<TelsaLio.Common.LocationClassificationType>();
        }
    }
}
