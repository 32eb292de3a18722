namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum IndustryType {
        
        /// <remarks/>
        SHOWROOM_SPACE,
        
        /// <remarks/>
        HALL,
        
        /// <remarks/>
        HIGH_LACK_STORAGE,
        
        /// <remarks/>
        INDUSTRY_HALL,
        
        /// <remarks/>
        INDUSTRY_HALL_WITH_OPEN_AREA,
        
        /// <remarks/>
        COLD_STORAGE,
        
        /// <remarks/>
        MULTIDECK_CABINET_STORAGE,
        
        /// <remarks/>
        STORAGE_WITH_OPEN_AREA,
        
        /// <remarks/>
        STORAGE_AREA,
        
        /// <remarks/>
        STORAGE_HALL,
        
        /// <remarks/>
        SERVICE_AREA,
        
        /// <remarks/>
        SHIPPING_STORAGE,
        
        /// <remarks/>
        REPAIR_SHOP,
    }
}
