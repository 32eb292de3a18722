namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum ParkingSpaceType {
        
        /// <remarks/>
        NO_INFORMATION,
        
        /// <remarks/>
        GARAGE,
        
        /// <remarks/>
        OUTSIDE,
        
        /// <remarks/>
        CARPORT,
        
        /// <remarks/>
        DUPLEX,
        
        /// <remarks/>
        CAR_PARK,
        
        /// <remarks/>
        UNDERGROUND_GARAGE,
    }
}
