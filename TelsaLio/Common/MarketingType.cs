namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum MarketingType {
        
        /// <remarks/>
        PURCHASE,
        
        /// <remarks/>
        PURCHASE_PER_SQM,
        
        /// <remarks/>
        RENT,
        
        /// <remarks/>
        RENT_PER_SQM,
        
        /// <remarks/>
        LEASE,
        
        /// <remarks/>
        LEASEHOLD,
        
        /// <remarks/>
        BUDGET_RENT,
        
        /// <remarks/>
        RENT_AND_BUY,
    }
}
