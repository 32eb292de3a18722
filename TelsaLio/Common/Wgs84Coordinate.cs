namespace TelsaLio.Common
{
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("Wgs84Coordinate", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class Wgs84Coordinate
    {
        [XmlElement("latitude", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double Latitude { get; set; }

        [XmlElement("longitude", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double Longitude { get; set; }
    }
}
