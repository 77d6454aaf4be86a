// Stand-in for Xheo.Licensing.ExtendedLicense (Xheo licensing): a granted licence.
namespace Xheo.Licensing
{
    public class ExtendedLicense : System.ComponentModel.License
    {
        private readonly string key;

        public ExtendedLicense(string key) { this.key = key; }

        public override string LicenseKey { get { return key; } }

        public override void Dispose() { }
    }
}
