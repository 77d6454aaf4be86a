using System;

namespace Alletec.SysInfo
{
  ///summary>
  ///Summary description for InvalidVolumeException.
  ///</summary>;
  public class InvalidVolumeException : ApplicationException
  {
    /// <summary>
    /// The message ends with the text of the given URI.
    /// </summary>
    public InvalidVolumeException(Uri VolUri) : base("no volume label found for "+VolUri) {}
  }
}
