namespace TelsaLio.Search.Expose
{
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("FreemiumSettings", Namespace = "http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    public class FreemiumSettings
    {
    }
}
