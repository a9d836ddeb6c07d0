// Stand-in for System.Management (WMI) with only the types and members that 013's Desktop and 021's
// OperatingSystem0 call. Instead of a WMI service it keeps class instances in memory (Repository), seeded from
// this machine; it answers class enumerations and "Property = value" conditions and takes Put and Delete.
// Every server name (\\pc01.example, \\.) resolves to this one local repository.
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;

namespace System.Management
{
    public class ManagementException : Exception
    {
        public ManagementException(string message) : base(message) { }
    }

    public class ObjectGetOptions { }
    public class PutOptions { }
    public class EnumerationOptions { public bool EnsureLocatable { get; set; } }

    public class ManagementPath
    {
        public ManagementPath() { }

        /// <summary>[\\server\]namespace:Class[.Key="value" | =@], or just a class name.</summary>
        public ManagementPath(string path)
        {
            var m = Regex.Match(path ?? "", @"^(?:[\\/]{2}([^\\/]+)[\\/])?(?:([^:]*):)?([^.=]*)(?:=@|\.(\w+)=""?(.*?)""?)?$");
            Server = m.Groups[1].Value;
            NamespacePath = m.Groups[2].Value;
            ClassName = m.Groups[3].Value;
            KeyValue = m.Groups[4].Success ? m.Groups[5].Value : null;
        }

        public string Server { get; set; } = "";
        public string NamespacePath { get; set; } = "";
        public string ClassName { get; set; } = "";
        /// <summary>The value of the key property Name; Nothing for a singleton (=@) or class path.</summary>
        internal string KeyValue { get; set; }

        public override string ToString() =>
            (Server != "" ? @"\\" + Server + @"\" : "") + (NamespacePath != "" ? NamespacePath + ":" : "") + ClassName +
            (KeyValue != null ? ".Name=\"" + KeyValue + "\"" : "");
    }

    public class ManagementScope
    {
        public ManagementPath Path { get; set; } = new ManagementPath();
    }

    public class ManagementBaseObject
    {
        internal Dictionary<string, object> Props = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        internal string Namespace = Repository.DefaultNamespace;
        internal string ClassName;

        internal virtual void Fetch() { }

        public ManagementPath ClassPath => ClassName == null ? null : new ManagementPath { NamespacePath = Namespace, ClassName = ClassName };

        public object this[string propertyName]
        {
            get
            {
                Fetch();
                if (Props.TryGetValue(propertyName, out var v)) return v;
                string[] derivation = Repository.Derivation(ClassName);
                string name = Props.TryGetValue(Repository.Key, out var k) ? (string)k : null;
                switch (propertyName.ToUpperInvariant())
                {
                    case "__CLASS": return ClassName;
                    case "__GENUS": return 2;
                    case "__DERIVATION": return derivation;
                    case "__SUPERCLASS": return derivation.FirstOrDefault();
                    case "__DYNASTY": return derivation.Length > 0 ? derivation.Last() : ClassName;
                    case "__PROPERTY_COUNT": return Props.Count;
                    case "__SERVER": return Environment.MachineName;
                    case "__NAMESPACE": return Namespace;
                    case "__RELPATH": return name == null ? null : new ManagementPath { ClassName = ClassName, KeyValue = name }.ToString();
                    case "__PATH": return name == null ? null : new ManagementPath { Server = Environment.MachineName, NamespacePath = Namespace, ClassName = ClassName, KeyValue = name }.ToString();
                }
                return null;
            }
            set { Fetch(); Props[propertyName] = value; }
        }
    }

    public class ManagementObject : ManagementBaseObject
    {
        private ManagementPath path;
        private bool fetched;

        public ManagementObject(ManagementScope scope, ManagementPath path, ObjectGetOptions options)
        {
            Scope = scope ?? new ManagementScope();
            Path = path;
        }

        internal ManagementObject(string ns, string className, Dictionary<string, object> props)
        {
            Scope = new ManagementScope();
            Namespace = ns; ClassName = className; fetched = true;
            foreach (var p in props) Props[p.Key] = p.Value;
            if (props.TryGetValue(Repository.Key, out var k)) path = new ManagementPath { NamespacePath = ns, ClassName = className, KeyValue = (string)k };
        }

        public ManagementScope Scope { get; set; }

        public ManagementPath Path
        {
            get => path ?? new ManagementPath();
            set
            {
                path = value; fetched = false;
                if (value == null) return;
                ClassName = value.ClassName;
                Namespace = Repository.NamespaceOf(value, Scope);
            }
        }

