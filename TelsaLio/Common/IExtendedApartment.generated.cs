namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedApartment
    {

        /// <remarks/>
        System.Nullable<ApartmentType> ApartmentType { get; set; }

        /// <remarks/>
        System.Nullable<int> Floor { get; set; }

        /// <remarks/>
        System.Nullable<bool> Lift { get; set; }

        /// <remarks/>
        System.Nullable<bool> AssistedLiving { get; set; }

        /// <remarks/>
        EnergyPerformanceCertificate EnergyCertificate { get; set; }
    }
}
