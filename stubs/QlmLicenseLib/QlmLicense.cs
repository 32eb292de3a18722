// Stands in for the licence server's client (QlmLicenseLib.QlmLicense). It always refuses: every key is invalid
// (status 8), no licence, no day, no feature is granted; no key, date or setting changes that.
using System;

namespace QlmLicenseLib
{
    public class QlmLicense
    {
        const int KeyInvalid = 8;

        public int ProductID { get; private set; }
        public string ProductName { get; private set; } = "";
        public int MajorVersion { get; private set; }
        public int MinorVersion { get; private set; }
        public string Version => MajorVersion + "." + MinorVersion;
        public string PublicKey => "";
        public string ComputerIdentifier => Environment.MachineName;
        public int NumberOfLicenses => 0;
        public int DaysLeft => 0;
        public int Duration => 0;
        public DateTime ExpiryDate => DateTime.MinValue;
        public int Features => 0;

        public void DefineProduct(int productID, string productName, int majorVersion, int minorVersion, string encryptionKey, string guid)
        {
            ProductID = productID;
            ProductName = productName;
            MajorVersion = majorVersion;
            MinorVersion = minorVersion;
        }

        /// <summary>Answers the message for an invalid key, whatever key and computer are given.</summary>
        public string ValidateLicenseEx(string licenseKey, string computerID) => "Der Lizenzschlüssel ist ungültig.";

        public int GetStatus() => KeyInvalid;

        public bool IsFeatureEnabledEx(int featureSet, int feature) => false;
    }
}
