namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedSeniorCareGroup
    {
    }
}
