// Stand-in for ADODB.Parameter of the ADODB COM library (no COM here): one command parameter,
// handed to System.Data.SqlClient as a SqlParameter of the matching type.
using System;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.InteropServices;

namespace ADODB
{
    [ProgId("ADODB.Parameter")]
    public class Parameter
    {
        public string Name { get; set; } = "";
        public DataTypeEnum Type { get; set; }
        public ParameterDirectionEnum Direction { get; set; } = ParameterDirectionEnum.adParamInput;
        public int Size { get; set; }
        public object Value { get; set; }

        internal SqlParameter ToSqlParameter(string name)
        {
            var parameter = new SqlParameter(name, Value == null || Value is System.Reflection.Missing ? DBNull.Value : Value);
            SqlDbType? type = SqlType(Type);
            if (type.HasValue) parameter.SqlDbType = type.Value;
            if (Size > 0) parameter.Size = Size;
            // Only adParamOutput and adParamInputOutput change the direction here.
            // adParamReturnValue stays an input, so it never receives the procedure's return code,
            // unlike in ADO.
            if (Direction == ParameterDirectionEnum.adParamOutput) parameter.Direction = ParameterDirection.Output;
            else if (Direction == ParameterDirectionEnum.adParamInputOutput) parameter.Direction = ParameterDirection.InputOutput;
            return parameter;
        }

        private static SqlDbType? SqlType(DataTypeEnum type)
        {
            switch (type)
            {
                case DataTypeEnum.adChar: case DataTypeEnum.adVarChar: case DataTypeEnum.adLongVarChar: return SqlDbType.VarChar;
                case DataTypeEnum.adWChar: case DataTypeEnum.adVarWChar: case DataTypeEnum.adLongVarWChar: case DataTypeEnum.adBSTR: return SqlDbType.NVarChar;
                case DataTypeEnum.adDate: case DataTypeEnum.adDBDate: case DataTypeEnum.adDBTimeStamp: return SqlDbType.DateTime;
                case DataTypeEnum.adBoolean: return SqlDbType.Bit;
                case DataTypeEnum.adTinyInt: case DataTypeEnum.adUnsignedTinyInt: return SqlDbType.TinyInt;
                case DataTypeEnum.adSmallInt: return SqlDbType.SmallInt;
                case DataTypeEnum.adInteger: return SqlDbType.Int;
                case DataTypeEnum.adBigInt: return SqlDbType.BigInt;
                case DataTypeEnum.adSingle: return SqlDbType.Real;
                case DataTypeEnum.adDouble: return SqlDbType.Float;
                case DataTypeEnum.adCurrency: return SqlDbType.Money;
                case DataTypeEnum.adDecimal: case DataTypeEnum.adNumeric: case DataTypeEnum.adVarNumeric: return SqlDbType.Decimal;
                case DataTypeEnum.adGUID: return SqlDbType.UniqueIdentifier;
                case DataTypeEnum.adBinary: case DataTypeEnum.adVarBinary: case DataTypeEnum.adLongVarBinary: return SqlDbType.VarBinary;
                default: return null;
            }
        }
    }
}
