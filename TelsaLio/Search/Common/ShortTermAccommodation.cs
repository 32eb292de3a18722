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
    [XmlType("ShortTermAccommodation", Namespace = "http://rest.immobilienscout24.de/schema/search/common/1.0")]
    [DesignerCategory("code")]
    public class ShortTermAccommodation : RealEstateForList, IBaseShortTermAccommodationGroup {
        [XmlElement("price", Form = XmlSchemaForm.Unqualified)]
        public Price Price { get; set; }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("livingSpace", Form = XmlSchemaForm.Unqualified)]
        public double LivingSpaceValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool LivingSpaceValueSpecified { get; set; }
        [XmlIgnore()]
        public double? LivingSpace {
            get {
                if ((LivingSpaceValueSpecified == true)) {
                    return LivingSpaceValue;
                }
                else {
                    return new double?();
                }
            }
            set {
                LivingSpaceValue = value.GetValueOrDefault();
                LivingSpaceValueSpecified = value.HasValue;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("numberOfRooms", Form = XmlSchemaForm.Unqualified)]
        public double NumberOfRoomsValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NumberOfRoomsValueSpecified { get; set; }
        [XmlIgnore()]
        public double? NumberOfRooms {
            get {
                if ((NumberOfRoomsValueSpecified == true)) {
                    return NumberOfRoomsValue;
                }
                else {
                    return new double?();
                }
            }
            set {
                NumberOfRoomsValue = value.GetValueOrDefault();
                NumberOfRoomsValueSpecified = value.HasValue;
            }
        }
        [XmlElement("startRentalDate", Form = XmlSchemaForm.Unqualified, DataType = "date")]
        public System.DateTime StartRentalDate { get; set; }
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
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement("nonSmoker", Form = XmlSchemaForm.Unqualified)]
        public bool NonSmokerValue { get; set; }
        [XmlIgnore()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool NonSmokerValueSpecified { get; set; }
        [XmlIgnore()]
        public bool? NonSmoker {
            get {
                if ((NonSmokerValueSpecified == true)) {
                    return NonSmokerValue;
                }
                else {
                    return new bool?();
                }
            }
            set {
                NonSmokerValue = value.GetValueOrDefault();
                NonSmokerValueSpecified = value.HasValue;
            }
        }
        [XmlElement("shortTermAccomodationType", Form = XmlSchemaForm.Unqualified)]
        public ShortTermAccommodationType ShortTermAccomodationType { get; set; }
        [XmlElement("courtage", Form = XmlSchemaForm.Unqualified)]
        public CourtageInfo Courtage { get; set; }
    }
}
