namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IBaseApartment
    {

        /// <remarks/>
        System.Nullable<int> NumberOfFloors { get; set; }

        /// <remarks/>
        System.Nullable<double> UsableFloorSpace { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfBedRooms { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfBathRooms { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> GuestToilet { get; set; }

        /// <remarks/>
        System.Nullable<ParkingSpaceType> ParkingSpaceType { get; set; }
    }
}
