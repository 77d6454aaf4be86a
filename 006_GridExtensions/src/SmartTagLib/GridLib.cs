/*
 * Stores smart-tag details for a grid cell: CellSmartTagDetails holds the schema, text,
 * identifier, verb id and a MyPropBag of string key-value pairs. MyPropBag wraps a Hashtable, so
 * index lookups follow the table's enumeration order, which need not match the order of Write
 * calls. AccountingDetailsRow is a holder of five string columns that default to empty.
 */
using System;
using System.Collections;
using Syncfusion.Windows.Forms.Grid;

namespace SmartTagLib
{
    public class MyPropBag
    {
        private Hashtable dict;

        public MyPropBag()
        {
            dict = new Hashtable();
        }

        public void Write(string Key, string Value)
        {
            // Removing first lets Write overwrite an existing key instead of having Hashtable.Add
            // throw on the duplicate; a null Key still throws.
            if (dict.ContainsKey(Key))
                dict.Remove(Key);

            dict.Add(Key, Value);
        }

        public string get_KeyFromIndex(int Index)
        {
            // Walks the keys while counting, so each lookup costs up to Count steps; an index
            // below 0, or at Count or above, returns an empty string.
            int I = 0;

            foreach (string key in dict.Keys)
            {
                if (I == Index)
                    return key;

                I += 1;
            }

            // Not Found
            return "";
        }

        /// <summary>
        /// A missing key reads as an empty string, the same as a stored empty value.
        /// </summary>
        public string get_Read(string Key)
        {
            if (dict.ContainsKey(Key))
                return dict[Key].ToString();

            else
                return "";
        }

        /// <summary>
        /// Uses the same walk as get_KeyFromIndex, so while the bag is unchanged, one index gives a
        /// matching key and value.
        /// </summary>
        public string get_ValueFromIndex(int Index)
        {
            int I = 0;

            foreach (string key in dict.Keys)
            {
                if (I == Index)
                    return dict[key].ToString();

                I += 1;
            }

            // Not Found
            return "";
        }

        public int Count
        {
            get
            {
                return dict.Count;
            }
        }
    }

    public class CellSmartTagDetails
    {
        public string Schema;
        public string Text;
        public string Identifier;
        public int VerbId;
        public MyPropBag PropertyBag;

        public CellSmartTagDetails()
        {
            PropertyBag = new MyPropBag();
        }

        /// <summary>
        /// Private, so only code inside this class can build one from text and schema.
        /// </summary>
        private CellSmartTagDetails(string sText, string sSchema)
        {
            Schema = sSchema;
            Text = sText;
            PropertyBag = new MyPropBag();
        }
    }
}

namespace Extension
{
	public class AccountingDetailsRow
	{
		public string Extra = "";
		public string Extra1 = "";
		public string Particulars = "";
		public string DrCr = "";
		public string Amount	= "";

		public AccountingDetailsRow()
		{
		}

		public AccountingDetailsRow (string _Extra, string _Extra1, string _Particulars, string _DrCr, string _Amount)
		{
			Extra = _Extra;
			Extra1 = _Extra1;
			Particulars = _Particulars;
			DrCr = _DrCr;
			Amount = _Amount;
		}
	}
	
}
