// Stand-in for the add-in's demand-object pattern: proxies that stand for objects made (and kept weakly) only when asked for.
using System;
using System.Collections;

namespace DevExpress.SolriNex.StructuralParser.Patterns {
	/// <summary>A light object standing for a heavy one that is made on demand (a disk file for its parsed tree).</summary>
	public interface IDemandObjectProxy {
		string Name { get; }
	}

	/// <summary>Keeps proxies and the objects made for them; an object is held weakly and made again once collected.</summary>
	public abstract class DemandObjectManager {
		readonly Hashtable _Proxies = new Hashtable();

		protected abstract object CreateObjectForProxy(IDemandObjectProxy proxy);

		/// <summary>Proxy → weak reference to the object made for it (null before one is made).</summary>
		protected Hashtable Proxies { get { return _Proxies; } }
		protected int ProxiesCount { get { lock (this) return _Proxies.Count; } }
		/// <summary>The proxies by their current names.</summary>
		protected Hashtable ProxiesHash {
			get {
				Hashtable result = new Hashtable(StringComparer.OrdinalIgnoreCase);
				lock (this)
					foreach (IDemandObjectProxy proxy in _Proxies.Keys)
						if (proxy.Name != null)
							result[proxy.Name] = proxy;
				return result;
			}
		}
		protected void AddProxy(IDemandObjectProxy proxy) {
			if (proxy == null)
				return;
			lock (this)
				if (!_Proxies.ContainsKey(proxy))
					_Proxies.Add(proxy, null);
		}
		protected void RemoveProxy(IDemandObjectProxy proxy) {
			if (proxy == null)
				return;
			lock (this)
				_Proxies.Remove(proxy);
		}
		/// <summary>The object made for the proxy, while it is still alive; else null.</summary>
		protected object GetAliveObject(IDemandObjectProxy proxy) {
			if (proxy == null)
				return null;
			lock (this) {
				WeakReference reference = _Proxies[proxy] as WeakReference;
				return reference == null ? null : reference.Target;
			}
		}
		/// <summary>Keeps obj as the object of the proxy.</summary>
		protected void ReplaceObject(IDemandObjectProxy proxy, object obj) {
			if (proxy == null)
				return;
			lock (this)
				if (_Proxies.ContainsKey(proxy))
					_Proxies[proxy] = obj == null ? null : new WeakReference(obj);
		}
		/// <summary>The object of the proxy: the living one, else one made now.</summary>
		public object GetObject(IDemandObjectProxy proxy) {
			object result = GetAliveObject(proxy);
			if (result != null)
				return result;
			result = CreateObjectForProxy(proxy);
			ReplaceObject(proxy, result);
			return result;
		}
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Gives the parsed file for a disk file proxy.</summary>
	public interface ISourceFileManager {
		ISourceFile GetParsedFile(ISourceFile proxy, bool bindComments);
		ISourceFile GetParsedFile(ISourceFile proxy, ParsingMode mode);
	}
}
