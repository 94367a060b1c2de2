// STAND-IN: the licence library (Torsavan.Lic) can't be had here. This replacement knows no key
// and always refuses: CheckLicense returns false and shows no registration window.
namespace Torsavan.Lic
{
    public static class LicenseLib
    {
        public static bool CheckLicense(string UserName, string UserKey, string AppName, string AppVersion, string AppDescription, string AppCompany, string AppRegisterLicense, string AppWebsite, string AppHomepage, bool DisplayRegistrationWindow, bool Online)
        {
            return false;
        }
    }
}
