// The core's missing base classes and data types, with the members their subclasses and callers use.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	public abstract partial class ContentProvider : ProviderBase {
		protected ContentProvider(IContainer container) : base(container) { }
		protected ContentProvider() { }
		/// <summary>Plug-ins handle CheckAvailability to tell whether the provider applies where the caret is.</summary>
		public event EventHandler<CheckContentAvailabilityEventArgs> CheckAvailability;
		public event ApplyContentEventHandler Apply;
		public override bool IsLanguageSupported(string languageID) {
			return true;
		}
		protected virtual bool GetAdditionalAvailability() {
			return true;
		}
		public bool IsAvailable {
			get {
				if (!Enabled || !GetAdditionalAvailability())
					return false;
				if (CheckAvailability == null)
					return true;
				CheckContentAvailabilityEventArgs ea = new CheckContentAvailabilityEventArgs();
				CheckAvailability(this, ea);
				return ea.Available;
			}
		}
		/// <summary>Runs the provider: its Apply handlers get the menu item selected in it.</summary>
		public virtual void Execute() {
			if (Apply != null)
				Apply(this, GetApplyEventArgs());
		}
		public int CompareTo(object obj) {
			ContentProvider other = obj as ContentProvider;
			if (other == null)
				return 1;
			return string.Compare(DisplayName, other.DisplayName, StringComparison.CurrentCulture);
		}
	}

	/// <summary>A searcher that a code-issue provider runs over a scope; it adds the issues it finds to the event's arguments.</summary>
	public abstract class BaseCodeIssueSearcher {
		public abstract void CheckCodeIssues(CheckCodeIssuesEventArgs ea);
		/// <summary>A member declared [DllImport]: its signature is the native function's.</summary>
		protected bool HasDllImportAttribute(DevExpress.SolriNex.StructuralParser.IMemberElement member) {
			if (member == null || member.Attributes == null)
				return false;
			foreach (DevExpress.SolriNex.StructuralParser.IElement attribute in member.Attributes)
				if (attribute.Name == "DllImport" || attribute.Name == "DllImportAttribute" || attribute.Name.EndsWith(".DllImport", StringComparison.Ordinal) || attribute.Name.EndsWith(".DllImportAttribute", StringComparison.Ordinal))
					return true;
			return false;
		}
	}
	/// <summary>Where the smart tags look: the view, the caret and the selection, as last updated.</summary>
	public class SmartTagContext {
		public TextView TextView { get; private set; }
		public DevExpress.SolriNex.StructuralParser.SourcePoint CaretPosition { get; private set; }
		public DevExpress.SolriNex.StructuralParser.SourceRange SelectionRange { get; private set; }
		public void Clear() {
			TextView = null;
			CaretPosition = DevExpress.SolriNex.StructuralParser.SourcePoint.Empty;
			SelectionRange = DevExpress.SolriNex.StructuralParser.SourceRange.Empty;
		}
		/// <summary>From the active view: its caret and selection.</summary>
		public void Update() {
			TextView view = SolriNex.Documents.ActiveTextView;
			if (view == null) {
				Clear();
				return;
			}
			Update(view, view.Caret.SourcePoint, view.Selection.LogicalRange);
		}
		public void Update(TextView textView, DevExpress.SolriNex.StructuralParser.SourcePoint caretPosition, DevExpress.SolriNex.StructuralParser.SourceRange selectionRange) {
			TextView = textView ?? SolriNex.Documents.ActiveTextView;
			CaretPosition = caretPosition;
			SelectionRange = selectionRange;
		}
	}
	/// <summary>The providers of smart-tag managers, by manager type.</summary>
	public class SmartTagManagerRegistry {
		readonly Dictionary<string, ISmartTagManagerProvider> _Providers = new Dictionary<string, ISmartTagManagerProvider>();
		public void Register(string type, ISmartTagManagerProvider provider) {
			_Providers[type] = provider;
		}
		public ISmartTagManager CreateManager(string type) {
			ISmartTagManagerProvider provider;
			return type != null && _Providers.TryGetValue(type, out provider) ? provider.CreateManager() : null;
		}
	}
	/// <summary>A bitmap with the colour that stands for transparent in it, and the mask that colour gives.</summary>
	public class TransparentBitmap {
		public TransparentBitmap(System.Drawing.Bitmap bitmap) {
			Bitmap = bitmap;
		}
		public TransparentBitmap(System.Drawing.Color transparentColor) {
			TransparentColor = transparentColor;
		}
		public TransparentBitmap(System.Drawing.Bitmap bitmap, System.Drawing.Color transparentColor) {
			Bitmap = bitmap;
			TransparentColor = transparentColor;
		}
		public System.Drawing.Bitmap Bitmap { get; set; }
		public System.Drawing.Color TransparentColor { get; set; }
		public bool IsEmptyBitmap { get { return Bitmap == null || Bitmap.Width == 0 || Bitmap.Height == 0; } }
		/// <summary>A button face: 16x16 at most.</summary>
		public bool IsValidBitmap { get { return !IsEmptyBitmap && Bitmap.Width <= 16 && Bitmap.Height <= 16; } }
		/// <summary>White where the bitmap has the transparent colour, black elsewhere; none without a transparent colour.</summary>
		public System.Drawing.Bitmap MaskBitmap {
			get {
				if (IsEmptyBitmap || TransparentColor.IsEmpty)
					return null;
				System.Drawing.Bitmap mask = new System.Drawing.Bitmap(Bitmap.Width, Bitmap.Height);
				for (int x = 0; x < Bitmap.Width; x++)
					for (int y = 0; y < Bitmap.Height; y++)
						mask.SetPixel(x, y, Bitmap.GetPixel(x, y).ToArgb() == TransparentColor.ToArgb() ? System.Drawing.Color.White : System.Drawing.Color.Black);
				return mask;
			}
		}
	}
	public static class TransparentBitmapHelper {
		/// <summary>The image of the index in the shared 16x16 images; none for an index outside them.</summary>
		public static TransparentBitmap GetAnyBitmap16x16(int imageIndex) {
			return GetAnyBitmap16x16(imageIndex, null);
		}
		/// <summary>The image of the index in the shared 16x16 images, else the bitmap given.</summary>
		public static TransparentBitmap GetAnyBitmap16x16(int imageIndex, TransparentBitmap bitmap) {
			System.Windows.Forms.ImageList images = DevExpress.SolriNex.StructuralParser.SharedImages.Images16x16;
			if (imageIndex >= 0 && imageIndex < images.Images.Count)
				return new TransparentBitmap((System.Drawing.Bitmap)images.Images[imageIndex]);
			return bitmap;
		}
	}
	public class HintSurface {
	}
	public abstract class VSSettings {
		protected abstract string Category { get; }
		protected abstract string Page { get; }
		EnvDTE.Properties GetProperties() {
			return SolriNex.ApplicationObject.get_Properties(Category, Page);
		}
		/// <summary>The value of a property of this Tools/Options page (DTE.Properties).</summary>
		protected object GetPropertyValue(string name) {
			return GetProperties().Item(name).Value;
		}
		protected void SetPropertyValue(string name, object value) {
			GetProperties().Item(name).Value = value;
		}
	}

	public enum CodeDifferenceType { Any, Added, Deleted, Modified, Moved }
	/// <summary>A difference between two parses of a file: what changed, the element it concerns and (when modified) the new element.</summary>
	public class CodeDifference {
		public CodeDifference(CodeDifferenceType difference, DevExpress.SolriNex.StructuralParser.IElement element, DevExpress.SolriNex.StructuralParser.IElement newElement) {
			Difference = difference;
			Element = element;
			NewElement = newElement;
		}
		public CodeDifferenceType Difference { get; private set; }
		public DevExpress.SolriNex.StructuralParser.IElement Element { get; private set; }
		public DevExpress.SolriNex.StructuralParser.IElement NewElement { get; private set; }
	}
	public class ProductModule {
	}
}

