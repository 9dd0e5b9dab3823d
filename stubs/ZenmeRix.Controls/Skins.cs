// Stand-in of the skin registry (DevExpress.ZenmeRix.Controls.Skins): keeps registered skins by name; no skin engine.
using System.Collections.Generic;
using System.Reflection;
namespace DevExpress.ZenmeRix.Controls.Skins {
	public class SkinManager {
		static readonly SkinManager defaultManager = new SkinManager();
		readonly Dictionary<string, Info.SkinBlobXmlCreator> skins = new Dictionary<string, Info.SkinBlobXmlCreator>();
		readonly List<string> names = new List<string>();
		public static SkinManager Default { get { return defaultManager; } }
		public void RegisterSkin(Info.SkinBlobXmlCreator creator) {
			if(!skins.ContainsKey(creator.SkinName)) names.Add(creator.SkinName);
			skins[creator.SkinName] = creator;
		}
		public IList<string> SkinNames { get { return names.AsReadOnly(); } }
		public Info.SkinBlobXmlCreator GetSkin(string name) {
			Info.SkinBlobXmlCreator creator;
			return skins.TryGetValue(name, out creator) ? creator : null;
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.Skins.Info {
	public class SkinBlobXmlCreator {
		public SkinBlobXmlCreator(string skinName, string resourcePrefix, Assembly assembly, object tag) {
			SkinName = skinName;
			ResourcePrefix = resourcePrefix;
			Assembly = assembly;
		}
		public string SkinName { get; private set; }
		public string ResourcePrefix { get; private set; }
		public Assembly Assembly { get; private set; }
	}
}
