namespace TelsaLio.Offer.RealEstates
{
    using System;
    using System.Collections.ObjectModel;
    using System.Xml.Serialization;
    using TelsaLio.Common;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("RealEstate", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    public abstract class RealEstate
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

        [XmlElement("externalId", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ExternalId { get; set; }

        [XmlElement("title", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string Title { get; set; }

        [XmlElement("address", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Wgs84Address Address { get; set; }

        [XmlElement("descriptionNote", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string DescriptionNote { get; set; }

        [XmlElement("showAddress", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool ShowAddress { get; set; }

        [XmlElement("contact", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public RealEstateContact Contact { get; set; }

        [XmlElement("realEstateProjectId", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public long RealEstateProjectIdValue { get; set; }

        [XmlIgnore]
        public bool RealEstateProjectIdValueSpecified { get; set; }

        [XmlIgnore]
        public long? RealEstateProjectId
        {
            get { return RealEstateProjectIdValueSpecified ? RealEstateProjectIdValue : (long?)null; }
            set { RealEstateProjectIdValue = value.GetValueOrDefault(); RealEstateProjectIdValueSpecified = value.HasValue; }
        }

        [XmlArray("publishChannels", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("publishChannel", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<PublishChannel> PublishChannels { get; } = new Collection<PublishChannel>();
    }
}