namespace DevExpress.ZenmeRix.Achievements {
	/// <summary>One entry of the achievements' Categories file: an "item" element holding its name and its image (PNG bytes, base64).</summary>
	public class CategoryInfo : IReadWriteItem {
		public CategoryInfo() { }
		public CategoryInfo(string name, byte[] image) {
			Name = name;
			Image = image;
		}
		public string Name { get; set; }
		public byte[] Image { get; set; }
		public void Write(System.Xml.XmlWriter writer) {
			writer.WriteStartElement("item");
			ReadWriteUtils.WriteValue(writer, "Name", Name);
			ReadWriteUtils.WriteValue(writer, "Image", Image == null ? string.Empty : System.Convert.ToBase64String(Image));
			writer.WriteEndElement();
		}
		/// <summary>Moves to the next item; false at the end of the file.</summary>
		public bool Read(System.Xml.XmlReader reader) {
			System.Xml.XmlTextReader textReader = (System.Xml.XmlTextReader)reader;
			string value;
			if (!ReadWriteUtils.SkipAndReadValue(textReader, "Name", out value))
				return false;
			Name = value;
			textReader.MoveToContent();
			string image = ReadWriteUtils.ReadValue<string>(textReader, "Image");
			Image = string.IsNullOrEmpty(image) ? null : System.Convert.FromBase64String(image);
			return true;
		}
	}
	/// <summary>One entry of the achievements' CriteriaInfo file: an "item" element holding its values.</summary>
	public class CriteriaInfo : IReadWriteItem {
		public string Name { get; set; }
		public string Category { get; set; }
		public string Description { get; set; }
		public void Write(System.Xml.XmlWriter writer) {
			writer.WriteStartElement("item");
			ReadWriteUtils.WriteValue(writer, "Name", Name);
			ReadWriteUtils.WriteValue(writer, "Category", Category);
			ReadWriteUtils.WriteValue(writer, "Description", Description);
			writer.WriteEndElement();
		}
		/// <summary>Moves to the next item; false at the end of the file.</summary>
		public bool Read(System.Xml.XmlReader reader) {
			System.Xml.XmlTextReader textReader = (System.Xml.XmlTextReader)reader;
			string value;
			if (!ReadWriteUtils.SkipAndReadValue(textReader, "Name", out value))
				return false;
			Name = value;
			textReader.MoveToContent();
			Category = ReadWriteUtils.ReadValue<string>(textReader, "Category");
			Description = ReadWriteUtils.ReadValue<string>(textReader, "Description");
			return true;
		}
	}
	/// <summary>One entry of the achievements' Levels file: a level's name and its image, as a category's.</summary>
	public class LevelInfo : CategoryInfo {
		public LevelInfo() { }
		public LevelInfo(string name, byte[] image) : base(name, image) { }
	}
	/// <summary>A stop of an achievement badge's gradient: its offset and colour (ARGB).</summary>
	public class GradientStopInfo {
		public GradientStopInfo(double offset, int color) {
			Offset = offset;
			Color = color;
		}
		public double Offset { get; private set; }
		public int Color { get; private set; }
	}
	/// <summary>How an achievement's badge is drawn: the hue of its colours and its gradient brush.</summary>
	public class AchievementInfo {
		public int Hue { get; set; }
		public bool BrushIsRadial { get; set; }
		public PointInfo GradientOrigin { get; set; }
		public IList<GradientStopInfo> GradientStops { get; set; }
	}
}

