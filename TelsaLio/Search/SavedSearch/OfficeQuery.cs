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
    [XmlTypeAttribute(AnonymousType=false, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="OfficeQuery")]
    public class OfficeQuery : CommercialQuery
    {
		[XmlIgnore()]
        private Collection<TelsaLio.Common.OfficeType> _officeTypes;

    	[XmlArray(ElementName="officeTypes", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItem(ElementName="officeType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.OfficeType> OfficeTypes
        {
            get { return _officeTypes; }
            private set { _officeTypes = value; }
        }

		[XmlIgnore()]
        public bool OfficeTypesSpecified
        {
            get { return OfficeTypes.Count != 0; }
        }
        
        
        [XmlIgnore()]
        private Collection<TelsaLio.Common.OfficeRentDuration> _officeRentDurations;

        public OfficeQuery() : base()
        {
            _officeTypes = new Collection<TelsaLio.Common.OfficeType>();
            _officeRentDurations = new Collection<TelsaLio.Common.OfficeRentDuration>();
            _itInfrastructureTypes = new Collection<TelsaLio.Common.ItInfrastructureType>();
            _airConditioningTypes = new Collection<TelsaLio.Common.AirConditioningType>();
        }

    	[XmlArray(ElementName="officeRentDurations", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItem(ElementName="officeRentDuration", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.OfficeRentDuration> OfficeRentDurations
        {
            get { return _officeRentDurations; }
            private set { _officeRentDurations = value; }
        }

		[XmlIgnore()]
        public bool OfficeRentDurationsSpecified
        {
            get { return OfficeRentDurations.Count != 0; }
        }
        
        
        [XmlElement(ElementName="netFloorSpace", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.AreaRange NetFloorSpace { get; set; }
        
                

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
        
        [XmlElement(ElementName="barrierfree", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.YesNotApplicableType Barrierfree { get; set; }
        
        [XmlElement(ElementName="heavyCurrent", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.YesNotApplicableType HeavyCurrent { get; set; }
        
        [XmlIgnore()]
        private Collection<TelsaLio.Common.ItInfrastructureType> _itInfrastructureTypes;

    	[XmlArray(ElementName="itInfrastructureTypes", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItem(ElementName="itInfrastructureType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.ItInfrastructureType> ItInfrastructureTypes
        {
            get { return _itInfrastructureTypes; }
            private set { _itInfrastructureTypes = value; }
        }

		[XmlIgnore()]
        public bool ItInfrastructureTypesSpecified
        {
            get { return ItInfrastructureTypes.Count != 0; }
        }
        
        
        [XmlIgnore()]
        private Collection<TelsaLio.Common.AirConditioningType> _airConditioningTypes;

    	[XmlArray(ElementName="airConditioningTypes", Form=XmlSchemaForm.Unqualified)]
        [XmlArrayItem(ElementName="airConditioningType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<TelsaLio.Common.AirConditioningType> AirConditioningTypes
        {
            get { return _airConditioningTypes; }
            private set { _airConditioningTypes = value; }
        }

		[XmlIgnore()]
        public bool AirConditioningTypesSpecified
        {
            get { return AirConditioningTypes.Count != 0; }
        }
        
        
        [XmlElement(ElementName="numberOfParkingSpaces", Form=XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.ParkingSpaceRange NumberOfParkingSpaces { get; set; }
        
                

   }
}
