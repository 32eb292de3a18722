namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum PictureScaleType {
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_60x40")]
        SCALE_60X40,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_60x60")]
        SCALE_60X60,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_73x73")]
        SCALE_73X73,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_118x118")]
        SCALE_118X118,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_155x40")]
        SCALE_155X40,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_200x200")]
        SCALE_200X200,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_210x210")]
        SCALE_210X210,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_300x300")]
        SCALE_300X300,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_400x300")]
        SCALE_400X300,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_540x540")]
        SCALE_540X540,
        
        /// <remarks/>
        [System.Xml.Serialization.XmlEnumAttribute("SCALE_1000x1000")]
        SCALE_1000X1000,
        
        /// <remarks/>
        SCALE_AND_CROP,
        
        /// <remarks/>
        SCALE,
        
        /// <remarks/>
        WHITE_FILLING,
        
        /// <remarks/>
        SCALE_MAX,
    }
}
