using System.Collections.ObjectModel;
using System.Xml.Serialization;
using TelsaLio.Common;

namespace TelsaLio.Search.Expose
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("OfficeOfficeRentDurations", Namespace = "http://rest.immobilienscout24.de/schema/search/expose/1.0", AnonymousType = true)]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class OfficeOfficeRentDurations
    {
        [XmlIgnore()]
        private Collection<OfficeRentDuration> _officeRentDuration;

        [XmlElement("officeRentDuration", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<OfficeRentDuration> OfficeRentDuration
        {
            get => _officeRentDuration;
            private set => _officeRentDuration = value;
        }

        [XmlIgnore()]
        public bool OfficeRentDurationSpecified => OfficeRentDuration.Count > 0;

        public OfficeOfficeRentDurations()
        {
            _officeRentDuration = new Collection<OfficeRentDuration>();
        }
    }
}
