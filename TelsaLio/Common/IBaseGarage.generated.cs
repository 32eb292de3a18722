namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseGarage
    {

        /// <remarks/>
        Price Price { get; set; }

        /// <remarks/>
        System.Nullable<double> UsableFloorSpace { get; set; }

        /// <remarks/>
        CourtageInfo Courtage { get; set; }
    }
}
