using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Xml.Schema;
using TelsaLio.Common;


#pragma warning disable CS1591
namespace TelsaLio.Search.Common
{
    [System.Serializable()]
    [GeneratedCode("XmlSchemaClassGenerator", "2.0.214.0")]
    [XmlType("ApartmentBuy", Namespace = "http://rest.immobilienscout24.de/schema/search/common/1.0")]
    [DesignerCategory("code")]
    public class ApartmentBuy : RealEstateForList, IBaseApartmentBuyGroup {
        [XmlElement("price", Form = XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }
        [XmlElement("livingSpace", Form = XmlSchemaForm.Unqualified)]
        public double LivingSpace { get; set; }
        [XmlElement("numberOfRooms", Form = XmlSchemaForm.Unqualified)]
        public double NumberOfRooms { get; set; }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("energyPerformanceCertificate", Form = XmlSchemaForm.Unqualified)]
        public bool EnergyPerformanceCertificateValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool EnergyPerformanceCertificateValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? EnergyPerformanceCertificate {
            get {
                if ((EnergyPerformanceCertificateValueSpecified == true)) {
                    return EnergyPerformanceCertificateValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                EnergyPerformanceCertificateValue = value.GetValueOrDefault();
                EnergyPerformanceCertificateValueSpecified = value.HasValue;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("builtInKitchen", Form = XmlSchemaForm.Unqualified)]
        public bool BuiltInKitchenValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BuiltInKitchenValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? BuiltInKitchen {
            get {
                if ((BuiltInKitchenValueSpecified == true)) {
                    return BuiltInKitchenValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                BuiltInKitchenValue = value.GetValueOrDefault();
                BuiltInKitchenValueSpecified = value.HasValue;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("balcony", Form = XmlSchemaForm.Unqualified)]
        public bool BalconyValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool BalconyValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? Balcony {
            get {
                if ((BalconyValueSpecified == true)) {
                    return BalconyValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                BalconyValue = value.GetValueOrDefault();
                BalconyValueSpecified = value.HasValue;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("certificateOfEligibilityNeeded", Form = XmlSchemaForm.Unqualified)]
        public bool CertificateOfEligibilityNeededValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CertificateOfEligibilityNeededValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? CertificateOfEligibilityNeeded {
            get {
                if ((CertificateOfEligibilityNeededValueSpecified == true)) {
                    return CertificateOfEligibilityNeededValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                CertificateOfEligibilityNeededValue = value.GetValueOrDefault();
                CertificateOfEligibilityNeededValueSpecified = value.HasValue;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("garden", Form = XmlSchemaForm.Unqualified)]
        public bool GardenValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GardenValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? Garden {
            get {
                if ((GardenValueSpecified == true)) {
                    return GardenValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                GardenValue = value.GetValueOrDefault();
                GardenValueSpecified = value.HasValue;
            }
        }
        [XmlElement("courtage", Form = XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("lift", Form = XmlSchemaForm.Unqualified)]
        public bool LiftValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LiftValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? Lift {
            get {
                if ((LiftValueSpecified == true)) {
                    return LiftValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                LiftValue = value.GetValueOrDefault();
                LiftValueSpecified = value.HasValue;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("guestToilet", Form = XmlSchemaForm.Unqualified)]
        public bool GuestToiletValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool GuestToiletValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? GuestToilet {
            get {
                if ((GuestToiletValueSpecified == true)) {
                    return GuestToiletValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                GuestToiletValue = value.GetValueOrDefault();
                GuestToiletValueSpecified = value.HasValue;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("cellar", Form = XmlSchemaForm.Unqualified)]
        public bool CellarValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CellarValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? Cellar {
            get {
                if ((CellarValueSpecified == true)) {
                    return CellarValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                CellarValue = value.GetValueOrDefault();
                CellarValueSpecified = value.HasValue;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("isBarrierFree", Form = XmlSchemaForm.Unqualified)]
        public bool IsBarrierFreeValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool IsBarrierFreeValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? IsBarrierFree {
            get {
                if ((IsBarrierFreeValueSpecified == true)) {
                    return IsBarrierFreeValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                IsBarrierFreeValue = value.GetValueOrDefault();
                IsBarrierFreeValueSpecified = value.HasValue;
            }
        }
    }
}
