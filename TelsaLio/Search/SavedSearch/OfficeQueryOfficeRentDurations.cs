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
    [XmlTypeAttribute(AnonymousType=true, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="OfficeQueryOfficeRentDurations")]
    public class OfficeQueryOfficeRentDurations
    {
        [XmlIgnore()]
        private Collection<TelsaLio.Common.OfficeRentDuration> _officeRentDuration;

    	[XmlElement(ElementName="officeRentDuration", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.OfficeRentDuration> OfficeRentDuration
        {
            get { return _officeRentDuration; }
            private set { _officeRentDuration = value; }
        }

		[XmlIgnore()]
        public bool OfficeRentDurationSpecified
        {
            get { return OfficeRentDuration.Count != 0; }
        }
        
        
        
        public OfficeQueryOfficeRentDurations()
        {
            _officeRentDuration = new Collection<TelsaLio.Common.OfficeRentDuration>();
        }
    }
}
