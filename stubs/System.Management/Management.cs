// Stand-in for the framework's System.Management (WMI) on machines that are not Windows.
// Only the members the parts call. A query "SELECT * FROM Win32_PnPEntity WHERE ..." is answered
// with the devices that running controller stand-ins (stubs/ControllerStandIn) have announced:
// one file "<pid>.device" of "Key=Value" lines each, in $CONTROLLER_STANDIN_DIR or /tmp/controller-standin.
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;

namespace System.Management
{
    public class ManagementScope
    {
        /// <summary>
        /// The path is ignored and IsConnected is fixed at false in this stub, unlike the
        /// framework's scope, which reports true once it has connected.
        /// </summary>
        public ManagementScope(string path) { }
        public bool IsConnected { get { return false; } }
    }

    public class ObjectQuery
    {
        public ObjectQuery(string queryString) { QueryString = queryString; }
        public string QueryString { get; }
    }

    public class ManagementObjectSearcher
    {
        private readonly ObjectQuery query;

        /// <summary>
        /// The scope is ignored here, whereas the framework runs the query in the scope's
        /// namespace.
        /// </summary>
        public ManagementObjectSearcher(ManagementScope scope, ObjectQuery query) { this.query = query; }

        public ManagementObjectCollection Get()
        {
            var m = Regex.Match(query.QueryString, @"^\s*SELECT\s+\*\s+FROM\s+(\w+)(?:\s+WHERE\s+(.*))?$",
                RegexOptions.IgnoreCase | RegexOptions.Singleline);
            if (!m.Success) throw new ManagementException("Invalid query");
            var found = new List<ManagementObject>();
            // Only Win32_PnPEntity is answered, and any other class gives an empty collection in
            // this stub, where WMI would query that class.
            if (m.Groups[1].Value.Equals("Win32_PnPEntity", StringComparison.OrdinalIgnoreCase))
            {
                var where = m.Groups[2].Success ? new Where(m.Groups[2].Value) : null;
                foreach (var device in AnnouncedDevices())
                    if (where == null || where.Matches(device)) found.Add(new ManagementObject(device));
            }
            return new ManagementObjectCollection(found);
        }

        /// <summary>Reads the devices of the controller stand-ins that are still running.</summary>
        private static IEnumerable<Dictionary<string, object>> AnnouncedDevices()
        {
            string dir = Environment.GetEnvironmentVariable("CONTROLLER_STANDIN_DIR");
            if (string.IsNullOrEmpty(dir)) dir = "/tmp/controller-standin";
            if (!Directory.Exists(dir)) yield break;
            foreach (string file in Directory.GetFiles(dir, "*.device").OrderBy(f => f, StringComparer.Ordinal))
            {
                string pid = System.IO.Path.GetFileNameWithoutExtension(file);
                if (Directory.Exists("/proc") && !Directory.Exists("/proc/" + pid)) continue; // left by a stand-in that died
                var props = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
                string[] lines;
                try { lines = File.ReadAllLines(file); } catch (IOException) { continue; }
                foreach (string line in lines)
                {
                    int eq = line.IndexOf('=');
                    // Each value stays the raw string after the first '=', whereas WMI returns
                    // typed values, such as a string array for HardwareID.
                    if (eq > 0) props[line.Substring(0, eq).Trim()] = line.Substring(eq + 1);
                }
                yield return props;
            }
        }

        /// <summary>A WQL WHERE clause: comparisons (= or LIKE with % and _) joined by AND and OR.</summary>
        private class Where
        {
            private readonly List<string> tokens = new List<string>();
            private int pos;
            private Dictionary<string, object> row;

            public Where(string text)
            {
                foreach (Match t in Regex.Matches(text, @"\s*('(?:[^']|'')*'|""[^""]*""|=|[^\s=']+)"))
                    tokens.Add(t.Groups[1].Value);
            }

            public bool Matches(Dictionary<string, object> device)
            {
                row = device;
                pos = 0;
                bool result = Or();
                if (pos != tokens.Count) throw new ManagementException("Invalid query");
                return result;
            }

            private bool Is(string word)
            {
                if (pos < tokens.Count && tokens[pos].Equals(word, StringComparison.OrdinalIgnoreCase)) { pos++; return true; }
                return false;
            }

            private string Next()
            {
                if (pos >= tokens.Count) throw new ManagementException("Invalid query");
                return tokens[pos++];
            }

            private bool Or()
            {
                bool v = And();
                while (Is("or")) v |= And();
                return v;
            }

            private bool And()
            {
                bool v = Compare();
                while (Is("and")) v &= Compare();
                return v;
            }

            private bool Compare()
            {
                string name = Next();
                string op = Next().ToLowerInvariant();
                string literal = Next();
                if (literal.Length >= 2 && (literal[0] == '\'' || literal[0] == '"'))
                    literal = literal.Substring(1, literal.Length - 2).Replace("''", "'");
                object value;
                string s = row.TryGetValue(name, out value) && value != null ? value.ToString() : null;
                if (s == null) return false;
                switch (op)
                {
                    case "=": return string.Equals(s, literal, StringComparison.OrdinalIgnoreCase);
                    case "like":
                        string pattern = "^" + Regex.Escape(literal).Replace("%", ".*").Replace("_", ".") + "$";
                        return Regex.IsMatch(s, pattern, RegexOptions.IgnoreCase | RegexOptions.Singleline);
                    // Only = and LIKE are understood here, and other operators such as <> throw,
                    // though WQL accepts them.
                    default: throw new ManagementException("Invalid query");
                }
            }
        }
    }

    public class ManagementObjectCollection : IEnumerable
    {
        private readonly List<ManagementObject> items;

        internal ManagementObjectCollection(List<ManagementObject> items) { this.items = items; }
        public IEnumerator GetEnumerator() { return items.GetEnumerator(); }
    }

    public class ManagementBaseObject
    {
        internal ManagementBaseObject(Dictionary<string, object> values) { Properties = new PropertyDataCollection(values); }
        public PropertyDataCollection Properties { get; }
        public object this[string propertyName] { get { return Properties[propertyName].Value; } }
    }

    public class ManagementObject : ManagementBaseObject
    {
        internal ManagementObject(Dictionary<string, object> values) : base(values) { }
    }

    public class PropertyDataCollection
    {
        private readonly Dictionary<string, object> values;

        internal PropertyDataCollection(Dictionary<string, object> values) { this.values = values; }

        public PropertyData this[string propertyName]
        {
            get
            {
                object v;
                if (!values.TryGetValue(propertyName, out v)) throw new ManagementException("Not found");
                return new PropertyData(v);
            }
        }
    }

    public class PropertyData
    {
        internal PropertyData(object value) { Value = value; }
        public object Value { get; }
    }

    public class ManagementException : SystemException
    {
        public ManagementException(string message) : base(message) { }
    }
}
