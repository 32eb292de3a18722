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
    [XmlTypeAttribute(AnonymousType=true, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="StoreQueryStoreTypes")]
    public class StoreQueryStoreTypes
    {
        [XmlIgnore()]
        private Collection<TelsaLio.Common.StoreType> _storeType;

    	[XmlElement(ElementName="storeType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.StoreType> StoreType
        {
            get { return _storeType; }
            private set { _storeType = value; }
        }

		[XmlIgnore()]
        public bool StoreTypeSpecified
        {
            get { return StoreType.Count != 0; }
        }
        
        
        
        public StoreQueryStoreTypes()
        {
            _storeType = new Collection<TelsaLio.Common.StoreType>();
        }
    }
}
