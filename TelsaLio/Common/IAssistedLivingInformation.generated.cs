namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IAssistedLivingInformation
    {

        /// <remarks/>
        System.Nullable<YesNotApplicableType> BarrierFree { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfLookedAfterApartments { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfNursingPlaces { get; set; }

        /// <remarks/>
        System.Nullable<double> LivingSpaceFrom { get; set; }

        /// <remarks/>
        System.Nullable<double> LivingSpaceTo { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> HandicappedAccessible { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> GuestApartmentsAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> RestaurantAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CookingFacilitiesAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> OwnFurniturePossible { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CleaningServiceAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> ShoppingFacilitiesAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> Security24Hours { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CulturalProgramAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> LeisureActivitiesAvailable { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> ReligiousOfferingsAvailable { get; set; }

        /// <remarks/>
        System.Nullable<BalconyAvailableType> BalconyAvailable { get; set; }

        /// <remarks/>
        bool BranchEntry { get; set; }
    }
}
