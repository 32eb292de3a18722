namespace TelsaLio.Offer.RealEstates
{
    using System;
    using System.Xml.Serialization;
    using TelsaLio.Common;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("ApartmentBuy", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [System.Xml.Serialization.XmlRootAttribute("apartmentBuy", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    public class ApartmentBuy : RealEstate
    {
        [XmlElement("price", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }

        [XmlElement("livingSpace", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double LivingSpace { get; set; }

        [XmlElement("numberOfRooms", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double NumberOfRooms { get; set; }

        [XmlElement("builtInKitchen", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool? BuiltInKitchen { get; set; }
        public bool ShouldSerializeBuiltInKitchen() { return BuiltInKitchen.HasValue; }

        [XmlElement("balcony", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool? Balcony { get; set; }
        public bool ShouldSerializeBalcony() { return Balcony.HasValue; }

        [XmlElement("garden", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool? Garden { get; set; }
        public bool ShouldSerializeGarden() { return Garden.HasValue; }

        [XmlElement("lift", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool? Lift { get; set; }
        public bool ShouldSerializeLift() { return Lift.HasValue; }

        [XmlElement("handicappedAccessible", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType? HandicappedAccessible { get; set; }
        public bool ShouldSerializeHandicappedAccessible() { return HandicappedAccessible.HasValue; }

        [XmlElement("condition", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public RealEstateCondition? Condition { get; set; }
        public bool ShouldSerializeCondition() { return Condition.HasValue; }

        [XmlElement("parkingSpacePrice", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double? ParkingSpacePrice { get; set; }
        public bool ShouldSerializeParkingSpacePrice() { return ParkingSpacePrice.HasValue; }

        [XmlElement("courtage", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }
    }
}
