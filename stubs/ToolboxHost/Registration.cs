// Stand-in for the package-definition tool of Visual Studio: runs the package's registration attributes and
// writes what they register as .pkgdef text.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;
using Microsoft.VisualStudio.Shell;

namespace ToolboxHost {
    public class PkgdefContext : RegistrationAttribute.RegistrationContext {
        readonly Type componentType;
        readonly List<string> keys = new List<string>();
        readonly Dictionary<string, StringBuilder> values = new Dictionary<string, StringBuilder>();
        public PkgdefContext(Type componentType) {
            this.componentType = componentType;
        }
        public static string Write(Type packageType) {
            PkgdefContext context = new PkgdefContext(packageType);
            foreach(object attribute in packageType.GetCustomAttributes(typeof(RegistrationAttribute), true))
                ((RegistrationAttribute)attribute).Register(context);
            StringBuilder text = new StringBuilder();
            foreach(string key in context.keys)
                text.AppendLine("[$RootKey$\\" + key + "]").Append(context.values[key]);
            return text.ToString();
        }
        public override RegistrationAttribute.Key CreateKey(string name) {
            if(!values.ContainsKey(name)) {
                keys.Add(name);
                values.Add(name, new StringBuilder());
            }
            return new PkgdefKey(this, name);
        }
        public override void RemoveKey(string name) { }
        public override void RemoveValue(string keyname, string valuename) { }
        public override void RemoveKeyIfEmpty(string name) { }
        public override string EscapePath(string str) { return str; }
        public override string ComponentPath { get { return Path.GetDirectoryName(componentType.Assembly.Location); } }
        public override Type ComponentType { get { return componentType; } }
        public override string InprocServerPath { get { return "mscoree.dll"; } }
        public override string CodeBase { get { return componentType.Assembly.Location; } }
        public override RegistrationMethod RegistrationMethod { get { return RegistrationMethod.Default; } }
        public override TextWriter Log { get { return TextWriter.Null; } }
        public override string RootFolder { get { return "$RootFolder$"; } }
        class PkgdefKey : RegistrationAttribute.Key {
            readonly PkgdefContext context;
            readonly string name;
            public PkgdefKey(PkgdefContext context, string name) {
                this.context = context;
                this.name = name;
            }
            public override void SetValue(string valueName, object value) {
                // A string value is written between quotes as it stands, whereas the
                // package-definition tool doubles its backslashes. Only an int becomes a dword.
                string shown = value is int ? "dword:" + ((int)value).ToString("x8") : "\"" + value + "\"";
                context.values[name].AppendLine((string.IsNullOrEmpty(valueName) ? "@" : "\"" + valueName + "\"") + "=" + shown);
            }
            public override RegistrationAttribute.Key CreateSubkey(string name) {
                return context.CreateKey(this.name + "\\" + name);
            }
            public override void Close() { }
        }
    }
}
