/*
 * Holds three display strings (a menu caption, a hint caption and hint text) that are set only
 * through internal setters and read through public getters. Each setter turns null into an empty
 * string, so the getters never return null.
 */
namespace DevExpress.Refactor.Core {
	public class UIStrings {
		string _MenuCaption;
		string _HintCaption;
		string _HintText;
		
		internal UIStrings(string menuCaption, string hintCaption, string hintText) {
			SetMenuCaption(menuCaption);
			SetHintCaption(hintCaption);
			SetHintText(hintText);
		}

		internal void SetMenuCaption(string value) {
			if(value == null)
				value = string.Empty;
			_MenuCaption = value;
		}
		internal void SetHintCaption(string value) {
			if(value == null)
				value = string.Empty;
			_HintCaption = value;
		}
		internal void SetHintText(string value) {
			if(value == null)
				value = string.Empty;
			_HintText = value;
		}
		public string MenuCaption {
			get { return _MenuCaption; }
		}
		public string HintCaption {
			get { return _HintCaption; }
		}
		public string HintText { 
			get { return _HintText; }
		}
	}
}
