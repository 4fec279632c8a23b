// Stand-in for System.Management (WMI). Mono's System.Management throws NotImplementedException
// for every query, so this assembly of the same name defines the types
// ValmeRex.clsRetrieveComputerParts uses and answers from this Linux machine:
//   Win32_Processor.ProcessorId                         <- the kernel's cpuinfo (CPUID leaf 1, EDX then EAX)
//   Win32_NetworkAdapterConfiguration.MacAddress/IPEnabled <- the non-loopback interfaces in sysfs
//   Win32_LogicalDisk.VolumeSerialNumber                <- the first 8 hex digits of the machine id
// Every other WMI class has no instances.
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace System.Management
{
    public class ManagementScope
    {
        /// <summary>
        /// The scope path is ignored, so queries answer from this machine whatever namespace or
        /// host is named, unlike WMI, which connects to that scope.
        /// </summary>
        public ManagementScope(string path) { }
    }

    public class SelectQuery
    {
        internal readonly string ClassName;

        // Takes a class name ("Win32_processor") or a WQL select ("SELECT * FROM WIN32_DiskDrive").
        public SelectQuery(string queryOrClassName)
        {
            string[] words = queryOrClassName.Split((char[])null, StringSplitOptions.RemoveEmptyEntries);
            int from = Array.FindIndex(words, w => w.Equals("FROM", StringComparison.OrdinalIgnoreCase));
            // Only the word after FROM is kept: a WHERE clause or property list is dropped, so a
            // filtered query returns every instance of the class, unlike WMI, which applies the
            // condition.
            ClassName = from >= 0 && from + 1 < words.Length ? words[from + 1] : queryOrClassName.Trim();
        }
    }

    public class ManagementObjectSearcher
    {
        private readonly SelectQuery query;

        public ManagementObjectSearcher(SelectQuery query) { this.query = query; }
        public ManagementObjectSearcher(ManagementScope scope, SelectQuery query) { this.query = query; }
        public ManagementObjectSearcher(string queryString) { query = new SelectQuery(queryString); }
        public ManagementObjectSearcher(string scope, string queryString) { query = new SelectQuery(queryString); }

        public ManagementObjectCollection Get()
        {
            return new ManagementObjectCollection(ThisMachine.Instances(query.ClassName));
        }
    }

    public class ManagementObjectCollection : IEnumerable, IDisposable
    {
        private readonly List<ManagementObject> items;

        internal ManagementObjectCollection(List<ManagementObject> items) { this.items = items; }

        public int Count { get { return items.Count; } }
        public IEnumerator GetEnumerator() { return items.GetEnumerator(); }
        public void Dispose() { }
    }

    public class PropertyData
    {
        internal PropertyData(string name, object value) { Name = name; Value = value; }
        public string Name { get; private set; }
        public object Value { get; set; }
    }

    public class PropertyDataCollection : IEnumerable
    {
        internal readonly List<PropertyData> Items = new List<PropertyData>();
        public IEnumerator GetEnumerator() { return Items.GetEnumerator(); }
    }

    public class ManagementBaseObject : IDisposable
    {
        private readonly PropertyDataCollection properties = new PropertyDataCollection();

        public PropertyDataCollection Properties { get { return properties; } }

        // As in WMI, an unknown property name throws ManagementException.
        public object this[string propertyName]
        {
            get
            {
                PropertyData p = properties.Items.FirstOrDefault(x => x.Name.Equals(propertyName, StringComparison.OrdinalIgnoreCase));
                if (p == null) throw new ManagementException("Not found");
                return p.Value;
            }
        }

        internal void Set(string name, object value) { properties.Items.Add(new PropertyData(name, value)); }

        public void Dispose() { }
    }

    public class ManagementObject : ManagementBaseObject
    {
        private readonly string path;

        public ManagementObject() { }

        // Takes an object path such as win32_logicaldisk.deviceid="C:".
        public ManagementObject(string path) { this.path = path; }

        // Loads the properties of the object the path names; throws when there is no such object.
        public void Get()
        {
            if (path == null) return;
            // Only the class name before the first dot is used and its first instance taken, so
            // any key in the path matches, unlike WMI, which looks up the keyed instance.
            ManagementObject found = ThisMachine.Instances(path.Split('.')[0]).FirstOrDefault();
            if (found == null) throw new ManagementException("Not found");
            foreach (PropertyData p in found.Properties) Set(p.Name, p.Value);
        }
    }

    public class ManagementClass : ManagementObject
    {
        private readonly string className;

        public ManagementClass(string path) { className = path; }

        public ManagementObjectCollection GetInstances()
        {
            return new ManagementObjectCollection(ThisMachine.Instances(className));
        }
    }

    public class ManagementException : SystemException
    {
        public ManagementException(string message) : base(message) { }
    }

    internal static class ThisMachine
    {
        // CPUID leaf 1 EDX bits 0-31 under their kernel cpuinfo names ("" = reserved).
        private static readonly string[] EdxFlags = {
            "fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep", "mtrr", "pge", "mca", "cmov",
            "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe" };

        internal static List<ManagementObject> Instances(string className)
        {
            var list = new List<ManagementObject>();
            switch (className.Trim().ToLowerInvariant())
            {
                case "win32_processor":
                    string id = ProcessorId();
                    if (id != null) list.Add(Make("ProcessorId", id));
                    break;
                case "win32_networkadapterconfiguration":
                    foreach (string mac in MacAddresses())
                    {
                        ManagementObject o = Make("MacAddress", mac);
                        // IPEnabled is set true for every listed interface, whereas WMI reports it
                        // per adapter.
                        o.Set("IPEnabled", true);
                        list.Add(o);
                    }
                    break;
                case "win32_logicaldisk":
                    string serial = VolumeSerial();
                    // The one logical disk carries only VolumeSerialNumber, so reading DeviceID or
                    // any other property throws, unlike WMI, which lists each drive with its full
                    // properties.
                    if (serial != null) list.Add(Make("VolumeSerialNumber", serial));
                    break;
            }
            return list;
        }

        private static ManagementObject Make(string name, object value)
        {
            var o = new ManagementObject();
            o.Set(name, value);
            return o;
        }

        // The first processor of the kernel's cpuinfo as the 16 hex digits of CPUID leaf 1 (EDX, EAX).
        private static string ProcessorId()
        {
            if (!File.Exists("/proc/cpuinfo")) return null;
            var cpu = new Dictionary<string, string>();
            foreach (string line in File.ReadLines("/proc/cpuinfo"))
            {
                // Reading stops at the first blank line, so only the first processor block counts
                // and there is at most one Win32_Processor instance, whereas WMI gives one per
                // socket.
                if (line.Trim().Length == 0) break;
                int colon = line.IndexOf(':');
                if (colon > 0) cpu[line.Substring(0, colon).Trim()] = line.Substring(colon + 1).Trim();
            }
            int family, model, stepping;
            if (!cpu.ContainsKey("cpu family") || !int.TryParse(cpu["cpu family"], out family)
                || !int.TryParse(cpu["model"], out model) || !int.TryParse(cpu["stepping"], out stepping)) return null;
            uint eax = (uint)((stepping & 0xF) | (model & 0xF) << 4 | Math.Min(family, 15) << 8
                              | (model >> 4) << 16 | Math.Max(family - 15, 0) << 20);
            string[] flags = cpu.ContainsKey("flags") ? cpu["flags"].Split(' ') : new string[0];
            uint edx = 0;
            for (int bit = 0; bit < 32; bit++)
                if (EdxFlags[bit].Length > 0 && flags.Contains(EdxFlags[bit])) edx |= 1u << bit;
            return edx.ToString("X8") + eax.ToString("X8");
        }

        // Addresses of the network interfaces other than loopback, in name order, as AA:BB:CC:DD:EE:FF.
        private static IEnumerable<string> MacAddresses()
        {
            const string net = "/sys/class/net";
            if (!Directory.Exists(net)) yield break;
            foreach (string dir in Directory.GetDirectories(net).OrderBy(d => d, StringComparer.Ordinal))
            {
                string file = Path.Combine(dir, "address");
                if (!File.Exists(file)) continue;
                string mac = File.ReadAllText(file).Trim().ToUpperInvariant();
                if (mac.Length == 17 && mac != "00:00:00:00:00:00") yield return mac;
            }
        }

        // The volume serial as Windows shows it (8 hex digits), from the systemd or D-Bus machine id.
        private static string VolumeSerial()
        {
            foreach (string file in new[] { "/etc/machine-id", "/var/lib/dbus/machine-id" })
                if (File.Exists(file))
                {
                    string id = File.ReadAllText(file).Trim();
                    if (id.Length >= 8) return id.Substring(0, 8).ToUpperInvariant();
                }
            return null;
        }
    }
}
