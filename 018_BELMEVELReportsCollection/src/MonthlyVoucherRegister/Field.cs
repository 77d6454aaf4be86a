using System;

namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
    /// <summary>
    /// One named value of a register row (a column of the printed register: "Vch No.", "Total",
    /// "DataDateTime", ...).
    /// </summary>
    [Serializable]
    public class Field
    {
        public Field(string name, object value) { Name = name; Value = value; }

        public string Name { get; private set; }
        public object Value { get; set; }

        public override string ToString() { return Convert.ToString(Value); }
    }
}
