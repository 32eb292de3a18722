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
    [XmlTypeAttribute(AnonymousType=false, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="StoreQuery")]
    public class StoreQuery : CommercialQuery
    {
		[XmlIgnore()]
        private Collection<TelsaLio.Common.StoreType> _storeTypes;

    	[XmlArray(ElementName="storeTypes", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItem(ElementName="storeType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.StoreType> StoreTypes
        {
            get { return _storeTypes; }
            private set { _storeTypes = value; }
        }

		[XmlIgnore()]
        public bool StoreTypesSpecified
        {
            get { return StoreTypes.Count != 0; }
        }
        
        
        [XmlIgnore()]
        private Collection<TelsaLio.Common.LocationClassificationType> _locationClassificationTypes;

        public StoreQuery() : base()
        {
            _storeTypes = new Collection<TelsaLio.Common.StoreType>();
            _locationClassificationTypes = new Collection<TelsaLio.Common.LocationClassificationType>();
        }
        
        [XmlElement(ElementName="netFloorSpace", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.AreaRange NetFloorSpace { get; set; }
        
        [XmlElement(ElementName="totalFloorSpace", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.AreaRange TotalFloorSpace { get; set; }
        
        [XmlElement(ElementName="cellar", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.YesNotApplicableType Cellar { get; set; }
        
                

        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement(ElementName="areaDivisible", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.YesNotApplicableType AreaDivisibleValue { get; set; }

        [XmlIgnore()]
		[EditorBrowsable(EditorBrowsableState.Never)]
        public bool AreaDivisibleValueSpecified { get; set; }

        [XmlIgnore()]
        public TelsaLio.Common.YesNotApplicableType? AreaDivisible 
        {
            get { return AreaDivisibleValueSpecified ? (TelsaLio.Common.YesNotApplicableType?) AreaDivisibleValue : null; }
            set
            {
                AreaDivisibleValue = value ?? default(TelsaLio.Common.YesNotApplicableType);
                AreaDivisibleValueSpecified = value != null;
            }
        }
        
    	[XmlArray(ElementName="locationClassificationTypes", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItem(ElementName="locationClassificationType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.LocationClassificationType> LocationClassificationTypes
        {
            get { return _locationClassificationTypes; }
            private set { _locationClassificationTypes = value; }
        }

		[XmlIgnore()]
        public bool LocationClassificationTypesSpecified
        {
            get { return LocationClassificationTypes.Count != 0; }
        }
   }
}
