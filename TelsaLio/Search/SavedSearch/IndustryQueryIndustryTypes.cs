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
    [XmlTypeAttribute(AnonymousType=true, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="IndustryQueryIndustryTypes")]
    public class IndustryQueryIndustryTypes
    {
        [XmlIgnore()]
        private Collection<TelsaLio.Common.IndustryType> _industryType;

    	[XmlElement(ElementName="industryType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.IndustryType> IndustryType
        {
            get { return _industryType; }
            private set { _industryType = value; }
        }

		[XmlIgnore()]
        public bool IndustryTypeSpecified
        {
            get { return IndustryType.Count != 0; }
        }
        
        
        
        public IndustryQueryIndustryTypes()
        {
            _industryType = new Collection<TelsaLio.Common.IndustryType>();
        }
    }
}
