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
    [XmlType("HouseRent", Namespace = "http://rest.immobilienscout24.de/schema/search/common/1.0")]
    [DesignerCategory("code")]
    public class HouseRent : RealEstateForList, IBaseHouseRentGroup {
        [XmlElement("price", Form = XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }
        [XmlElement("livingSpace", Form = XmlSchemaForm.Unqualified)]
        public double LivingSpace { get; set; }
        [XmlElement("plotArea", Form = XmlSchemaForm.Unqualified)]
        public double PlotArea { get; set; }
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
        [XmlElement("courtage", Form = XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }
        [XmlElement("builtInKitchen", Form = XmlSchemaForm.Unqualified)]
        public bool BuiltInKitchen { get; set; }
        [XmlElement("calculatedPrice", Form = XmlSchemaForm.Unqualified)]
        public BudgetPrice CalculatedPrice { get; set; }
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
