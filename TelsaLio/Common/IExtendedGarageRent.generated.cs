namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedGarageRent
    {

        /// <remarks/>
        System.Nullable<System.DateTime> FreeFrom { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> FreeUntil { get; set; }
    }
}