        /// <summary>Binds to the stored instance the path names, on first use, as WMI does.</summary>
        internal override void Fetch()
        {
            if (fetched || path == null || path.ClassName == "") return;
            var stored = Repository.Find(Namespace, ClassName, path.KeyValue);
            if (stored == null) throw new ManagementException("Not found");
            foreach (var p in stored) Props[p.Key] = p.Value;
            fetched = true;
        }

        public ManagementPath Put() => Put(null);

        public ManagementPath Put(PutOptions options)
        {
            Fetch();
            if (!(Props.TryGetValue(Repository.Key, out var k) && k is string name)) throw new ManagementException("Invalid object");
            Repository.Put(Namespace, ClassName, Props);
            path = new ManagementPath { NamespacePath = Namespace, ClassName = ClassName, KeyValue = name };
            return path;
        }

        public void Delete()
        {
            if (!Repository.Delete(Namespace, ClassName, path?.KeyValue ?? this[Repository.Key] as string)) throw new ManagementException("Not found");
        }
    }

    public class ManagementClass
    {
        private readonly string ns, className;

        public ManagementClass(ManagementScope scope, ManagementPath path, ObjectGetOptions options)
        {
            ns = Repository.NamespaceOf(path, scope);
            className = path.ClassName;
        }

        public ManagementObjectCollection GetInstances(EnumerationOptions options) =>
            new ManagementObjectCollection(Repository.Select(ns, className, null, null));

        public ManagementBaseObject CreateInstance() => new ManagementObject(ns, className, new Dictionary<string, object>());
    }

    public class SelectQuery
    {
        public SelectQuery(string className, string condition, string[] selectedProperties)
        {
            ClassName = className; Condition = condition; SelectedProperties = selectedProperties;
        }

        public string ClassName { get; }
        public string Condition { get; }
        public string[] SelectedProperties { get; }
    }

    public class ManagementObjectSearcher
    {
        private readonly ManagementScope scope;
        private readonly SelectQuery query;

        public ManagementObjectSearcher(ManagementScope scope, SelectQuery query) { this.scope = scope; this.query = query; }

        public EnumerationOptions Options { get; set; }

        public ManagementObjectCollection Get() => new ManagementObjectCollection(
            Repository.Select(Repository.NamespaceOf(null, scope), query.ClassName, query.Condition, query.SelectedProperties));
    }

    public class ManagementObjectCollection : ICollection
    {
        private readonly List<ManagementBaseObject> items;

        internal ManagementObjectCollection(List<ManagementBaseObject> items) { this.items = items; }

        public int Count => items.Count;
        public bool IsSynchronized => false;
        public object SyncRoot => this;
        public void CopyTo(Array array, int index) => ((ICollection)items).CopyTo(array, index);
        public ManagementObjectEnumerator GetEnumerator() => new ManagementObjectEnumerator(items);
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();

        public class ManagementObjectEnumerator : IEnumerator
        {
            private readonly List<ManagementBaseObject> items;
            private int index = -1;

            internal ManagementObjectEnumerator(List<ManagementBaseObject> items) { this.items = items; }

            public ManagementBaseObject Current => items[index];
            object IEnumerator.Current => Current;
            public bool MoveNext() => ++index < items.Count;
            public void Reset() => index = -1;
        }
    }

    /// <summary>The in-memory class instances, by "namespace:class", seeded from this machine on first use.</summary>
    internal static class Repository
    {
        internal const string DefaultNamespace = @"root\cimv2";
        /// <summary>The key property of every class held here (Win32_Desktop, Win32_OperatingSystem).</summary>
        internal const string Key = "Name";

        private static readonly Dictionary<string, List<Dictionary<string, object>>> store = Seed();

        internal static string NamespaceOf(ManagementPath path, ManagementScope scope)
        {
            string ns = path?.NamespacePath;
            if (string.IsNullOrEmpty(ns)) ns = scope?.Path?.NamespacePath;
            return string.IsNullOrEmpty(ns) ? DefaultNamespace : ns;
        }

        internal static string[] Derivation(string className)
        {
            switch ((className ?? "").ToLowerInvariant())
            {
                case "win32_desktop": return new[] { "CIM_Setting" };
                case "win32_operatingsystem": return new[] { "CIM_OperatingSystem", "CIM_LogicalElement", "CIM_ManagedSystemElement" };
                default: return new string[0];
            }
        }

        private static List<Dictionary<string, object>> Instances(string ns, string className)
        {
            string id = (ns.Trim('\\') + ":" + className).ToLowerInvariant();
            lock (store)
            {
                if (!store.TryGetValue(id, out var list)) store[id] = list = new List<Dictionary<string, object>>();
                return list;
            }
        }

        private static bool IsKey(Dictionary<string, object> inst, string keyValue) =>
            keyValue == null || string.Equals(inst[Key] as string, keyValue, StringComparison.OrdinalIgnoreCase);

