/*
 * Carries the rows of an interest report, a grand-total list, and an amount with its currency, all
 * as settable properties with no checks. ToString builds a one-line dump of every public property
 * by reflection, so a public property added later shows up in it with no further code.
 */
using System;
using System.Xml.Serialization;
using System.Collections;
using System.Runtime.CompilerServices;

namespace BELMEVEL.Reports.Collection.Interest
{
    [Serializable]
    public class InterestData : IInterestData
    {
        #region Member Variables

        private IInterestRowCollection mInterestRows;
        /// <summary>
        /// An untyped ArrayList, so entries of any type are accepted when added and must be cast
        /// when read.
        /// </summary>
        private System.Collections.ArrayList mGrandTotal;

        #endregion

        #region Constructor
        [MethodImpl(MethodImplOptions.NoInlining)]
        public InterestData() { }

        /// <summary>An amount of the report and the currency it is in, for converting to the base currency.</summary>
        public decimal xValue { get; set; }
        public string sCurrency { get; set; }

        #endregion

        #region Properties

        public IInterestRowCollection InterestRows
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mInterestRows; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mInterestRows = value; }
        }

        public System.Collections.ArrayList GrandTotal
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mGrandTotal; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mGrandTotal = value; }
        }

        #endregion

        #region Overridden Function
        [MethodImpl(MethodImplOptions.NoInlining)]
        public override string ToString()
        {
            Type recType = this.GetType();
            int fieldCount = 0;
            System.String fieldString = String.Empty;
            // Only public properties are read, so all four here are listed; the order reflection
            // returns them in is not fixed by the language.
            System.Reflection.PropertyInfo[] fields = recType.GetProperties();
            foreach (System.Reflection.PropertyInfo field in fields)
            {
                if (fieldCount == 0)
                {
                    // A null value concatenates as empty text, and a collection prints whatever
                    // its ToString gives, so an unset InterestRows appears as "InterestRows = ".
                    fieldString = field.Name + " = " + field.GetValue(this, null);
                }
                else
                {
                    fieldString = fieldString + ", " + field.Name + " = " + field.GetValue(this, null);
                }
                fieldCount++;
            }
            return fieldString;
        }
        #endregion
    }
}
