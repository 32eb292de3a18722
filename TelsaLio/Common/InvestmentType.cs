namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;

    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum InvestmentType {
        
        /// <remarks/>
        SINGLE_FAMILY_HOUSE,
        
        /// <remarks/>
        MULTI_FAMILY_HOUSE,
        
        /// <remarks/>
        FREEHOLD_FLAT,
        
        /// <remarks/>
        SHOPPING_CENTRE,
        
        /// <remarks/>
        RESTAURANT,
        
        /// <remarks/>
        HOTEL,
        
        /// <remarks/>
        LEISURE_FACILITY,
        
        /// <remarks/>
        COMMERCIAL_UNIT,
        
        /// <remarks/>
        OFFICE_BUILDING,
        
        /// <remarks/>
        COMMERCIAL_BUILDING,
        
        /// <remarks/>
        COMMERCIAL_PROPERTY,
        
        /// <remarks/>
        HALL_STORAGE,
        
        /// <remarks/>
        INDUSTRIAL_PROPERTY,
        
        /// <remarks/>
        SHOP_SALES_FLOOR,
        
        /// <remarks/>
        SERVICE_CENTRE,
        
        /// <remarks/>
        OTHER,
        
        /// <remarks/>
        SUPERMARKET,
        
        /// <remarks/>
        LIVING_BUSINESS_HOUSE,
        
        /// <remarks/>
        HOUSING_ESTATE,
    }
}
