// Stand-in for Oracle.ManagedDataAccess.Client.OracleParameter, OracleParameterCollection and OracleDbType:
// they only hold what ConexaoOracle.LancamentoVerba sets for its stored procedure, which the stand-in does not run.
using System;
using System.Collections.Generic;
using System.Data;

namespace Oracle.ManagedDataAccess.Client
{
    public enum OracleDbType { Date, Decimal, Varchar2 }

    public sealed class OracleParameter
    {
        public OracleParameter(string parameterName, OracleDbType oracleDbType)
        {
            ParameterName = parameterName;
            OracleDbType = oracleDbType;
        }

        public OracleParameter(string parameterName, OracleDbType oracleDbType, int size)
            : this(parameterName, oracleDbType) => Size = size;

        public string ParameterName { get; set; }
        public OracleDbType OracleDbType { get; set; }
        public int Size { get; set; }
        public ParameterDirection Direction { get; set; } = ParameterDirection.Input;
        /// <summary>
        /// Output parameters never get a value back here because nothing runs the procedure,
        /// whereas the real provider fills Value after the command runs.
        /// </summary>
        public object Value { get; set; }
    }

    public sealed class OracleParameterCollection
    {
        private readonly List<OracleParameter> _items = new List<OracleParameter>();

        public int Count => _items.Count;

        public OracleParameter Add(OracleParameter parameter)
        {
            _items.Add(parameter);
            return parameter;
        }

        public OracleParameter this[int index] => _items[index];

        public OracleParameter this[string parameterName] =>
            _items.Find(p => string.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
            ?? throw new IndexOutOfRangeException(parameterName);
    }
}
