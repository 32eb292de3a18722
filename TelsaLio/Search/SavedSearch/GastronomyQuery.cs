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
    [XmlTypeAttribute(AnonymousType=false, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="GastronomyQuery")]
    public class GastronomyQuery : CommercialQuery
    {
        
        [XmlElement(ElementName="totalFloorSpace", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.AreaRange TotalFloorSpace { get; set; }
        
        [XmlIgnore()]
        private Collection<TelsaLio.Common.GastronomyType> _gastronomyTypes;

    	[XmlArray(ElementName="gastronomyTypes", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItem(ElementName="gastronomyType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.GastronomyType> GastronomyTypes
        {
            get { return _gastronomyTypes; }
            private set { _gastronomyTypes = value; }
        }

		[XmlIgnore()]
        public bool GastronomyTypesSpecified
        {
            get { return GastronomyTypes.Count != 0; }
        }
        
        
        
        public GastronomyQuery() : base()
        {
            _gastronomyTypes = new Collection<TelsaLio.Common.GastronomyType>();
        }
        
        [XmlElement(ElementName="numberBeds", Form=XmlSchemaForm.Unqualified)]
        public NumberOfRange NumberBeds { get; set; }
        
        [XmlElement(ElementName="numberSeats", Form=XmlSchemaForm.Unqualified)]
        public NumberOfRange NumberSeats { get; set; }
        
        [XmlElement(ElementName="cellar", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.YesNotApplicableType Cellar { get; set; }
        
                

   }
}
