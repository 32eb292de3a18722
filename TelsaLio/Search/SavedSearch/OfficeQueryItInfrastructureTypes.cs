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
    [XmlTypeAttribute(AnonymousType=true, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="OfficeQueryItInfrastructureTypes")]
    public class OfficeQueryItInfrastructureTypes
    {
        [XmlIgnore()]
        private Collection<TelsaLio.Common.ItInfrastructureType> _itInfrastructureType;

    	[XmlElement(ElementName="itInfrastructureType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.ItInfrastructureType> ItInfrastructureType
        {
            get { return _itInfrastructureType; }
            private set { _itInfrastructureType = value; }
        }

		[XmlIgnore()]
        public bool ItInfrastructureTypeSpecified
        {
            get { return ItInfrastructureType.Count != 0; }
        }
        
        
        
        public OfficeQueryItInfrastructureTypes()
        {
            _itInfrastructureType = new Collection<TelsaLio.Common.ItInfrastructureType>();
        }
    }
}
