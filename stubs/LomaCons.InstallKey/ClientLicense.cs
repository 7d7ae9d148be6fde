// Stand-in for the outside library LomaCons.InstallKey (licence keys checked against the maker's
// licence server), which no registry serves: only what the project calls. No key is installed, none
// matches a keyset, and the licence server always rejects the key.
namespace LomaCons.InstallKey.Common
{
    public enum EnumValidationStatus
    {
        ValidationSuccess,
        RejectedInvalidUsage,
        RejectedInvalidKey,
        RejectedKeyRevoked,
        AtThreshold,
    }
}

namespace LomaCons.InstallKey.ClientSide
{
    using LomaCons.InstallKey.Common;

    public class ClientLicense
    {
        public ClientLicense(string password, string keysetName, string validationCode, string factorCode)
        {
        }

        /// <summary>The key installed on this machine: none.</summary>
        public string InstallKey
        {
            get { return string.Empty; }
        }

        public bool DoesInstallKeyMatchKeyset(string installKey)
        {
            return false;
        }

        public EnumValidationStatus ValidateAgainstServer(string installKey)
        {
            return EnumValidationStatus.RejectedInvalidKey;
        }
    }
}
