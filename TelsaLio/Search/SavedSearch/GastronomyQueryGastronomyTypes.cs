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
    [XmlTypeAttribute(AnonymousType=true, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="GastronomyQueryGastronomyTypes")]
    public class GastronomyQueryGastronomyTypes
    {
        [XmlIgnore()]
        private Collection<TelsaLio.Common.GastronomyType> _gastronomyType;

    	[XmlElement(ElementName="gastronomyType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.GastronomyType> GastronomyType
        {
            get { return _gastronomyType; }
            private set { _gastronomyType = value; }
        }

		[XmlIgnore()]
        public bool GastronomyTypeSpecified
        {
            get { return GastronomyType.Count != 0; }
        }
        
        
        
        public GastronomyQueryGastronomyTypes()
        {
            _gastronomyType = new Collection<TelsaLio.Common.GastronomyType>();
        }
    }
}
