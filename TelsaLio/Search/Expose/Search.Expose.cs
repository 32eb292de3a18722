namespace TelsaLio.Search.Expose {
	[System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.Xml.Serialization.XmlTypeAttribute("ContactFormConfiguration", Namespace="http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class ContactFormConfiguration {
        
        private TelsaLio.Common.MandatoryOptionalType moveInDateFieldField;
        
        private bool moveInDateFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType moveOutDateFieldField;
        
        private bool moveOutDateFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType petsInHouseholdFieldField;
        
        private bool petsInHouseholdFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType numberOfPersonsFieldField;
        
        private bool numberOfPersonsFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType employmentRelationshipFieldField;
        
        private bool employmentRelationshipFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType incomeFieldField;
        
        private bool incomeFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType firstnameFieldField;
        
        private bool firstnameFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType lastnameFieldField;
        
        private TelsaLio.Common.MandatoryOptionalType phoneNumberFieldField;
        
        private bool phoneNumberFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType emailAddressFieldField;
        
        private bool emailAddressFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType addressFieldField;
        
        private bool addressFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType schufaInformationFieldField;
        
        private bool schufaInformationFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType buyReasonFieldField;
        
        private bool buyReasonFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType ownCapitalFieldField;
        
        private bool ownCapitalFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType hasPreapprovalFieldField;
        
        private bool hasPreapprovalFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType lotAvailableFieldField;
        
        private bool lotAvailableFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType numberOfRequiredWorkingPlacesFieldField;
        
        private bool numberOfRequiredWorkingPlacesFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType plannedInvestmentFieldField;
        
        private bool plannedInvestmentFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType commercialUsageFieldField;
        
        private bool commercialUsageFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType applicationPackageCompletedFieldField;
        
        private bool applicationPackageCompletedFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType salutationFieldField;
        
        private bool salutationFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType companyFieldField;
        
        private bool companyFieldFieldSpecified;
        
        private TelsaLio.Common.MandatoryOptionalType messageFieldField;
        
        private bool messageFieldFieldSpecified;
        
        private bool premiumProfileRequiredField;
        
        private bool premiumProfileRequiredFieldSpecified;
        
        private FreemiumSettings freemiumSettingsField;
        
        [System.Xml.Serialization.XmlElementAttribute("moveInDateField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType MoveInDateFieldValue {
            get {
                return this.moveInDateFieldField;
            }
            set {
                this.moveInDateFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool MoveInDateFieldValueSpecified {
            get {
                return this.moveInDateFieldFieldSpecified;
            }
            set {
                this.moveInDateFieldFieldSpecified = value;
            }
        }
        
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? MoveInDateField {
            get {
                if (MoveInDateFieldValueSpecified) {
                    return this.moveInDateFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.moveInDateFieldField = value.GetValueOrDefault();
                this.moveInDateFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("moveOutDateField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType MoveOutDateFieldValue {
            get {
                return this.moveOutDateFieldField;
            }
            set {
                this.moveOutDateFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool MoveOutDateFieldValueSpecified {
            get {
                return this.moveOutDateFieldFieldSpecified;
            }
            set {
                this.moveOutDateFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? MoveOutDateField {
            get {
                if (MoveOutDateFieldValueSpecified) {
                    return this.moveOutDateFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.moveOutDateFieldField = value.GetValueOrDefault();
                this.moveOutDateFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("petsInHouseholdField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType PetsInHouseholdFieldValue {
            get {
                return this.petsInHouseholdFieldField;
            }
            set {
                this.petsInHouseholdFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool PetsInHouseholdFieldValueSpecified {
            get {
                return this.petsInHouseholdFieldFieldSpecified;
            }
            set {
                this.petsInHouseholdFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? PetsInHouseholdField {
            get {
                if (PetsInHouseholdFieldValueSpecified) {
                    return this.petsInHouseholdFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.petsInHouseholdFieldField = value.GetValueOrDefault();
                this.petsInHouseholdFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("numberOfPersonsField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType NumberOfPersonsFieldValue {
            get {
                return this.numberOfPersonsFieldField;
            }
            set {
                this.numberOfPersonsFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfPersonsFieldValueSpecified {
            get {
                return this.numberOfPersonsFieldFieldSpecified;
            }
            set {
                this.numberOfPersonsFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? NumberOfPersonsField {
            get {
                if (NumberOfPersonsFieldValueSpecified) {
                    return this.numberOfPersonsFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.numberOfPersonsFieldField = value.GetValueOrDefault();
                this.numberOfPersonsFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("employmentRelationshipField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType EmploymentRelationshipFieldValue {
            get {
                return this.employmentRelationshipFieldField;
            }
            set {
                this.employmentRelationshipFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool EmploymentRelationshipFieldValueSpecified {
            get {
                return this.employmentRelationshipFieldFieldSpecified;
            }
            set {
                this.employmentRelationshipFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? EmploymentRelationshipField {
            get {
                if (EmploymentRelationshipFieldValueSpecified) {
                    return this.employmentRelationshipFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.employmentRelationshipFieldField = value.GetValueOrDefault();
                this.employmentRelationshipFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("incomeField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType IncomeFieldValue {
            get {
                return this.incomeFieldField;
            }
            set {
                this.incomeFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool IncomeFieldValueSpecified {
            get {
                return this.incomeFieldFieldSpecified;
            }
            set {
                this.incomeFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? IncomeField {
            get {
                if (IncomeFieldValueSpecified) {
                    return this.incomeFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.incomeFieldField = value.GetValueOrDefault();
                this.incomeFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("firstnameField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType FirstnameFieldValue {
            get {
                return this.firstnameFieldField;
            }
            set {
                this.firstnameFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool FirstnameFieldValueSpecified {
            get {
                return this.firstnameFieldFieldSpecified;
            }
            set {
                this.firstnameFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? FirstnameField {
            get {
                if (FirstnameFieldValueSpecified) {
                    return this.firstnameFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.firstnameFieldField = value.GetValueOrDefault();
                this.firstnameFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("lastnameField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public TelsaLio.Common.MandatoryOptionalType LastnameField {
            get {
                return this.lastnameFieldField;
            }
            set {
                this.lastnameFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("phoneNumberField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType PhoneNumberFieldValue {
            get {
                return this.phoneNumberFieldField;
            }
            set {
                this.phoneNumberFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool PhoneNumberFieldValueSpecified {
            get {
                return this.phoneNumberFieldFieldSpecified;
            }
            set {
                this.phoneNumberFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? PhoneNumberField {
            get {
                if (PhoneNumberFieldValueSpecified) {
                    return this.phoneNumberFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.phoneNumberFieldField = value.GetValueOrDefault();
                this.phoneNumberFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emailAddressField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType EmailAddressFieldValue {
            get {
                return this.emailAddressFieldField;
            }
            set {
                this.emailAddressFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool EmailAddressFieldValueSpecified {
            get {
                return this.emailAddressFieldFieldSpecified;
            }
            set {
                this.emailAddressFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? EmailAddressField {
            get {
                if (EmailAddressFieldValueSpecified) {
                    return this.emailAddressFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.emailAddressFieldField = value.GetValueOrDefault();
                this.emailAddressFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("addressField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType AddressFieldValue {
            get {
                return this.addressFieldField;
            }
            set {
                this.addressFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool AddressFieldValueSpecified {
            get {
                return this.addressFieldFieldSpecified;
            }
            set {
                this.addressFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? AddressField {
            get {
                if (AddressFieldValueSpecified) {
                    return this.addressFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.addressFieldField = value.GetValueOrDefault();
                this.addressFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("schufaInformationField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType SchufaInformationFieldValue {
            get {
                return this.schufaInformationFieldField;
            }
            set {
                this.schufaInformationFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool SchufaInformationFieldValueSpecified {
            get {
                return this.schufaInformationFieldFieldSpecified;
            }
            set {
                this.schufaInformationFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? SchufaInformationField {
            get {
                if (SchufaInformationFieldValueSpecified) {
                    return this.schufaInformationFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.schufaInformationFieldField = value.GetValueOrDefault();
                this.schufaInformationFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("buyReasonField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType BuyReasonFieldValue {
            get {
                return this.buyReasonFieldField;
            }
            set {
                this.buyReasonFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool BuyReasonFieldValueSpecified {
            get {
                return this.buyReasonFieldFieldSpecified;
            }
            set {
                this.buyReasonFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? BuyReasonField {
            get {
                if (BuyReasonFieldValueSpecified) {
                    return this.buyReasonFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.buyReasonFieldField = value.GetValueOrDefault();
                this.buyReasonFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("ownCapitalField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType OwnCapitalFieldValue {
            get {
                return this.ownCapitalFieldField;
            }
            set {
                this.ownCapitalFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool OwnCapitalFieldValueSpecified {
            get {
                return this.ownCapitalFieldFieldSpecified;
            }
            set {
                this.ownCapitalFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? OwnCapitalField {
            get {
                if (OwnCapitalFieldValueSpecified) {
                    return this.ownCapitalFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.ownCapitalFieldField = value.GetValueOrDefault();
                this.ownCapitalFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("hasPreapprovalField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType HasPreapprovalFieldValue {
            get {
                return this.hasPreapprovalFieldField;
            }
            set {
                this.hasPreapprovalFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HasPreapprovalFieldValueSpecified {
            get {
                return this.hasPreapprovalFieldFieldSpecified;
            }
            set {
                this.hasPreapprovalFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? HasPreapprovalField {
            get {
                if (HasPreapprovalFieldValueSpecified) {
                    return this.hasPreapprovalFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.hasPreapprovalFieldField = value.GetValueOrDefault();
                this.hasPreapprovalFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("lotAvailableField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType LotAvailableFieldValue {
            get {
                return this.lotAvailableFieldField;
            }
            set {
                this.lotAvailableFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool LotAvailableFieldValueSpecified {
            get {
                return this.lotAvailableFieldFieldSpecified;
            }
            set {
                this.lotAvailableFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? LotAvailableField {
            get {
                if (LotAvailableFieldValueSpecified) {
                    return this.lotAvailableFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.lotAvailableFieldField = value.GetValueOrDefault();
                this.lotAvailableFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("numberOfRequiredWorkingPlacesField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType NumberOfRequiredWorkingPlacesFieldValue {
            get {
                return this.numberOfRequiredWorkingPlacesFieldField;
            }
            set {
                this.numberOfRequiredWorkingPlacesFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool NumberOfRequiredWorkingPlacesFieldValueSpecified {
            get {
                return this.numberOfRequiredWorkingPlacesFieldFieldSpecified;
            }
            set {
                this.numberOfRequiredWorkingPlacesFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? NumberOfRequiredWorkingPlacesField {
            get {
                if (NumberOfRequiredWorkingPlacesFieldValueSpecified) {
                    return this.numberOfRequiredWorkingPlacesFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.numberOfRequiredWorkingPlacesFieldField = value.GetValueOrDefault();
                this.numberOfRequiredWorkingPlacesFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("plannedInvestmentField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType PlannedInvestmentFieldValue {
            get {
                return this.plannedInvestmentFieldField;
            }
            set {
                this.plannedInvestmentFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool PlannedInvestmentFieldValueSpecified {
            get {
                return this.plannedInvestmentFieldFieldSpecified;
            }
            set {
                this.plannedInvestmentFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? PlannedInvestmentField {
            get {
                if (PlannedInvestmentFieldValueSpecified) {
                    return this.plannedInvestmentFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.plannedInvestmentFieldField = value.GetValueOrDefault();
                this.plannedInvestmentFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("commercialUsageField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType CommercialUsageFieldValue {
            get {
                return this.commercialUsageFieldField;
            }
            set {
                this.commercialUsageFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CommercialUsageFieldValueSpecified {
            get {
                return this.commercialUsageFieldFieldSpecified;
            }
            set {
                this.commercialUsageFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? CommercialUsageField {
            get {
                if (CommercialUsageFieldValueSpecified) {
                    return this.commercialUsageFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.commercialUsageFieldField = value.GetValueOrDefault();
                this.commercialUsageFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("applicationPackageCompletedField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType ApplicationPackageCompletedFieldValue {
            get {
                return this.applicationPackageCompletedFieldField;
            }
            set {
                this.applicationPackageCompletedFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool ApplicationPackageCompletedFieldValueSpecified {
            get {
                return this.applicationPackageCompletedFieldFieldSpecified;
            }
            set {
                this.applicationPackageCompletedFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? ApplicationPackageCompletedField {
            get {
                if (ApplicationPackageCompletedFieldValueSpecified) {
                    return this.applicationPackageCompletedFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.applicationPackageCompletedFieldField = value.GetValueOrDefault();
                this.applicationPackageCompletedFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("salutationField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType SalutationFieldValue {
            get {
                return this.salutationFieldField;
            }
            set {
                this.salutationFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool SalutationFieldValueSpecified {
            get {
                return this.salutationFieldFieldSpecified;
            }
            set {
                this.salutationFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? SalutationField {
            get {
                if (SalutationFieldValueSpecified) {
                    return this.salutationFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.salutationFieldField = value.GetValueOrDefault();
                this.salutationFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("companyField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType CompanyFieldValue {
            get {
                return this.companyFieldField;
            }
            set {
                this.companyFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool CompanyFieldValueSpecified {
            get {
                return this.companyFieldFieldSpecified;
            }
            set {
                this.companyFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? CompanyField {
            get {
                if (CompanyFieldValueSpecified) {
                    return this.companyFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.companyFieldField = value.GetValueOrDefault();
                this.companyFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("messageField", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public TelsaLio.Common.MandatoryOptionalType MessageFieldValue {
            get {
                return this.messageFieldField;
            }
            set {
                this.messageFieldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool MessageFieldValueSpecified {
            get {
                return this.messageFieldFieldSpecified;
            }
            set {
                this.messageFieldFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public TelsaLio.Common.MandatoryOptionalType? MessageField {
            get {
                if (MessageFieldValueSpecified) {
                    return this.messageFieldField;
                }
                else {
                    return null;
                }
            }
            set {
                this.messageFieldField = value.GetValueOrDefault();
                this.messageFieldFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("premiumProfileRequired", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool PremiumProfileRequiredValue {
            get {
                return this.premiumProfileRequiredField;
            }
            set {
                this.premiumProfileRequiredField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        public bool PremiumProfileRequiredValueSpecified {
            get {
                return this.premiumProfileRequiredFieldSpecified;
            }
            set {
                this.premiumProfileRequiredFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool? PremiumProfileRequired {
            get {
                if (PremiumProfileRequiredValueSpecified) {
                    return this.premiumProfileRequiredField;
                }
                else {
                    return null;
                }
            }
            set {
                this.premiumProfileRequiredField = value.GetValueOrDefault();
                this.premiumProfileRequiredFieldSpecified = value.HasValue;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("freemiumSettings", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public FreemiumSettings FreemiumSettings {
            get {
                return this.freemiumSettingsField;
            }
            set {
                this.freemiumSettingsField = value;
            }
        }
    }
    
	[System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.Xml.Serialization.XmlTypeAttribute("SimpleLink", Namespace="http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class SimpleLink {
        
        private string hrefField;
        
        [System.Xml.Serialization.XmlAttributeAttribute("href", Namespace="http://www.w3.org/1999/xlink")]
        public string Href {
            get {
                return this.hrefField;
            }
            set {
                this.hrefField = value;
            }
        }
    }
    
	[System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.Xml.Serialization.XmlTypeAttribute("ViaInformation", Namespace="http://rest.immobilienscout24.de/schema/search/expose/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class ViaInformation {
        
        private bool qualifiedForRealtorBoxField;
        
        private string brandBarHexColorField;
        
        [System.Xml.Serialization.XmlElementAttribute("qualifiedForRealtorBox", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public bool QualifiedForRealtorBox {
            get {
                return this.qualifiedForRealtorBoxField;
            }
            set {
                this.qualifiedForRealtorBoxField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("brandBarHexColor", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string BrandBarHexColor {
            get {
                return this.brandBarHexColorField;
            }
            set {
                this.brandBarHexColorField = value;
            }
        }
    }
}
