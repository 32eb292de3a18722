namespace TelsaLio.Common
{
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("RealtorContactDetails", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.Xml.Serialization.XmlRootAttribute("realtorContactDetail", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class RealtorContactDetails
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

        [XmlElement("email", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Email { get; set; }

        [XmlElement("firstname", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Firstname { get; set; }

        [XmlElement("lastname", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Lastname { get; set; }

        [XmlElement("phoneNumber", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string PhoneNumber { get; set; }

        [XmlElement("cellPhoneNumber", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string CellPhoneNumber { get; set; }

        [XmlElement("homepageUrl", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string HomepageUrl { get; set; }

        [XmlElement("externalId", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ExternalId { get; set; }
    }
}
