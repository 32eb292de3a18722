namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedLivingRent
    {

        /// <remarks/>
        double LivingSpace { get; set; }

        /// <remarks/>
        double NumberOfRooms { get; set; }

        /// <remarks/>
        System.Nullable<bool> EnergyPerformanceCertificate { get; set; }
    }
}
