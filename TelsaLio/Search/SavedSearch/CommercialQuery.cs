namespace TelsaLio.Search.SavedSearch
{
    using System;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("CommercialQuery", Namespace = "http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    public abstract class CommercialQuery : AbstractSearchQuery
    {
    }
}
