namespace TelsaLio.Common
{
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("Price", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class Price
    {
        [XmlElement("value", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public double Value { get; set; }

        [XmlElement("currency", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Currency Currency { get; set; }

        [XmlElement("marketingType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public MarketingType MarketingType { get; set; }
    }
}
