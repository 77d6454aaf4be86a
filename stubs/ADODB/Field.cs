// Stand-in for ADODB.Field of the ADODB COM library (no COM here): one column of the current
// record; setting Value edits the record (Update, or moving away, saves it).
using System;
using System.Data;

namespace ADODB
{
    public class Field
    {
        private readonly Recordset recordset;
        private readonly DataColumn column;

        internal Field(Recordset recordset, DataColumn column)
        {
            this.recordset = recordset;
            this.column = column;
        }

        public string Name { get { return column.Caption; } }
        /// <summary>
        /// The type comes here only from the .NET column type, so every text column reports
        /// adVarWChar, every date adDate and every decimal adNumeric. ADO reports the provider's
        /// type, such as adVarChar for varchar or adCurrency for money.
        /// </summary>
        public DataTypeEnum Type { get { return AdoType(column.DataType); } }

        public object Value
        {
            get { return recordset.CurrentRow[column]; }
            set
            {
                DataRow row = recordset.CurrentRow;
                row[column] = value ?? DBNull.Value;
                recordset.Edited(row);
            }
        }

        /// <summary>A field read as text gives its value, as the COM field's default property does (rs!Name).</summary>
        public static explicit operator string(Field field) { return Convert.ToString(field.Value); }

        internal static DataTypeEnum AdoType(Type type)
        {
            if (type == typeof(string)) return DataTypeEnum.adVarWChar;
            if (type == typeof(int)) return DataTypeEnum.adInteger;
            if (type == typeof(short)) return DataTypeEnum.adSmallInt;
            if (type == typeof(long)) return DataTypeEnum.adBigInt;
            if (type == typeof(byte)) return DataTypeEnum.adUnsignedTinyInt;
            if (type == typeof(bool)) return DataTypeEnum.adBoolean;
            if (type == typeof(DateTime)) return DataTypeEnum.adDate;
            if (type == typeof(decimal)) return DataTypeEnum.adNumeric;
            if (type == typeof(double)) return DataTypeEnum.adDouble;
            if (type == typeof(float)) return DataTypeEnum.adSingle;
            if (type == typeof(Guid)) return DataTypeEnum.adGUID;
            if (type == typeof(byte[])) return DataTypeEnum.adVarBinary;
            return DataTypeEnum.adVariant;
        }

        internal static Type ClrType(DataTypeEnum type)
        {
            switch (type)
            {
                case DataTypeEnum.adInteger: return typeof(int);
                case DataTypeEnum.adSmallInt: return typeof(short);
                case DataTypeEnum.adBigInt: return typeof(long);
                case DataTypeEnum.adTinyInt: case DataTypeEnum.adUnsignedTinyInt: return typeof(byte);
                case DataTypeEnum.adBoolean: return typeof(bool);
                case DataTypeEnum.adDate: case DataTypeEnum.adDBDate: case DataTypeEnum.adDBTimeStamp: return typeof(DateTime);
                case DataTypeEnum.adCurrency: case DataTypeEnum.adDecimal: case DataTypeEnum.adNumeric: case DataTypeEnum.adVarNumeric: return typeof(decimal);
                case DataTypeEnum.adDouble: return typeof(double);
                case DataTypeEnum.adSingle: return typeof(float);
                case DataTypeEnum.adGUID: return typeof(Guid);
                case DataTypeEnum.adBinary: case DataTypeEnum.adVarBinary: case DataTypeEnum.adLongVarBinary: return typeof(byte[]);
                case DataTypeEnum.adChar: case DataTypeEnum.adVarChar: case DataTypeEnum.adLongVarChar:
                case DataTypeEnum.adWChar: case DataTypeEnum.adVarWChar: case DataTypeEnum.adLongVarWChar: case DataTypeEnum.adBSTR: return typeof(string);
                default: return typeof(object);
            }
        }
    }
}
