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
    [XmlTypeAttribute(AnonymousType=true, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="OfficeQueryAirConditioningTypes")]
    public class OfficeQueryAirConditioningTypes
    {
        [XmlIgnore()]
        private Collection<TelsaLio.Common.AirConditioningType> _airConditioningType;

    	[XmlElement(ElementName="airConditioningType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.AirConditioningType> AirConditioningType
        {
            get { return _airConditioningType; }
            private set { _airConditioningType = value; }
        }

		[XmlIgnore()]
        public bool AirConditioningTypeSpecified
        {
            get { return AirConditioningType.Count != 0; }
        }
        
        
        
        public OfficeQueryAirConditioningTypes()
        {
            _airConditioningType = new Collection<TelsaLio.Common.AirConditioningType>();
        }
    }
}
