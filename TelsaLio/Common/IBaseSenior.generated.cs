namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseSenior
    {

        /// <remarks/>
        string ShortDescription { get; set; }

        /// <remarks/>
        PetsAllowedType PetsAllowed { get; set; }

        /// <remarks/>
        YesNotApplicableType TrialLivingPossible { get; set; }
    }
}
