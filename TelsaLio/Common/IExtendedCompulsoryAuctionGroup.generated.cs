namespace TelsaLio.Common
{

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public interface IExtendedCompulsoryAuctionGroup
    {

        /// <remarks/>
        Price MarketValue { get; set; }

        /// <remarks/>
        Price LowestBid { get; set; }

        /// <remarks/>
        bool RecurrenceAppointment { get; set; }

        /// <remarks/>
        System.DateTime DateOfAuction { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> LastChangeDate { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> CancellationDate { get; set; }

        /// <remarks/>
        System.Nullable<System.DateTime> RecordationDate { get; set; }

        /// <remarks/>
        double Area { get; set; }

        /// <remarks/>
        CompulsoryAuctionType AuctionObjectType { get; set; }

        /// <remarks/>
        CountyCourt CountyCourt { get; set; }

        /// <remarks/>
        string FileReferenceAtCountyCourt { get; set; }

        /// <remarks/>
        string NumberOfFolio { get; set; }

        /// <remarks/>
        bool SplittingAuction { get; set; }

        /// <remarks/>
        string Owner { get; set; }

        /// <remarks/>
        EnergyPerformanceCertificate EnergyCertificate { get; set; }

        /// <remarks/>
        System.Nullable<HeatingTypeEnev2014> HeatingTypeEnev2014 { get; set; }

        /// <remarks/>
        System.Nullable<BuildingEnergyRatingType> BuildingEnergyRatingType { get; set; }

        /// <remarks/>
        System.Nullable<double> ThermalCharacteristic { get; set; }

        /// <remarks/>
        System.Nullable<YesNotApplicableType> EnergyConsumptionContainsWarmWater { get; set; }

        /// <remarks/>
        System.Nullable<int> ConstructionYear { get; set; }

        /// <remarks/>
        System.Nullable<bool> ConstructionYearUnknown { get; set; }

        /// <remarks/>
        Price CustomLowestBid { get; set; }
    }
}
