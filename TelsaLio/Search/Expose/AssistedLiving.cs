namespace TelsaLio.Search.Expose
{
    using TelsaLio.Common;
    using System;
    using System.CodeDom.Compiler;
    using System.Collections.ObjectModel;
    using System.ComponentModel;
    using System.Xml.Serialization;

    [Serializable()]
    [DesignerCategory("code")]
    [XmlType("AssistedLiving", Namespace = "http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    [GeneratedCode("XmlSchemaClassGenerator", "2.0.214.0")]
    public class AssistedLiving : ExposeRealEstate, IExtendedAssistedLivingGroup, IBaseSenior, IExtendedAssistedLiving, IAssistedLivingInformation
    {
        [XmlIgnore]
        private Collection<EnergySourceEnev2014> _energySourcesEnev2014;
        [XmlElement("shortDescription", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ShortDescription { get; set; }
        [XmlElement("petsAllowed", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PetsAllowedType PetsAllowed { get; set; }
        [XmlElement("trialLivingPossible", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType TrialLivingPossible { get; set; }
        [XmlElement("marketingType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public MarketingType MarketingType { get; set; }
        [XmlElement("facilityType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public FacilityType FacilityType { get; set; }
        [XmlElement("minBaseRent", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price MinBaseRent { get; set; }
        [XmlElement("minPurchasePrice", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price MinPurchasePrice { get; set; }
        [XmlElement("constructionYear", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int ConstructionYearValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearValueSpecified { get; set; }
        [XmlIgnore]
        public int? ConstructionYear
        {
            get
            {
                if (ConstructionYearValueSpecified)
                {
                    return new Nullable<System.Int32>(ConstructionYearValue);
                }
                else
                {
                    return default(Nullable<System.Int32>);
                }
            }
            set
            {
                ConstructionYearValue = value.GetValueOrDefault();
                ConstructionYearValueSpecified = value.HasValue;
            }
        }
        [XmlElement("constructionYearUnknown", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ConstructionYearUnknownValueSpecified { get; set; }
        [XmlIgnore]
        public bool? ConstructionYearUnknown
        {
            get
            {
                if (ConstructionYearUnknownValueSpecified)
                {
                    return new Nullable<System.Boolean>(ConstructionYearUnknownValue);
                }
                else
                {
                    return default(Nullable<System.Boolean>);
                }
            }
            set
            {
                ConstructionYearUnknownValue = value.GetValueOrDefault();
                ConstructionYearUnknownValueSpecified = value.HasValue;
            }
        }
        [XmlElement("roomAvailableFrom", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double RoomAvailableFromValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool RoomAvailableFromValueSpecified { get; set; }
        [XmlIgnore]
        public double? RoomAvailableFrom
        {
            get
            {
                if (RoomAvailableFromValueSpecified)
                {
                    return new Nullable<System.Double>(RoomAvailableFromValue);
                }
                else
                {
                    return default(Nullable<System.Double>);
                }
            }
            set
            {
                RoomAvailableFromValue = value.GetValueOrDefault();
                RoomAvailableFromValueSpecified = value.HasValue;
            }
        }
        [XmlElement("roomAvailableTo", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double RoomAvailableToValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool RoomAvailableToValueSpecified { get; set; }
        [XmlIgnore]
        public double? RoomAvailableTo
        {
            get
            {
                if (RoomAvailableToValueSpecified)
                {
                    return new Nullable<System.Double>(RoomAvailableToValue);
                }
                else
                {
                    return default(Nullable<System.Double>);
                }
            }
            set
            {
                RoomAvailableToValue = value.GetValueOrDefault();
                RoomAvailableToValueSpecified = value.HasValue;
            }
        }
        [XmlElement("cookingPossibilty", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType CookingPossibiltyValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CookingPossibiltyValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? CookingPossibilty
        {
            get
            {
                if (CookingPossibiltyValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(CookingPossibiltyValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                CookingPossibiltyValue = value.GetValueOrDefault();
                CookingPossibiltyValueSpecified = value.HasValue;
            }
        }
        [XmlElement("parkingAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType ParkingAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ParkingAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? ParkingAvailable
        {
            get
            {
                if (ParkingAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(ParkingAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                ParkingAvailableValue = value.GetValueOrDefault();
                ParkingAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("commonRoomsAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType CommonRoomsAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CommonRoomsAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? CommonRoomsAvailable
        {
            get
            {
                if (CommonRoomsAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(CommonRoomsAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                CommonRoomsAvailableValue = value.GetValueOrDefault();
                CommonRoomsAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("gardenAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType GardenAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GardenAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? GardenAvailable
        {
            get
            {
                if (GardenAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(GardenAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                GardenAvailableValue = value.GetValueOrDefault();
                GardenAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("fitnessAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType FitnessAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool FitnessAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? FitnessAvailable
        {
            get
            {
                if (FitnessAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(FitnessAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                FitnessAvailableValue = value.GetValueOrDefault();
                FitnessAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("poolAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType PoolAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool PoolAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? PoolAvailable
        {
            get
            {
                if (PoolAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(PoolAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                PoolAvailableValue = value.GetValueOrDefault();
                PoolAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("publicTransportationAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType PublicTransportationAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool PublicTransportationAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? PublicTransportationAvailable
        {
            get
            {
                if (PublicTransportationAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(PublicTransportationAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                PublicTransportationAvailableValue = value.GetValueOrDefault();
                PublicTransportationAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("ambulantNursingServiceAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType AmbulantNursingServiceAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool AmbulantNursingServiceAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? AmbulantNursingServiceAvailable
        {
            get
            {
                if (AmbulantNursingServiceAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(AmbulantNursingServiceAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                AmbulantNursingServiceAvailableValue = value.GetValueOrDefault();
                AmbulantNursingServiceAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("emergencyCallInRoomAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType EmergencyCallInRoomAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool EmergencyCallInRoomAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? EmergencyCallInRoomAvailable
        {
            get
            {
                if (EmergencyCallInRoomAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(EmergencyCallInRoomAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                EmergencyCallInRoomAvailableValue = value.GetValueOrDefault();
                EmergencyCallInRoomAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("receptionManned", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType ReceptionMannedValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ReceptionMannedValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? ReceptionManned
        {
            get
            {
                if (ReceptionMannedValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(ReceptionMannedValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                ReceptionMannedValue = value.GetValueOrDefault();
                ReceptionMannedValueSpecified = value.HasValue;
            }
        }
        [XmlElement("medicalAssistanceAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType MedicalAssistanceAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool MedicalAssistanceAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? MedicalAssistanceAvailable
        {
            get
            {
                if (MedicalAssistanceAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(MedicalAssistanceAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                MedicalAssistanceAvailableValue = value.GetValueOrDefault();
                MedicalAssistanceAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("homeHelpAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType HomeHelpAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HomeHelpAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? HomeHelpAvailable
        {
            get
            {
                if (HomeHelpAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(HomeHelpAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                HomeHelpAvailableValue = value.GetValueOrDefault();
                HomeHelpAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("counselingAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType CounselingAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CounselingAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? CounselingAvailable
        {
            get
            {
                if (CounselingAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(CounselingAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                CounselingAvailableValue = value.GetValueOrDefault();
                CounselingAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("loansAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType LoansAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LoansAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? LoansAvailable
        {
            get
            {
                if (LoansAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(LoansAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                LoansAvailableValue = value.GetValueOrDefault();
                LoansAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("numberOfRoomsFrom", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public decimal NumberOfRoomsFromValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfRoomsFromValueSpecified { get; set; }
        [XmlIgnore]
        public decimal? NumberOfRoomsFrom
        {
            get
            {
                if (NumberOfRoomsFromValueSpecified)
                {
                    return new Nullable<System.Decimal>(NumberOfRoomsFromValue);
                }
                else
                {
                    return default(Nullable<System.Decimal>);
                }
            }
            set
            {
                NumberOfRoomsFromValue = value.GetValueOrDefault();
                NumberOfRoomsFromValueSpecified = value.HasValue;
            }
        }
        [XmlElement("numberOfRoomsTo", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public decimal NumberOfRoomsToValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfRoomsToValueSpecified { get; set; }
        [XmlIgnore]
        public decimal? NumberOfRoomsTo
        {
            get
            {
                if (NumberOfRoomsToValueSpecified)
                {
                    return new Nullable<System.Decimal>(NumberOfRoomsToValue);
                }
                else
                {
                    return default(Nullable<System.Decimal>);
                }
            }
            set
            {
                NumberOfRoomsToValue = value.GetValueOrDefault();
                NumberOfRoomsToValueSpecified = value.HasValue;
            }
        }
        [XmlElement("energyCertificate", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public EnergyPerformanceCertificate EnergyCertificate { get; set; }
        [XmlElement("heatingTypeEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public HeatingTypeEnev2014 HeatingTypeEnev2014Value { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HeatingTypeEnev2014ValueSpecified { get; set; }
        [XmlIgnore]
        public HeatingTypeEnev2014? HeatingTypeEnev2014
        {
            get
            {
                if (HeatingTypeEnev2014ValueSpecified)
                {
                    return new Nullable<HeatingTypeEnev2014>(HeatingTypeEnev2014Value);
                }
                else
                {
                    return default(Nullable<HeatingTypeEnev2014>);
                }
            }
            set
            {
                HeatingTypeEnev2014Value = value.GetValueOrDefault();
                HeatingTypeEnev2014ValueSpecified = value.HasValue;
            }
        }
        [XmlArray("energySourcesEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("energySourceEnev2014", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<EnergySourceEnev2014> EnergySourcesEnev2014
        {
            get
            {
                return this._energySourcesEnev2014;
            }
            private set
            {
                this._energySourcesEnev2014 = value;
            }
        }
        [XmlIgnore]
        public bool EnergySourcesEnev2014Specified
        {
            get
            {
                return (EnergySourcesEnev2014.Count != 0);
            }
        }

        public AssistedLiving()
        {
            _energySourcesEnev2014 = new Collection<EnergySourceEnev2014>();
        }

        [XmlElement("buildingEnergyRatingType", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public BuildingEnergyRatingType BuildingEnergyRatingTypeValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BuildingEnergyRatingTypeValueSpecified { get; set; }
        [XmlIgnore]
        public BuildingEnergyRatingType? BuildingEnergyRatingType
        {
            get
            {
                if (BuildingEnergyRatingTypeValueSpecified)
                {
                    return new Nullable<BuildingEnergyRatingType>(BuildingEnergyRatingTypeValue);
                }
                else
                {
                    return default(Nullable<BuildingEnergyRatingType>);
                }
            }
            set
            {
                BuildingEnergyRatingTypeValue = value.GetValueOrDefault();
                BuildingEnergyRatingTypeValueSpecified = value.HasValue;
            }
        }
        [XmlElement("thermalCharacteristic", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double ThermalCharacteristicValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ThermalCharacteristicValueSpecified { get; set; }
        [XmlIgnore]
        public double? ThermalCharacteristic
        {
            get
            {
                if (ThermalCharacteristicValueSpecified)
                {
                    return new Nullable<System.Double>(ThermalCharacteristicValue);
                }
                else
                {
                    return default(Nullable<System.Double>);
                }
            }
            set
            {
                ThermalCharacteristicValue = value.GetValueOrDefault();
                ThermalCharacteristicValueSpecified = value.HasValue;
            }
        }
        [XmlElement("energyConsumptionContainsWarmWater", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType EnergyConsumptionContainsWarmWaterValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool EnergyConsumptionContainsWarmWaterValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? EnergyConsumptionContainsWarmWater
        {
            get
            {
                if (EnergyConsumptionContainsWarmWaterValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(EnergyConsumptionContainsWarmWaterValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                EnergyConsumptionContainsWarmWaterValue = value.GetValueOrDefault();
                EnergyConsumptionContainsWarmWaterValueSpecified = value.HasValue;
            }
        }
        [XmlElement("barrierFree", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType BarrierFreeValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BarrierFreeValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? BarrierFree
        {
            get
            {
                if (BarrierFreeValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(BarrierFreeValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                BarrierFreeValue = value.GetValueOrDefault();
                BarrierFreeValueSpecified = value.HasValue;
            }
        }
        [XmlElement("numberOfLookedAfterApartments", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int NumberOfLookedAfterApartmentsValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfLookedAfterApartmentsValueSpecified { get; set; }
        [XmlIgnore]
        public int? NumberOfLookedAfterApartments
        {
            get
            {
                if (NumberOfLookedAfterApartmentsValueSpecified)
                {
                    return new Nullable<System.Int32>(NumberOfLookedAfterApartmentsValue);
                }
                else
                {
                    return default(Nullable<System.Int32>);
                }
            }
            set
            {
                NumberOfLookedAfterApartmentsValue = value.GetValueOrDefault();
                NumberOfLookedAfterApartmentsValueSpecified = value.HasValue;
            }
        }
        [XmlElement("numberOfNursingPlaces", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int NumberOfNursingPlacesValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfNursingPlacesValueSpecified { get; set; }
        [XmlIgnore]
        public int? NumberOfNursingPlaces
        {
            get
            {
                if (NumberOfNursingPlacesValueSpecified)
                {
                    return new Nullable<System.Int32>(NumberOfNursingPlacesValue);
                }
                else
                {
                    return default(Nullable<System.Int32>);
                }
            }
            set
            {
                NumberOfNursingPlacesValue = value.GetValueOrDefault();
                NumberOfNursingPlacesValueSpecified = value.HasValue;
            }
        }
        [XmlElement("livingSpaceFrom", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double LivingSpaceFromValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LivingSpaceFromValueSpecified { get; set; }
        [XmlIgnore]
        public double? LivingSpaceFrom
        {
            get
            {
                if (LivingSpaceFromValueSpecified)
                {
                    return new Nullable<System.Double>(LivingSpaceFromValue);
                }
                else
                {
                    return default(Nullable<System.Double>);
                }
            }
            set
            {
                LivingSpaceFromValue = value.GetValueOrDefault();
                LivingSpaceFromValueSpecified = value.HasValue;
            }
        }
        [XmlElement("livingSpaceTo", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double LivingSpaceToValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LivingSpaceToValueSpecified { get; set; }
        [XmlIgnore]
        public double? LivingSpaceTo
        {
            get
            {
                if (LivingSpaceToValueSpecified)
                {
                    return new Nullable<System.Double>(LivingSpaceToValue);
                }
                else
                {
                    return default(Nullable<System.Double>);
                }
            }
            set
            {
                LivingSpaceToValue = value.GetValueOrDefault();
                LivingSpaceToValueSpecified = value.HasValue;
            }
        }
        [XmlElement("handicappedAccessible", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType HandicappedAccessibleValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HandicappedAccessibleValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? HandicappedAccessible
        {
            get
            {
                if (HandicappedAccessibleValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(HandicappedAccessibleValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                HandicappedAccessibleValue = value.GetValueOrDefault();
                HandicappedAccessibleValueSpecified = value.HasValue;
            }
        }
        [XmlElement("guestApartmentsAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType GuestApartmentsAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GuestApartmentsAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? GuestApartmentsAvailable
        {
            get
            {
                if (GuestApartmentsAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(GuestApartmentsAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                GuestApartmentsAvailableValue = value.GetValueOrDefault();
                GuestApartmentsAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("restaurantAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType RestaurantAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool RestaurantAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? RestaurantAvailable
        {
            get
            {
                if (RestaurantAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(RestaurantAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                RestaurantAvailableValue = value.GetValueOrDefault();
                RestaurantAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("cookingFacilitiesAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType CookingFacilitiesAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CookingFacilitiesAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? CookingFacilitiesAvailable
        {
            get
            {
                if (CookingFacilitiesAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(CookingFacilitiesAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                CookingFacilitiesAvailableValue = value.GetValueOrDefault();
                CookingFacilitiesAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("ownFurniturePossible", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType OwnFurniturePossibleValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool OwnFurniturePossibleValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? OwnFurniturePossible
        {
            get
            {
                if (OwnFurniturePossibleValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(OwnFurniturePossibleValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                OwnFurniturePossibleValue = value.GetValueOrDefault();
                OwnFurniturePossibleValueSpecified = value.HasValue;
            }
        }
        [XmlElement("cleaningServiceAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType CleaningServiceAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CleaningServiceAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? CleaningServiceAvailable
        {
            get
            {
                if (CleaningServiceAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(CleaningServiceAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                CleaningServiceAvailableValue = value.GetValueOrDefault();
                CleaningServiceAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("shoppingFacilitiesAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType ShoppingFacilitiesAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShoppingFacilitiesAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? ShoppingFacilitiesAvailable
        {
            get
            {
                if (ShoppingFacilitiesAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(ShoppingFacilitiesAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                ShoppingFacilitiesAvailableValue = value.GetValueOrDefault();
                ShoppingFacilitiesAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("security24Hours", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType Security24HoursValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool Security24HoursValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? Security24Hours
        {
            get
            {
                if (Security24HoursValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(Security24HoursValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                Security24HoursValue = value.GetValueOrDefault();
                Security24HoursValueSpecified = value.HasValue;
            }
        }
        [XmlElement("culturalProgramAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType CulturalProgramAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CulturalProgramAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? CulturalProgramAvailable
        {
            get
            {
                if (CulturalProgramAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(CulturalProgramAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                CulturalProgramAvailableValue = value.GetValueOrDefault();
                CulturalProgramAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("leisureActivitiesAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType LeisureActivitiesAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LeisureActivitiesAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? LeisureActivitiesAvailable
        {
            get
            {
                if (LeisureActivitiesAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(LeisureActivitiesAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                LeisureActivitiesAvailableValue = value.GetValueOrDefault();
                LeisureActivitiesAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("religiousOfferingsAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public YesNotApplicableType ReligiousOfferingsAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ReligiousOfferingsAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public YesNotApplicableType? ReligiousOfferingsAvailable
        {
            get
            {
                if (ReligiousOfferingsAvailableValueSpecified)
                {
                    return new Nullable<YesNotApplicableType>(ReligiousOfferingsAvailableValue);
                }
                else
                {
                    return default(Nullable<YesNotApplicableType>);
                }
            }
            set
            {
                ReligiousOfferingsAvailableValue = value.GetValueOrDefault();
                ReligiousOfferingsAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlElement("balconyAvailable", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public BalconyAvailableType BalconyAvailableValue { get; set; }
        [XmlIgnore]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BalconyAvailableValueSpecified { get; set; }
        [XmlIgnore]
        public BalconyAvailableType? BalconyAvailable
        {
            get
            {
                if (BalconyAvailableValueSpecified)
                {
                    return new Nullable<BalconyAvailableType>(BalconyAvailableValue);
                }
                else
                {
                    return default(Nullable<BalconyAvailableType>);
                }
            }
            set
            {
                BalconyAvailableValue = value.GetValueOrDefault();
                BalconyAvailableValueSpecified = value.HasValue;
            }
        }
        [XmlIgnore]
        private bool _branchEntry;

        [XmlElement("branchEntry", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [DefaultValue(false)]
        public bool BranchEntry
        {
            get
            {
                return this._branchEntry;
            }
            set
            {
                this._branchEntry = value;
            }
        }
    }
}
