// Stand-in for System.Data.OleDb.OleDbParameterCollection and OleDbParameter over Jet: the values of a
// command's '?' parameters, in the order they were added (OLE DB binds them by position, not by name).
using System.Collections.Generic;

namespace System.Data.OleDb
{
    public sealed class OleDbParameterCollection
    {
        private readonly List<OleDbParameter> items = new List<OleDbParameter>();

        public int Count => items.Count;

        public OleDbParameter this[int index] => items[index];

        public OleDbParameter AddWithValue(string parameterName, object value)
        {
            var parameter = new OleDbParameter { ParameterName = parameterName, Value = value };
            items.Add(parameter);
            return parameter;
        }
    }

    public sealed class OleDbParameter
    {
        public string ParameterName { get; set; }

        public object Value { get; set; }
    }
}
