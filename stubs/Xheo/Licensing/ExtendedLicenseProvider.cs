// Stand-in for Xheo.Licensing.ExtendedLicenseProvider (Xheo licensing): no licence can be had
// here, so it grants none (LicenseManager.Validate then throws LicenseException).
using System;
using System.ComponentModel;

namespace Xheo.Licensing
{
    public class ExtendedLicenseProvider : LicenseProvider
    {
        public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
        {
            if (allowExceptions) throw new LicenseException(type, instance, "No licence is installed.");
            return null;
        }
    }
}
