using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Xml.Schema;
using System.Xml.Serialization;

namespace TelsaLio.Offer.RealEstates
{
    /// <remarks/>
    [XmlTypeAttribute("RealEstateContact", AnonymousType = true, Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    [DesignerCategoryAttribute("code")]
    [GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [SerializableAttribute()]
    public class RealEstateContact
    {

        /// <remarks/>
        [XmlAttributeAttribute("id", Form = XmlSchemaForm.Unqualified)]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public long IdValue { get; set; }

        /// <remarks/>
        [XmlIgnoreAttribute()]
        [EditorBrowsableAttribute(EditorBrowsableState.Never)]
        public bool IdValueSpecified { get; set; }

        [XmlIgnoreAttribute()]
        public long? Id
        {
            get
            {
                if (IdValueSpecified)
                {
                    return IdValue;
                }
                else
                {
                    return default(long?);
                }
            }
            set
            {
                IdValue = value.GetValueOrDefault();
                IdValueSpecified = value.HasValue;
            }
        }

        /// <remarks/>
        [XmlAttributeAttribute("externalId", Form = XmlSchemaForm.Unqualified)]
        public string ExternalId { get; set; }
    }
}
