/*
 * Keeps style entries in a Hashtable tied to an owning object and lets subscribers decide whether
 * each entry is serialized. IsNeedSerializeStyle hands one entry to NeedSerializeStyle handlers in
 * a CheckSerializeEventArgs that starts at true, then reads back their verdict.
 */
using System;
using System.Collections;
using System.Drawing.Design;
using System.ComponentModel.Design.Serialization;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Blending {
	#region AlphaStyles
	[
	DesignerSerializer("DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Design.Serializers.VertGridAlphaStylesCodeDomSerializer, DevExpress.ZenmeRix.Controls.XtraVerticalGrid.v6.3.Design", "System.ComponentModel.Design.Serialization.CodeDomSerializer, System.Design"),
	]
	public class AlphaStyles : Hashtable {
		CheckSerializeEventHandler onNeedSerializeStyle;
		public event CheckSerializeEventHandler NeedSerializeStyle {
			add { onNeedSerializeStyle = (CheckSerializeEventHandler)Delegate.Combine(onNeedSerializeStyle, value); }
			remove { onNeedSerializeStyle = (CheckSerializeEventHandler)Delegate.Remove(onNeedSerializeStyle, value); }
		}
		internal object parent;
		/// <summary>
		/// The copy gets the same parent and the same value objects, but no NeedSerializeStyle
		/// handlers are carried over.
		/// </summary>
		public override object Clone() {
			AlphaStyles result = new AlphaStyles(parent);
			foreach(DictionaryEntry entry in this) {
				result.Add(entry.Key, entry.Value);
			}
			return result;
		}
		public void AddReplace(object key, object value) {
			// Hashtable.Add throws on an existing key, so the old entry is removed first to make
			// this an overwrite.
			if(Contains(key)) Remove(key);
			Add(key, value);
		}
		/// <summary>
		/// With no handlers every entry is serialized; with several, all share one args object, so
		/// the last handler to set NeedSerialize decides.
		/// </summary>
		public bool IsNeedSerializeStyle(DictionaryEntry entry) {
			if(onNeedSerializeStyle != null) {
				CheckSerializeEventArgs e = new CheckSerializeEventArgs(entry);
				onNeedSerializeStyle(this, e);
				return e.NeedSerialize;
			}
			return true;
		}
		public AlphaStyles(object parent) {
			this.parent = parent;
		}
	}
	public class CheckSerializeEventArgs : EventArgs {
		bool needSerialzie;
		DictionaryEntry entry;
		public CheckSerializeEventArgs(DictionaryEntry entry) {
			needSerialzie = true;
			this.entry = entry;
		}
		public DictionaryEntry Entry { get { return entry; } }
		public bool NeedSerialize { 
			get { return needSerialzie; }
			set { needSerialzie = value; }
		}
	}
	#endregion
}
