// Stand-in of the shell's global search (Quick Launch, IVsGlobalSearch): the providers registered with it by their
// category, and a search the user types, handed to each provider as a query of its words.
using System;
using System.Collections.Generic;
using Microsoft.VisualStudio.Shell.Interop;
using VisualStudio.Automation;

namespace VisualStudio {
	public sealed class GlobalSearch : HostObject {
		readonly List<IVsSearchProvider> _Providers = new List<IVsSearchProvider>();

		public GlobalSearch() : base(typeof(IVsGlobalSearch)) {
		}
		public IList<IVsSearchProvider> Providers { get { return _Providers.AsReadOnly(); } }
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			switch (name) {
				case "RegisterProvider":
					_Providers.Add((IVsSearchProvider)args[0]);
					return true;
				case "UnregisterProvider":
					_Providers.RemoveAll(p => p.Category == (Guid)args[0]);
					return true;
			}
			return false;
		}
		/// <summary>The text the user typed, as a query whose tokens are its words.</summary>
		public sealed class Query : HostObject {
			readonly string _Text;
			public Query(string text) : base(typeof(IVsSearchQuery)) {
				_Text = text;
			}
			protected override bool Call(string name, object[] args, out object result) {
				result = null;
				switch (name) {
					case "get_SearchString":
						result = _Text;
						return true;
					case "GetTokens":
						string[] words = _Text.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
						IVsSearchToken[] tokens = (IVsSearchToken[])args[1];
						int count = Math.Min(words.Length, (int)(uint)args[0]);
						for (int i = 0; i < count; i++)
							tokens[i] = (IVsSearchToken)new Token(words[i]).Proxy;
						result = (uint)count;
						return true;
				}
				return false;
			}
		}
		sealed class Token : HostObject {
			readonly string _Text;
			public Token(string text) : base(typeof(IVsSearchToken)) {
				_Text = text;
			}
			protected override bool Call(string name, object[] args, out object result) {
				result = _Text;
				return name == "get_ParsedTokenText" || name == "get_OriginalTokenText";
			}
		}
	}
}
