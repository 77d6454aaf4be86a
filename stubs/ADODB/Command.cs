// Stand-in for ADODB.Command of the ADODB COM library (no COM here): runs its text or stored
// procedure through System.Data.SqlClient on the database stand-in; the ADO "?" markers and a
// procedure's parameters are bound by position as @P1, @P2...
using System;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;

namespace ADODB
{
    [ProgId("ADODB.Command")]
    public class Command
    {
        public Connection ActiveConnection { get; set; }
        public string CommandText { get; set; } = "";
        public CommandTypeEnum CommandType { get; set; } = CommandTypeEnum.adCmdUnknown;
        public int CommandTimeout { get; set; } = 30;
        public Parameters Parameters { get; } = new Parameters();

        public Parameter CreateParameter(string Name = "", DataTypeEnum Type = DataTypeEnum.adEmpty,
                                         ParameterDirectionEnum Direction = ParameterDirectionEnum.adParamInput, int Size = 0, object Value = null)
        {
            return new Parameter { Name = Name, Type = Type, Direction = Direction, Size = Size, Value = Value };
        }

        /// <summary>
        /// The Options argument is ignored in this stub, so the command type comes only from
        /// CommandType. In ADO, Options can also give the command type or adExecuteNoRecords.
        /// </summary>
        public Recordset Execute([Optional] out object RecordsAffected, object Parameters = null, int Options = -1)
        {
            var rs = new Recordset();
            RecordsAffected = Execute(rs, Parameters as object[]);
            return rs;
        }

        /// <summary>Runs the command into the recordset (also Recordset.Open(command)); returns the rows affected.</summary>
        internal int Execute(Recordset rs, object[] values = null)
        {
            if (ActiveConnection == null) throw new InvalidOperationException("The connection cannot be used to perform this operation.");
            if (values != null)
                for (int i = 0; i < values.Length && i < Parameters.Count; i++) Parameters[i].Value = values[i];
            string text = CommandText;
            if (CommandType == CommandTypeEnum.adCmdStoredProc)
                text = "EXEC " + text + " " + string.Join(", ", Enumerable.Range(1, Parameters.Count)
                           .Select(i => "@P" + i + (Parameters[i - 1].Direction == ParameterDirectionEnum.adParamInput ? "" : " OUTPUT")));
            else if (CommandType == CommandTypeEnum.adCmdTable || CommandType == CommandTypeEnum.adCmdTableDirect) text = "SELECT * FROM " + text;
            else if (Parameters.Count > 0) text = NumberMarkers(text);
            SqlCommand command = ActiveConnection.CreateCommand(text);
            command.CommandTimeout = CommandTimeout;
            for (int i = 0; i < Parameters.Count; i++) command.Parameters.Add(Parameters[i].ToSqlParameter("@P" + (i + 1)));
            int affected = rs.Load(ActiveConnection, command, CommandType == CommandTypeEnum.adCmdTable ? CommandText : text);
            for (int i = 0; i < Parameters.Count; i++)
                if (Parameters[i].Direction != ParameterDirectionEnum.adParamInput) Parameters[i].Value = command.Parameters[i].Value;
            return affected;
        }

        /// <summary>Replaces each ADO "?" marker outside quotes and brackets with @P1, @P2...</summary>
        internal static string NumberMarkers(string text)
        {
            var result = new StringBuilder();
            char quote = '\0';
            int number = 0;
            foreach (char c in text)
            {
                if (quote != '\0') { if (c == quote) quote = '\0'; }
                else if (c == '\'' || c == '"') quote = c;
                else if (c == '[') quote = ']';
                else if (c == '?') { result.Append("@P").Append(++number); continue; }
                result.Append(c);
            }
            return result.ToString();
        }
    }
}
