#pragma warning disable 1591

namespace TelsaLio.Search.Expose
{
    using System;
    using System.Xml.Serialization;
    using System.Xml.Schema;
    using System.Collections.ObjectModel;
    using System.Collections.Generic;
    using TelsaLio.Common;
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("SeniorCare", Namespace="http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    public class SeniorCare : ExposeRealEstate, IExtendedSeniorCareGroup, IBaseSenior, IExtendedSeniorCare, IAssistedLivingInformation {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<CareType> _careTypes;
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private bool _branchEntry;
        
        [System.Xml.Serialization.XmlElementAttribute("shortDescription", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string ShortDescription { get; set; }
        
        [System.Xml.Serialization.XmlElementAttribute("petsAllowed", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public PetsAllowedType PetsAllowed { get; set; }
        
        [System.Xml.Serialization.XmlElementAttribute("trialLivingPossible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType TrialLivingPossible { get; set; }
        
        [System.Xml.Serialization.XmlArrayAttribute("careTypes", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.Xml.Serialization.XmlArrayItemAttribute("careType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<CareType> CareTypes {
            get {
                return this._careTypes;
            }
            private set  {
                this._careTypes = value;
            }
        }

        /// <remarks/>
        public SeniorCare() {
            this._careTypes = new Collection<CareType>();
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("careLevel", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public CareLevelExpose CareLevel { get; set; }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("price", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("numberOfBeds", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int NumberOfBedsValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfBedsValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? NumberOfBeds {
            get {
                if ((this.NumberOfBedsValueSpecified == true)) {
                    return this.NumberOfBedsValue;
                }
                return null;
            }
            set {
                this.NumberOfBedsValue = value.GetValueOrDefault();
                this.NumberOfBedsValueSpecified = value.HasValue;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("opening", Form=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType="date")]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public System.DateTime OpeningValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool OpeningValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.DateTime? Opening {
            get {
                if ((this.OpeningValueSpecified == true)) {
                    return this.OpeningValue;
                }
                return null;
            }
            set {
                this.OpeningValue = value.GetValueOrDefault();
                this.OpeningValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("careOfDementia", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CareOfDementiaValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CareOfDementiaValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CareOfDementia {
            get {
                if ((this.CareOfDementiaValueSpecified == true)) {
                    return this.CareOfDementiaValue;
                }
                return null;
            }
            set {
                this.CareOfDementiaValue = value.GetValueOrDefault();
                this.CareOfDementiaValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("careOfArtificialRespiration", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CareOfArtificialRespirationValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CareOfArtificialRespirationValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CareOfArtificialRespiration {
            get {
                if ((this.CareOfArtificialRespirationValueSpecified == true)) {
                    return this.CareOfArtificialRespirationValue;
                }
                return null;
            }
            set {
                this.CareOfArtificialRespirationValue = value.GetValueOrDefault();
                this.CareOfArtificialRespirationValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("careOfComaVigil", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CareOfComaVigilValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CareOfComaVigilValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CareOfComaVigil {
            get {
                if ((this.CareOfComaVigilValueSpecified == true)) {
                    return this.CareOfComaVigilValue;
                }
                return null;
            }
            set {
                this.CareOfComaVigilValue = value.GetValueOrDefault();
                this.CareOfComaVigilValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("careOfStroke", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CareOfStrokeValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CareOfStrokeValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CareOfStroke {
            get {
                if ((this.CareOfStrokeValueSpecified == true)) {
                    return this.CareOfStrokeValue;
                }
                return null;
            }
            set {
                this.CareOfStrokeValue = value.GetValueOrDefault();
                this.CareOfStrokeValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("careOfParkinson", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CareOfParkinsonValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CareOfParkinsonValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CareOfParkinson {
            get {
                if ((this.CareOfParkinsonValueSpecified == true)) {
                    return this.CareOfParkinsonValue;
                }
                return null;
            }
            set {
                this.CareOfParkinsonValue = value.GetValueOrDefault();
                this.CareOfParkinsonValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("careOfAlzheimer", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CareOfAlzheimerValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CareOfAlzheimerValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CareOfAlzheimer {
            get {
                if ((this.CareOfAlzheimerValueSpecified == true)) {
                    return this.CareOfAlzheimerValue;
                }
                return null;
            }
            set {
                this.CareOfAlzheimerValue = value.GetValueOrDefault();
                this.CareOfAlzheimerValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("careOfMultipleSclerosis", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CareOfMultipleSclerosisValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CareOfMultipleSclerosisValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CareOfMultipleSclerosis {
            get {
                if ((this.CareOfMultipleSclerosisValueSpecified == true)) {
                    return this.CareOfMultipleSclerosisValue;
                }
                return null;
            }
            set {
                this.CareOfMultipleSclerosisValue = value.GetValueOrDefault();
                this.CareOfMultipleSclerosisValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("kitchenAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType KitchenAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool KitchenAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? KitchenAvailable {
            get {
                if ((this.KitchenAvailableValueSpecified == true)) {
                    return this.KitchenAvailableValue;
                }
                return null;
            }
            set {
                this.KitchenAvailableValue = value.GetValueOrDefault();
                this.KitchenAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("roomType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public RoomType RoomTypeValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool RoomTypeValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public RoomType? RoomType {
            get {
                if ((this.RoomTypeValueSpecified == true)) {
                    return this.RoomTypeValue;
                }
                return null;
            }
            set {
                this.RoomTypeValue = value.GetValueOrDefault();
                this.RoomTypeValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("therapyOfferingsAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType TherapyOfferingsAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool TherapyOfferingsAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? TherapyOfferingsAvailable {
            get {
                if ((this.TherapyOfferingsAvailableValueSpecified == true)) {
                    return this.TherapyOfferingsAvailableValue;
                }
                return null;
            }
            set {
                this.TherapyOfferingsAvailableValue = value.GetValueOrDefault();
                this.TherapyOfferingsAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("barrierFree", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType BarrierFreeValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BarrierFreeValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? BarrierFree {
            get {
                if ((this.BarrierFreeValueSpecified == true)) {
                    return this.BarrierFreeValue;
                }
                return null;
            }
            set {
                this.BarrierFreeValue = value.GetValueOrDefault();
                this.BarrierFreeValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("numberOfLookedAfterApartments", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public int NumberOfLookedAfterApartmentsValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfLookedAfterApartmentsValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? NumberOfLookedAfterApartments {
            get {
                if ((this.NumberOfLookedAfterApartmentsValueSpecified == true)) {
                    return this.NumberOfLookedAfterApartmentsValue;
                }
                return null;
            }
            set {
                this.NumberOfLookedAfterApartmentsValue = value.GetValueOrDefault();
                this.NumberOfLookedAfterApartmentsValueSpecified = value.HasValue;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("numberOfNursingPlaces", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public int NumberOfNursingPlacesValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfNursingPlacesValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public int? NumberOfNursingPlaces {
            get {
                if ((this.NumberOfNursingPlacesValueSpecified == true)) {
                    return this.NumberOfNursingPlacesValue;
                }
                return null;
            }
            set {
                this.NumberOfNursingPlacesValue = value.GetValueOrDefault();
                this.NumberOfNursingPlacesValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("livingSpaceFrom", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double LivingSpaceFromValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LivingSpaceFromValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? LivingSpaceFrom {
            get {
                if ((this.LivingSpaceFromValueSpecified == true)) {
                    return this.LivingSpaceFromValue;
                }
                return null;
            }
            set {
                this.LivingSpaceFromValue = value.GetValueOrDefault();
                this.LivingSpaceFromValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("livingSpaceTo", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public double LivingSpaceToValue { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LivingSpaceToValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public double? LivingSpaceTo {
            get {
                if ((this.LivingSpaceToValueSpecified == true)) {
                    return this.LivingSpaceToValue;
                }
                return null;
            }
            set {
                this.LivingSpaceToValue = value.GetValueOrDefault();
                this.LivingSpaceToValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("handicappedAccessible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType HandicappedAccessibleValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HandicappedAccessibleValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? HandicappedAccessible {
            get {
                if ((this.HandicappedAccessibleValueSpecified == true)) {
                    return this.HandicappedAccessibleValue;
                }
                return null;
            }
            set {
                this.HandicappedAccessibleValue = value.GetValueOrDefault();
                this.HandicappedAccessibleValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("guestApartmentsAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType GuestApartmentsAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool GuestApartmentsAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? GuestApartmentsAvailable {
            get {
                if ((this.GuestApartmentsAvailableValueSpecified == true)) {
                    return this.GuestApartmentsAvailableValue;
                }
                return null;
            }
            set {
                this.GuestApartmentsAvailableValue = value.GetValueOrDefault();
                this.GuestApartmentsAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("restaurantAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType RestaurantAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool RestaurantAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? RestaurantAvailable {
            get {
                if ((this.RestaurantAvailableValueSpecified == true)) {
                    return this.RestaurantAvailableValue;
                }
                return null;
            }
            set {
                this.RestaurantAvailableValue = value.GetValueOrDefault();
                this.RestaurantAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cookingFacilitiesAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CookingFacilitiesAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CookingFacilitiesAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CookingFacilitiesAvailable {
            get {
                if ((this.CookingFacilitiesAvailableValueSpecified == true)) {
                    return this.CookingFacilitiesAvailableValue;
                }
                return null;
            }
            set {
                this.CookingFacilitiesAvailableValue = value.GetValueOrDefault();
                this.CookingFacilitiesAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ownFurniturePossible", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType OwnFurniturePossibleValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool OwnFurniturePossibleValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? OwnFurniturePossible {
            get {
                if ((this.OwnFurniturePossibleValueSpecified == true)) {
                    return this.OwnFurniturePossibleValue;
                }
                return null;
            }
            set {
                this.OwnFurniturePossibleValue = value.GetValueOrDefault();
                this.OwnFurniturePossibleValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cleaningServiceAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CleaningServiceAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CleaningServiceAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CleaningServiceAvailable {
            get {
                if ((this.CleaningServiceAvailableValueSpecified == true)) {
                    return this.CleaningServiceAvailableValue;
                }
                return null;
            }
            set {
                this.CleaningServiceAvailableValue = value.GetValueOrDefault();
                this.CleaningServiceAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("shoppingFacilitiesAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType ShoppingFacilitiesAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ShoppingFacilitiesAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? ShoppingFacilitiesAvailable {
            get {
                if ((this.ShoppingFacilitiesAvailableValueSpecified == true)) {
                    return this.ShoppingFacilitiesAvailableValue;
                }
                return null;
            }
            set {
                this.ShoppingFacilitiesAvailableValue = value.GetValueOrDefault();
                this.ShoppingFacilitiesAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("security24Hours", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType Security24HoursValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool Security24HoursValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? Security24Hours {
            get {
                if ((this.Security24HoursValueSpecified == true)) {
                    return this.Security24HoursValue;
                }
                return null;
            }
            set {
                this.Security24HoursValue = value.GetValueOrDefault();
                this.Security24HoursValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("culturalProgramAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType CulturalProgramAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CulturalProgramAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? CulturalProgramAvailable {
            get {
                if ((this.CulturalProgramAvailableValueSpecified == true)) {
                    return this.CulturalProgramAvailableValue;
                }
                return null;
            }
            set {
                this.CulturalProgramAvailableValue = value.GetValueOrDefault();
                this.CulturalProgramAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("leisureActivitiesAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType LeisureActivitiesAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LeisureActivitiesAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? LeisureActivitiesAvailable {
            get {
                if ((this.LeisureActivitiesAvailableValueSpecified == true)) {
                    return this.LeisureActivitiesAvailableValue;
                }
                return null;
            }
            set {
                this.LeisureActivitiesAvailableValue = value.GetValueOrDefault();
                this.LeisureActivitiesAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("religiousOfferingsAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public YesNotApplicableType ReligiousOfferingsAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ReligiousOfferingsAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public YesNotApplicableType? ReligiousOfferingsAvailable {
            get {
                if ((this.ReligiousOfferingsAvailableValueSpecified == true)) {
                    return this.ReligiousOfferingsAvailableValue;
                }
                return null;
            }
            set {
                this.ReligiousOfferingsAvailableValue = value.GetValueOrDefault();
                this.ReligiousOfferingsAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("balconyAvailable", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public BalconyAvailableType BalconyAvailableValue { get; set; }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BalconyAvailableValueSpecified { get; set; }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public BalconyAvailableType? BalconyAvailable {
            get {
                if ((this.BalconyAvailableValueSpecified == true)) {
                    return this.BalconyAvailableValue;
                }
                return null;
            }
            set {
                this.BalconyAvailableValue = value.GetValueOrDefault();
                this.BalconyAvailableValueSpecified = value.HasValue;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("branchEntry", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.DefaultValueAttribute(false)]
        public bool BranchEntry
        {
            get { return this._branchEntry; }
            set { this._branchEntry = value; }
        }
    }
}

#pragma warning restore 1591
