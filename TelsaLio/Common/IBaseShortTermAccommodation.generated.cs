namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseShortTermAccommodation
    {

        /// <remarks/>
        Price Price { get; set; }

        /// <remarks/>
        System.Nullable<double> LivingSpace { get; set; }

        /// <remarks/>
        System.Nullable<double> NumberOfRooms { get; set; }

        /// <remarks/>
        System.DateTime StartRentalDate { get; set; }

        /// <remarks/>
        System.Nullable<bool> Balcony { get; set; }

        /// <remarks/>
        System.Nullable<bool> Garden { get; set; }

        /// <remarks/>
        System.Nullable<bool> NonSmoker { get; set; }

        /// <remarks/>
        ShortTermAccommodationType ShortTermAccomodationType { get; set; }

        /// <remarks/>
        CourtageInfo Courtage { get; set; }
    }
}
