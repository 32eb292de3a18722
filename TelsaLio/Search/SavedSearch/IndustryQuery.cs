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
    [XmlTypeAttribute(AnonymousType=false, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="IndustryQuery")]
    public class IndustryQuery : CommercialQuery
    {
		[XmlIgnore()]
        private Collection<TelsaLio.Common.IndustryType> _industryTypes;

    	[XmlArray(ElementName="industryTypes", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItem(ElementName="industryType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.IndustryType> IndustryTypes
        {
            get { return _industryTypes; }
            private set { _industryTypes = value; }
        }

		[XmlIgnore()]
        public bool IndustryTypesSpecified
        {
            get { return IndustryTypes.Count != 0; }
        }
        
        
        public IndustryQuery() : base()
        {
            _industryTypes = new Collection<TelsaLio.Common.IndustryType>();
        }
        
        [XmlElement(ElementName="netFloorSpace", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.AreaRange NetFloorSpace { get; set; }
        
        [XmlElement(ElementName="totalFloorSpace", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.AreaRange TotalFloorSpace { get; set; }
        
        [XmlElement(ElementName="goodsLift", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.YesNotApplicableType GoodsLift { get; set; }
        
        [XmlElement(ElementName="autoLift", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.YesNotApplicableType AutoLift { get; set; }
        
        [XmlElement(ElementName="ramp", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.YesNotApplicableType Ramp { get; set; }
        
        [XmlElement(ElementName="craneRunway", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.YesNotApplicableType CraneRunway { get; set; }
        
                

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
   }
}
