namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum RealEstateType {
        
        /// <remarks/>
        APARTMENT_RENT,
        
        /// <remarks/>
        APARTMENT_BUY,
        
        /// <remarks/>
        HOUSE_RENT,
        
        /// <remarks/>
        HOUSE_BUY,
        
        /// <remarks/>
        GARAGE_RENT,
        
        /// <remarks/>
        GARAGE_BUY,
        
        /// <remarks/>
        LIVING_RENT_SITE,
        
        /// <remarks/>
        LIVING_BUY_SITE,
        
        /// <remarks/>
        TRADE_SITE,
        
        /// <remarks/>
        HOUSE_TYPE,
        
        /// <remarks/>
        FLAT_SHARE_ROOM,
        
        /// <remarks/>
        SENIOR_CARE,
        
        /// <remarks/>
        ASSISTED_LIVING,
        
        /// <remarks/>
        OFFICE,
        
        /// <remarks/>
        INDUSTRY,
        
        /// <remarks/>
        STORE,
        
        /// <remarks/>
        GASTRONOMY,
        
        /// <remarks/>
        SPECIAL_PURPOSE,
        
        /// <remarks/>
        INVESTMENT,
        
        /// <remarks/>
        COMPULSORY_AUCTION,
        
        /// <remarks/>
        SHORT_TERM_ACCOMMODATION,
    }
}
