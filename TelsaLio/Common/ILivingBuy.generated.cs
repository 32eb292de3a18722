namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface ILivingBuy
    {

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Rented { get; set; }

        /// <remarks/>
        System.Nullable<double> RentalIncome { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Listed { get; set; }

        /// <remarks/>
        System.Nullable<double> ParkingSpacePrice { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> SummerResidencePractical { get; set; }
    }
}
