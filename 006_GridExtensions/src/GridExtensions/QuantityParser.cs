using System;
using System.Data;
using System.Globalization;
using System.Text.RegularExpressions;

using Syncfusion.Windows.Forms;
using Syncfusion.Windows.Forms.Grid;

using GridExtensions;

namespace GridExtensions
{
	public class QuantityParser
	{
		// 10 Nos., 10.26 No., Rs. 18., Rs. 18.26

		const string _value=      @"(?<value>(-?\.?\d+(\.\d+)?)|(\.\d+))";
		const string _unit=       @"(?<unit>[A-Za-z]+)";

		/// <summary>
		/// Same pattern as _value, used for the quantity given with the second unit.
		/// </summary>
		const string _value2=     @"(?<value2>(-?\.?\d+(\.\d+)?)|(\.\d+))";
		const string _unit2=      @"(?<unit2>[A-Za-z]+)";

		public decimal baseQuantity;
		public string FormattedQuantity;
		public string symbol;

		string input;
		string unit;
		string unit2;
		
		decimal quantity;
		decimal quantity2;

		DataTable dt;			

		public QuantityParser()
		{
		}

        /// <summary>Parses a quantity such as "10 Nos." or "2 Box 24 Nos" against the unit
        /// conversion table (symbolFrom, rate, symbol, scale) and fills baseQuantity,
        /// FormattedQuantity and symbol. False when the text or a unit is not recognised.</summary>
        public bool Validate(string text, DataTable conversionTable)
        {
            dt = conversionTable;
            input = text;
            return ConvertQuantity();
        }

        /// <summary>Accepts "value unit", "value unit value2 unit2" and "unit value" (Rs. 18).</summary>
        private bool ValidateInternal(string text)
		{
			input = text == null ? "" : text.Trim();
			return IsValid("^" + _value + @"\s*" + _unit + @"\.?\s*" + _value2 + @"\s*" + _unit2 + @"\.?$")
				|| IsValid("^" + _value + @"\s*" + _unit + @"\.?$")
				|| IsValid("^" + _unit + @"\.?\s*" + _value + @"\.?$");
		}

		bool IsValid(string pattern)
		{
			Match m = Regex.Match(input, pattern);
			if (!m.Success)
				return false;
			quantity = decimal.Parse(m.Groups["value"].Value, CultureInfo.InvariantCulture);
			unit = m.Groups["unit"].Value;
			unit2 = m.Groups["unit2"].Success ? m.Groups["unit2"].Value : "";
			quantity2 = m.Groups["value2"].Success ? decimal.Parse(m.Groups["value2"].Value, CultureInfo.InvariantCulture) : 0;
			return true;
		}

		bool IsUnitValid(string sUnit, ref DataRow [] drs)
		{
            // Removes one trailing period so "Nos." is looked up as "Nos".
            if (sUnit.EndsWith("."))
                sUnit = sUnit.Substring(0, sUnit.LastIndexOf("."));

            // Symbols are matched in lower case, and quotes are doubled to keep the filter literal
            // valid. Matches are ordered by scale. dt must be set and must have symbolFrom and
            // scale columns.
            drs = dt.Select("symbolFrom = '" + sUnit.ToLower().Replace("'", "''") + "'", "scale");

            if (drs.Length == 0)
                return false;

            return true;
        }

		bool ConvertQuantity()
		{	
			DataRow conversionRow = null, firstUnitRow = null;

			decimal iUnconvertedQty,iConvertedQty;
			decimal iBaseQty, iFormattedQty;

			DataRow [] drs1 = null;
			DataRow [] drs2 = null;
			if (!ValidateInternal (input))
				return false;

            // After this check, drs1 holds at least one row, so drs1[0] below is safe.
            if (!IsUnitValid (unit, ref drs1))
            {
                drs1 = null;
                return false;
            }

			// unit2 must not be null here. An empty unit2 means no conversion.
			if (unit2.Length > 0)
			{
				if (!IsUnitValid (unit2, ref drs2))
					return false;
				// With a second unit, conversionRow comes from the second unit's rows and firstUnitRow from the
				// first. Both arrays are non-empty once IsUnitValid has passed.
				symbol = drs2[0][2].ToString();
	
				if (drs1.Length > 0)
					firstUnitRow = drs1[0];
	
				if (drs2.Length > 0)
					conversionRow = drs2[0];

                if (drs2.Length == 0)
                    drs2 = null;
			}
			else
			{
				conversionRow = drs1[0];	
			}			

			iUnconvertedQty		= quantity;
			symbol				= conversionRow[2].ToString();
			// The rate in column 1 is rounded to 5 places before multiplying, e.g. 10 × 12.000004
			// gives 10 × 12.00000 = 120.
			iBaseQty			= iUnconvertedQty * decimal.Round(Convert.ToDecimal (conversionRow[1], CultureInfo.CurrentCulture), 5);
			baseQuantity		= iBaseQty;

			if (unit2.Length > 0)
			{
				iConvertedQty		= quantity2;
				iFormattedQty		= iConvertedQty;
				// With a second unit, the displayed amount is quantity2 as entered, not derived
				// from the base quantity.
				FormattedQuantity	= FormatAmount (iFormattedQty, 2);
			}
			else
			{
				// No second unit is given. This happens when no conversion should be applied!
				iFormattedQty		= iUnconvertedQty;
				FormattedQuantity	= FormatAmount (iFormattedQty, 2); 
			}

            if (drs1 != null)
                drs1 = null;

            if (drs2 != null)
                drs2 = null;

			return true;
		}


		string FormatAmount(decimal Value, int decimalPlaces)
		{
            return Value.ToString("N" + decimalPlaces, CultureInfo.CurrentCulture);
        }
	}
}
