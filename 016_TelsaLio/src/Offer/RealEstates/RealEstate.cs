namespace TelsaLio.Offer.RealEstates
{
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("RealEstate", Namespace = "http://rest.immobilienscout24.de/schema/offer/realestates/1.0")]
    public abstract class RealEstate
    {
    }
}