namespace DevExpress.SolriNex.Core.Testing {
}

namespace DevExpress.SolriNex.Common {
	/// <summary>A class that releases its resources once, on Dispose or when collected.</summary>
	public abstract class DisposableObject : System.IDisposable {
		bool _IsDisposed;
		bool _IsDisposing;
		~DisposableObject() {
			Dispose(false);
		}
		public void Dispose() {
			if (_IsDisposed || _IsDisposing)
				return;
			_IsDisposing = true;
			try {
				Dispose(true);
			}
			finally {
				_IsDisposing = false;
			}
			_IsDisposed = true;
			GC.SuppressFinalize(this);
		}
		protected virtual void Dispose(bool disposing) {
		}
		public bool IsDisposed { get { return _IsDisposed; } }
		public bool IsDisposing { get { return _IsDisposing; } }
	}
}

namespace DevExpress.SolriNex.Interop.OLE.Helpers {
	/// <summary>One step of the host's undo stack: it is done once and can be reversed.</summary>
	public abstract class UndoUnit {
		protected abstract void Execute();
		protected abstract UndoUnit ReverseUnit();
		protected abstract string Description { get; }
		/// <summary>Does the step and gives the step that reverses it.</summary>
		public UndoUnit Do() {
			Execute();
			return ReverseUnit();
		}
		public string Text { get { return Description; } }
	}
}


namespace DevExpress.SolriNex.Core {
	/// <summary>Edits a text property in a multi-line box of the property grid (the core's own, before EnvDTE's of that name).</summary>
	public class TextEditor : System.Drawing.Design.UITypeEditor {
		readonly System.ComponentModel.Design.MultilineStringEditor _Editor = new System.ComponentModel.Design.MultilineStringEditor();
		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
			return _Editor.GetEditStyle(context);
		}
		public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
			return _Editor.EditValue(context, provider, value);
		}
	}
}
