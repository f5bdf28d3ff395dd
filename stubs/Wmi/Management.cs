// Stand-in for System.Management (WMI), whose Mono build throws NotImplementedException for every
// query. It answers the classes the program reads from this machine, at the time they are read:
// Win32_LogicalDisk "C:" (the root file system), Win32_ComputerSystem, Win32_OperatingSystem.
namespace System.Management;

using System.Collections;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;

public class ManagementObject {
	private readonly string path;
	private Dictionary<string, object> properties;

	public ManagementObject(string path) {
		this.path = path;
	}

	internal ManagementObject(Dictionary<string, object> properties) {
		this.properties = properties;
	}

	// A path reads Class.Key="Value"; the instance is the one of that class whose key matches.
	public void Get() {
		if (properties != null)
			return;
		var dot = path.IndexOf('.');
		var eq = path.IndexOf('=');
		if (dot < 0 || eq < dot)
			throw new ArgumentException("Invalid object path: " + path);
		var key = path.Substring(dot + 1, eq - dot - 1).Trim();
		var value = path.Substring(eq + 1).Trim().Trim('"');
		properties = Machine.Instances(path.Substring(0, dot))
			.FirstOrDefault(p => p.TryGetValue(key, out var v) && string.Equals(v?.ToString(), value, StringComparison.OrdinalIgnoreCase))
			?? throw new ArgumentException("Not found: " + path);
	}

	public object this[string propertyName] {
		get {
			Get();
			return properties.TryGetValue(propertyName, out var v) ? v : throw new ArgumentException("Not found: " + propertyName);
		}
	}
}

public class ManagementObjectSearcher {
	private readonly string query;

	public ManagementObjectSearcher(string queryString) {
		query = queryString;
	}

	// Answers "SELECT ... FROM Class" with every instance of the class.
	public ManagementObjectCollection Get() {
		var from = query.IndexOf(" FROM ", StringComparison.OrdinalIgnoreCase);
		if (from < 0)
			throw new ArgumentException("Invalid query: " + query);
		var className = query.Substring(from + 6).Trim().Split(' ')[0];
		return new ManagementObjectCollection(Machine.Instances(className).Select(p => new ManagementObject(p)).ToList());
	}
}

public class ManagementObjectCollection : IEnumerable {
	private readonly List<ManagementObject> items;

	internal ManagementObjectCollection(List<ManagementObject> items) {
		this.items = items;
	}

	public int Count => items.Count;

	public IEnumerator GetEnumerator() => items.GetEnumerator();
}

// What this machine answers, read anew on every call.
internal static class Machine {
	public static IEnumerable<Dictionary<string, object>> Instances(string className) {
		switch (className.ToLowerInvariant()) {
		case "win32_logicaldisk":
			yield return Props(("DeviceID", "C:"), ("VolumeSerialNumber", RootVolumeSerial()));
			break;
		case "win32_computersystem":
			yield return Props(("Name", Environment.MachineName), ("Manufacturer", ReadLine("/sys/class/dmi/id/sys_vendor")),
				("Model", ReadLine("/sys/class/dmi/id/product_name")), ("SystemType", SystemType()),
				("TotalPhysicalMemory", TotalPhysicalMemory()));
			break;
		case "win32_operatingsystem":
			var caption = OsReleaseName();
			yield return Props(("Caption", caption), ("Name", caption), ("Version", Environment.OSVersion.Version.ToString()),
				("WindowsDirectory", WindowsDirectory()));
			break;
		default:
			throw new ArgumentException("Invalid class: " + className);
		}
	}

	private static Dictionary<string, object> Props(params (string Name, object Value)[] values) =>
		values.ToDictionary(v => v.Name, v => v.Value, StringComparer.OrdinalIgnoreCase);

	// The root file system's id (statvfs f_fsid, as `stat -f` prints it), folded to the eight hex
	// digits of a volume serial number.
	private static string RootVolumeSerial() {
		var info = new ProcessStartInfo("stat", "-f -c %i /") { UseShellExecute = false, RedirectStandardOutput = true };
		using var process = Process.Start(info);
		var text = process.StandardOutput.ReadToEnd().Trim();
		process.WaitForExit();
		var id = Convert.ToUInt64(text, 16);
		return ((uint)(id ^ (id >> 32))).ToString("X8");
	}

	private static string SystemType() => RuntimeInformation.OSArchitecture switch {
		Architecture.X64 => "x64-based PC",
		Architecture.X86 => "X86-based PC",
		Architecture.Arm64 => "ARM64-based PC",
		var other => other + "-based PC",
	};

	// MemTotal in /proc/meminfo is in kB; WMI gives bytes.
	private static ulong TotalPhysicalMemory() {
		var line = File.ReadLines("/proc/meminfo").First(l => l.StartsWith("MemTotal:"));
		return ulong.Parse(line.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries)[1]) * 1024;
	}

	private static string OsReleaseName() {
		var line = File.Exists("/etc/os-release") ? File.ReadLines("/etc/os-release").FirstOrDefault(l => l.StartsWith("PRETTY_NAME=")) : null;
		return line?.Substring(12).Trim('"') ?? Environment.OSVersion.VersionString;
	}

	private static string WindowsDirectory() {
		var dir = Environment.GetFolderPath(Environment.SpecialFolder.Windows);
		return dir != "" ? dir : Path.GetPathRoot(Environment.CurrentDirectory);
	}

	private static string ReadLine(string file) => File.Exists(file) ? File.ReadAllText(file).Trim() : "";
}
