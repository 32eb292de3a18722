namespace TelsaLio.Common
{
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("Wgs84Address", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class Wgs84Address
    {
        [XmlElement("street", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Street { get; set; }

        [XmlElement("houseNumber", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string HouseNumber { get; set; }

        [XmlElement("postcode", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Postcode { get; set; }

        [XmlElement("city", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string City { get; set; }

        [XmlElement("preciseHouseNumber", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool PreciseHouseNumber { get; set; }

        [XmlElement("internationalCountryRegion", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CountryRegion InternationalCountryRegion { get; set; }

        [XmlElement("wgs84Coordinate", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Wgs84Coordinate Wgs84Coordinate { get; set; }
    }
}
