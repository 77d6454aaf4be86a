using System;

namespace Callero.Utility
{
    /// <summary>
    /// Numeric conversions for report figures.
    /// </summary>
    internal static class Conversion
    {
        /// <summary>
        /// Rounds value to the given number of decimal places, away from zero
        /// (100.251 gives 100.26, -100.251 gives -100.26).
        /// </summary>
        public static decimal RoundUp(decimal value, int decimals)
        {
            decimal factor = 1;
            for (int i = 0; i < decimals; i++) factor *= 10;
            decimal scaled = value * factor;
            return (scaled < 0 ? Math.Floor(scaled) : Math.Ceiling(scaled)) / factor;
        }
    }
}
