namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum RealEstateCondition {
        
        /// <remarks/>
        NO_INFORMATION,
        
        /// <remarks/>
        FIRST_TIME_USE,
        
        /// <remarks/>
        FIRST_TIME_USE_AFTER_REFURBISHMENT,
        
        /// <remarks/>
        MINT_CONDITION,
        
        /// <remarks/>
        REFURBISHED,
        
        /// <remarks/>
        MODERNIZED,
        
        /// <remarks/>
        FULLY_RENOVATED,
        
        /// <remarks/>
        WELL_KEPT,
        
        /// <remarks/>
        NEED_OF_RENOVATION,
        
        /// <remarks/>
        NEGOTIABLE,
        
        /// <remarks/>
        RIPE_FOR_DEMOLITION,
    }
}
