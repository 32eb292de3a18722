namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseHouseType
    {

        /// <remarks/>
        Price Price { get; set; }

        /// <remarks/>
        double LivingSpace { get; set; }

        /// <remarks/>
        System.Nullable<double> TotalArea { get; set; }

        /// <remarks/>
        System.Nullable<double> BaseArea { get; set; }

        /// <remarks/>
        System.Nullable<double> NumberOfRooms { get; set; }

        /// <remarks/>
        CourtageInfo Courtage { get; set; }

        /// <remarks/>
        System.Nullable<HouseTypeConstructionMethodType> ConstructionMethod { get; set; }
    }
}
