// Stand-in for the licence library InteractiveStudios.QlmLicenseLib, holding only the members
// MyGeconnect/src/Module1.cs (mdlGR.ValidateLicense) calls. It stands in for a licence check
// and always refuses: whatever key, machine code, setting or date is given, the status is Invalid.
using System;

namespace InteractiveStudios.QlmLicenseLib
{
    /// <summary>Licence status bits, as the caller tests them (Module1.cs StatusOK..StatusWrongMachine).</summary>
    [Flags]
    public enum LicenseStatus
    {
        OK = 2,
        GhostMode = 4,
        Invalid = 8,
        TrialExpired = 16,
        RentalExpired = 32,
        Expired = 64,
        WrongVersion = 128,
        WrongMachine = 256
    }

    public class QlmLicense
    {
        private LicenseStatus status = LicenseStatus.Invalid;

        public void DefineProduct(int productId, string productName, int majorVersion, int minorVersion, string encryptionKey, string productGuid)
        {
        }

        /// <summary>Checks licenseKey for machineCode; no key is valid here, so it always refuses.</summary>
        public string ValidateLicenseEx(string licenseKey, string machineCode)
        {
            status = LicenseStatus.Invalid;
            return "Licenza non valida";
        }

        public LicenseStatus GetStatus()
        {
            return status;
        }

        public int DaysLeft
        {
            get { return 0; }
        }
    }
}