        internal static Dictionary<string, object> Find(string ns, string className, string keyValue)
        {
            var list = Instances(ns, className);
            lock (list) return list.FirstOrDefault(i => IsKey(i, keyValue));
        }

        internal static void Put(string ns, string className, Dictionary<string, object> props)
        {
            var list = Instances(ns, className);
            var copy = new Dictionary<string, object>(props, StringComparer.OrdinalIgnoreCase);
            lock (list)
            {
                list.RemoveAll(i => IsKey(i, (string)props[Key]));
                list.Add(copy);
            }
        }

        internal static bool Delete(string ns, string className, string keyValue)
        {
            var list = Instances(ns, className);
            lock (list) return keyValue != null && list.RemoveAll(i => IsKey(i, keyValue)) > 0;
        }

        /// <summary>WQL "SELECT props FROM class [WHERE Property =|<>|!= value]".</summary>
        internal static List<ManagementBaseObject> Select(string ns, string className, string condition, string[] selected)
        {
            Func<Dictionary<string, object>, bool> match = i => true;
            if (!string.IsNullOrWhiteSpace(condition))
            {
                var m = Regex.Match(condition, @"^\s*(\w+)\s*(=|<>|!=)\s*(?:'((?:[^'\\]|\\.)*)'|""((?:[^""\\]|\\.)*)""|(\S+))\s*$");
                if (!m.Success) throw new ManagementException("Invalid query");
                string prop = m.Groups[1].Value, op = m.Groups[2].Value;
                string value = Regex.Replace(m.Groups[3].Value + m.Groups[4].Value + m.Groups[5].Value, @"\\(.)", "$1");
                match = i =>
                {
                    bool equal = i.TryGetValue(prop, out var v) && v != null &&
                                 string.Equals(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture), value, StringComparison.OrdinalIgnoreCase);
                    return op == "=" ? equal : !equal;
                };
            }
            var list = Instances(ns, className);
            lock (list)
                return list.Where(match).Select(i => (ManagementBaseObject)new ManagementObject(ns, className,
                    selected == null ? i : i.Where(p => p.Key == Key || selected.Contains(p.Key, StringComparer.OrdinalIgnoreCase))
                                            .ToDictionary(p => p.Key, p => p.Value))).ToList();
        }

        private static Dictionary<string, List<Dictionary<string, object>>> Seed()
        {
            var seed = new Dictionary<string, List<Dictionary<string, object>>>();
            // Win32_Desktop: one instance per local user profile (root and the login accounts of /etc/passwd, as
            // Windows keeps one per profile under HKEY_USERS); the desktop values Linux does not keep are
            // Windows' defaults.
            var desktops = new List<Dictionary<string, object>>();
            foreach (var line in File.Exists("/etc/passwd") ? File.ReadAllLines("/etc/passwd") : new string[0])
            {
                var f = line.Split(':');
                if (f.Length < 7 || !int.TryParse(f[2], out int uid) || !(uid == 0 || (uid >= 1000 && uid < 65534)) || !Directory.Exists(f[5])) continue;
                desktops.Add(new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase)
                {
                    ["Name"] = Environment.MachineName + @"\" + f[0], ["SettingID"] = null, ["Caption"] = null, ["Description"] = null,
                    ["BorderWidth"] = 1u, ["CoolSwitch"] = true, ["CursorBlinkRate"] = 530u, ["DragFullWindows"] = true,
                    ["GridGranularity"] = 0u, ["IconSpacing"] = 75u, ["IconTitleFaceName"] = "Segoe UI", ["IconTitleSize"] = 9u,
                    ["IconTitleWrap"] = true, ["Pattern"] = null, ["ScreenSaverActive"] = false, ["ScreenSaverSecure"] = false,
                    ["ScreenSaverTimeout"] = 600u, ["ScreenSaverExecutable"] = null, ["Wallpaper"] = "",
                    ["WallpaperStretched"] = false, ["WallpaperTiled"] = false,
                });
            }
            seed[DefaultNamespace + ":win32_desktop"] = desktops;
            // Win32_OperatingSystem: this machine's system.
            string caption = File.Exists("/etc/os-release")
                ? File.ReadAllLines("/etc/os-release").Where(l => l.StartsWith("PRETTY_NAME=")).Select(l => l.Substring(12).Trim('"')).FirstOrDefault()
                : null;
            caption = caption ?? Environment.OSVersion.VersionString;
            seed[DefaultNamespace + ":win32_operatingsystem"] = new List<Dictionary<string, object>>
            {
                new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase) { ["Name"] = caption },
            };
            return seed;
        }
    }
}
