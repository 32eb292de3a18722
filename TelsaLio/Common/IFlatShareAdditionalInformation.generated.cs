namespace TelsaLio.Common
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IFlatShareAdditionalInformation
    {

        /// <remarks/>
        System.Nullable<System.DateTime> FreeFrom { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> FreeUntil { get; set; }

        /// <remarks/>
        System.Nullable<int> MinimumTermOfLease { get; set; }

        /// <remarks/>
        System.Nullable<double> TotalSpace { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfMaleFlatMates { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfFemaleFlatMates { get; set; }

        /// <remarks/>
        System.Nullable<int> AgeOfFlatMatesFrom { get; set; }

        /// <remarks/>
        System.Nullable<int> AgeOfFlatMatesTo { get; set; }

        /// <remarks/>
        System.Nullable<int> AgeOfRequestedFrom { get; set; }

        /// <remarks/>
        System.Nullable<int> AgeOfRequestedTo { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfRequestedFlatMates { get; set; }

        /// <remarks/>
        System.Nullable<int> Floor { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfFloors { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfBathRooms { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Balcony { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Garden { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Lift { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Oven { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Refrigerator { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Stove { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Dishwasher { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> WashingMachine { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> BathHasWc { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> BathHasShower { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> BathHasTub { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> GuestToilet { get; set; }

        /// <remarks/>
        PetsAllowedType PetsAllowed { get; set; }

        /// <remarks/>
        InternetConnectionType InternetConnection { get; set; }

        /// <remarks/>
        SmokingAllowedType SmokingAllowed { get; set; }

        /// <remarks/>
        FlatMateGenderType RequestedGender { get; set; }

        /// <remarks/>
        YesNoNotApplicableType Furnishing { get; set; }

        /// <remarks/>
        TvConnectionType TvConnection { get; set; }

        /// <remarks/>
        TelephoneConnectionType TelephoneConnection { get; set; }

        /// <remarks/>
        ParkingSituationType ParkingSituation { get; set; }

        /// <remarks/>
        int FlatShareSize { get; set; }
    }
}
