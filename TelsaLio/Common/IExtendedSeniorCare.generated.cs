namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedSeniorCare
    {

        /// <remarks/>
        CareLevelExpose CareLevel { get; set; }

        /// <remarks/>
        Price Price { get; set; }

        /// <remarks/>
        System.Nullable<int> NumberOfBeds { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> Opening { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CareOfDementia { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CareOfArtificialRespiration { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CareOfComaVigil { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CareOfStroke { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CareOfParkinson { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CareOfAlzheimer { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> CareOfMultipleSclerosis { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> KitchenAvailable { get; set; }

        /// <remarks/>
        System.Nullable<RoomType> RoomType { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> TherapyOfferingsAvailable { get; set; }
    }
}
