namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum ParkingSituationType {
        
        /// <remarks/>
        NO_INFORMATION,
        
        /// <remarks/>
        GOOD,
        
        /// <remarks/>
        BAD,
        
        /// <remarks/>
        RESIDENT_PARKING,
        
        /// <remarks/>
        OWN_PARKING_SPACE,
    }
}
