namespace TelsaLio.Offer.RealEstates
{
    using System;
    using System.Xml.Serialization;
    using TelsaLio.Common;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("Store", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [System.Xml.Serialization.XmlRootAttribute("store", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    public class Store : RealEstate
    {
        [XmlElement("storeType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public StoreType? StoreType { get; set; }
        public bool ShouldSerializeStoreType() { return StoreType.HasValue; }

        [XmlElement("lift", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType? Lift { get; set; }
        public bool ShouldSerializeLift() { return Lift.HasValue; }

        [XmlElement("condition", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public RealEstateCondition? Condition { get; set; }
        public bool ShouldSerializeCondition() { return Condition.HasValue; }

        [XmlElement("numberOfParkingSpaces", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public int? NumberOfParkingSpaces { get; set; }
        public bool ShouldSerializeNumberOfParkingSpaces() { return NumberOfParkingSpaces.HasValue; }

        [XmlElement("parkingSpacePrice", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double? ParkingSpacePrice { get; set; }
        public bool ShouldSerializeParkingSpacePrice() { return ParkingSpacePrice.HasValue; }

        [XmlElement("commercializationType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CommercializationType CommercializationType { get; set; }

        [XmlElement("price", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }

        [XmlElement("totalFloorSpace", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double? TotalFloorSpace { get; set; }
        public bool ShouldSerializeTotalFloorSpace() { return TotalFloorSpace.HasValue; }

        [XmlElement("netFloorSpace", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double? NetFloorSpace { get; set; }
        public bool ShouldSerializeNetFloorSpace() { return NetFloorSpace.HasValue; }

        [XmlElement("courtage", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }
    }
}
