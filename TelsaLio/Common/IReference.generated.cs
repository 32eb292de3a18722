namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IReference
    {

        /// <remarks/>
        string Href { get; set; }

        /// <remarks/>
        System.Nullable<long> Id { get; set; }

        /// <remarks/>
        string Label { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> Modification { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> Creation { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> PublishDate { get; set; }
    }
}
