namespace TelsaLio.Offer.RealEstates {
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("OfficeOfficeRentDurations", Namespace="http://rest.immobilienscout24.de/schema/offer/realestates/1.0", AnonymousType=true)]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class OfficeOfficeRentDurations {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private System.Collections.ObjectModel.Collection<TelsaLio.Common.OfficeRentDuration> _officeRentDuration;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("officeRentDuration", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public System.Collections.ObjectModel.Collection<TelsaLio.Common.OfficeRentDuration> OfficeRentDuration {
            get {
                return this._officeRentDuration;
            }
            private set {
                this._officeRentDuration = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool OfficeRentDurationSpecified {
            get {
                return this.OfficeRentDuration.Count != 0;
            }
        }

        public OfficeOfficeRentDurations() {
            this._officeRentDuration = new System.Collections.ObjectModel.Collection<TelsaLio.Common.OfficeRentDuration>();
        }
    }
}
