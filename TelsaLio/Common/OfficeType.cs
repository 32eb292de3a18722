namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum OfficeType {
        
        /// <remarks/>
        LOFT,
        
        /// <remarks/>
        STUDIO,
        
        /// <remarks/>
        OFFICE,
        
        /// <remarks/>
        OFFICE_FLOOR,
        
        /// <remarks/>
        OFFICE_BUILDING,
        
        /// <remarks/>
        OFFICE_CENTRE,
        
        /// <remarks/>
        OFFICE_STORAGE_BUILDING,
        
        /// <remarks/>
        SURGERY,
        
        /// <remarks/>
        SURGERY_FLOOR,
        
        /// <remarks/>
        SURGERY_BUILDING,
        
        /// <remarks/>
        COMMERCIAL_CENTRE,
        
        /// <remarks/>
        LIVING_AND_COMMERCIAL_BUILDING,
        
        /// <remarks/>
        OFFICE_AND_COMMERCIAL_BUILDING,
    }
}
