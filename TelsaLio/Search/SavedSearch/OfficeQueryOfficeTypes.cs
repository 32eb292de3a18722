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
    [XmlTypeAttribute(AnonymousType=true, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="OfficeQueryOfficeTypes")]
    public class OfficeQueryOfficeTypes
    {
        [XmlIgnore()]
        private Collection<TelsaLio.Common.OfficeType> _officeType;

    	[XmlElement(ElementName="officeType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.OfficeType> OfficeType
        {
            get { return _officeType; }
            private set { _officeType = value; }
        }

		[XmlIgnore()]
        public bool OfficeTypeSpecified
        {
            get { return OfficeType.Count != 0; }
        }
        
        
        
        public OfficeQueryOfficeTypes()
        {
            _officeType = new Collection<TelsaLio.Common.OfficeType>();
        }
    }
}
