namespace TelsaLio.Common
{
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("Attachment", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.Xml.Serialization.XmlRootAttribute("attachment", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    [XmlInclude(typeof(Picture))]
    [XmlInclude(typeof(PDFDocument))]
    [XmlInclude(typeof(Link))]
    public abstract class Attachment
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

        [XmlElement("label", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Label { get; set; }

        [XmlElement("externalId", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ExternalId { get; set; }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("Picture", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class Picture : Attachment
    {
        [XmlElement("floorplan", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool Floorplan { get; set; }

        [XmlElement("titlePicture", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool TitlePicture { get; set; }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("PDFDocument", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class PDFDocument : Attachment
    {
        [XmlElement("floorplan", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool Floorplan { get; set; }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("Link", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class Link : Attachment
    {
        [XmlElement("url", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Url { get; set; }
    }
}
