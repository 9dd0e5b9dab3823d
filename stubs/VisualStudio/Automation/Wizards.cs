// Stand-in of the host's wizard launch (DTE.LaunchWizard): reads the .vsz file, creates the wizard it names (the
// program's class whose ProgID or full name fits, as COM would) and runs it with the context and the file's Param values.
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Runtime.InteropServices;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class Dte {
		public wizardResult LaunchWizard(string VSZFile, ref object[] ContextParams) {
			string progID = null;
			List<object> customParams = new List<object>();
			foreach (string line in File.ReadAllLines(VSZFile)) {
				int equals = line.IndexOf('=');
				if (equals < 0)
					continue;
				string key = line.Substring(0, equals).Trim();
				string value = line.Substring(equals + 1).Trim();
				if (string.Equals(key, "Wizard", StringComparison.OrdinalIgnoreCase))
					progID = value;
				else if (string.Equals(key, "Param", StringComparison.OrdinalIgnoreCase))
					customParams.Add(value);
			}
			Type type = progID == null ? null : FindClass(progID);
			if (type == null)
				throw new COMException("The wizard '" + progID + "' is not registered.", unchecked((int)0x80040154));
			IDTWizard wizard = (IDTWizard)Activator.CreateInstance(type);
			object[] custom = customParams.ToArray();
			wizardResult result = wizardResult.wizardResultFailure;
			wizard.Execute(this, IntPtr.Zero, ref ContextParams, ref custom, ref result);
			return result;
		}
		/// <summary>The class of the ProgID in the process, else in the assemblies beside the host (where COM finds an installed add-in's).</summary>
		static Type FindClass(string progID) {
			return FindClass(progID, AppDomain.CurrentDomain.GetAssemblies()) ?? FindClass(progID, Array.ConvertAll(Directory.GetFiles(Path.GetDirectoryName(typeof(Dte).Assembly.Location), "*.dll"), LoadAssembly));
		}
		static Assembly LoadAssembly(string file) {
			try {
				return Assembly.LoadFrom(file);
			}
			catch (BadImageFormatException) {
				return null;
			}
		}
		static Type FindClass(string progID, Assembly[] assemblies) {
			foreach (Assembly assembly in assemblies) {
				if (assembly == null)
					continue;
				Type[] types;
				try {
					types = assembly.GetTypes();
				}
				catch (ReflectionTypeLoadException e) {
					types = e.Types;
				}
				foreach (Type type in types) {
					if (type == null || !type.IsClass || type.IsAbstract)
						continue;
					ProgIdAttribute attribute;
					try {
						attribute = (ProgIdAttribute)Attribute.GetCustomAttribute(type, typeof(ProgIdAttribute));
					}
					catch (TypeLoadException) {
						// an attribute of the class is of an assembly not to be had here (WPF's)
						continue;
					}
					if (attribute != null ? attribute.Value == progID : type.FullName == progID)
						return type;
				}
			}
			return null;
		}
	}
}
