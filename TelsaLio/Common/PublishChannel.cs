namespace TelsaLio.Common
{
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("PublishChannel", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class PublishChannel
    {
        [XmlAttribute("id")]
        public long IdValue { get; set; }

        [XmlIgnore]
        public bool IdValueSpecified { get; set; }

        [XmlIgnore]
        public long? Id
        {
            get { return IdValueSpecified ? IdValue : (long?)null; }
            set { IdValue = value.GetValueOrDefault(); IdValueSpecified = value.HasValue; }
        }

        [XmlElement("title", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Title { get; set; }
    }
}
