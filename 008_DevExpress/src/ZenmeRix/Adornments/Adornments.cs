// The add-in's adornment framework: marks drawn over the editor's text on the platform drawing API. Adornments
// bound to text (frames and their geometry), the holders of a view's adornments by layer, the decorators that
// make a document's adornments and the host that puts them into the document's views, the engine contracts
// (adornments, margins) and the marks the previews draw.
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Adornments {
	/// <summary>Where a frame lies in its view: the character cells of its ends and a point in each.</summary>
	public class ElementFrameGeometry {
		public static ElementFrameGeometry Zero { get { return new ElementFrameGeometry(Point.Zero, Rect.Zero, Point.Zero, Rect.Zero); } }
		public ElementFrameGeometry(Point start, Rect startRect, Point end, Rect endRect) {
			Start = start;
			StartRect = startRect;
			End = end;
			EndRect = endRect;
		}
		public Point Start { get; private set; }
		public Rect StartRect { get; private set; }
		public Point End { get; private set; }
		public Rect EndRect { get; private set; }
		/// <summary>Added to every point: where the view's text area lies in what the geometry is drawn on.</summary>
		public Point Offset { get; set; }
		public Point Location { get { return new Point(Start.X + Offset.X, Start.Y + Offset.Y); } }
		/// <summary>The rectangle that holds both end cells.</summary>
		public Rect Bounds { get { return StartRect.Combine(EndRect).Offset(Offset); } }
		public bool IsZero { get { return Start.IsZero && End.IsZero && StartRect == Rect.Zero && EndRect == Rect.Zero; } }
	}

	/// <summary>Binds an adornment to something in a view (text, points) and tells where it lies now.</summary>
	public interface IElementFrame {
		ElementFrameGeometry CalculateGeometry();
		IElementFrame GetBaseFrame();
		void CleanUp();
	}
	public interface IViewElementFrame : IElementFrame {
		TextView TextView { get; }
	}
	public interface IElementFrameWithRange : IViewElementFrame {
		SourceRange Range { get; }
		/// <summary>False when the adornment is drawn whether or not its range is in sight.</summary>
		bool NeedChecksInView { get; set; }
	}
	/// <summary>Makes the frames of a drawing back-end.</summary>
	public abstract class BindingManager {
		public abstract IElementFrame CreateRangeBinding(TextView view, SourceRange range);
		public abstract IElementFrame CreateDocPointBinding(TextView view, DocPoint start, DocPoint end);
		public abstract IElementFrame CreateEditPointBinding(TextView view, EditPoint start, EditPoint end);
		public abstract IElementFrame CreatePointBinding(TextView view, Point point, bool isScreenPoint);
		public abstract IElementFrame CreateBlockPointsBinding(TextView view, SourcePoint startPoint, SourcePoint endPoint);
	}
	/// <summary>Makes a back-end's adornments.</summary>
	public class AdornmentFactory {
	}
	/// <summary>The drawing back-end of adornments (the GDI or the WPF editor's).</summary>
	public interface IAdornmentsEngine {
		void Clear();
		void Update();
		void Update(IAdornmentsHolder holder);
		object GetSelectedTextBackgroundColor(TextView view);
		AdornmentFactory AdornmentFactory { get; }
		BindingManager BindingManager { get; }
	}
	/// <summary>An adornment of one view, bound to it by its frame and drawn in its layer.</summary>
	public abstract class TextViewAdornment {
		public const string DefaultLayerName = "CR_Editor";
		readonly string _Feature;
		IElementFrame _Binding;
		protected TextViewAdornment(string feature, IElementFrame binding) {
			_Feature = feature;
			_Binding = binding;
		}
		public string Feature { get { return _Feature; } }
		public IElementFrame Binding { get { return _Binding; } }
		/// <summary>The layer of the view it is drawn in.</summary>
		public virtual string LayerName { get { return DefaultLayerName; } }
		/// <summary>The decorator or document adornment it was made for.</summary>
		public object Owner { get; set; }
		public TextView TextView {
			get {
				IViewElementFrame frame = _Binding as IViewElementFrame;
				return frame == null ? null : frame.TextView;
			}
		}
		public ElementFrameGeometry CalculateGeometry() {
			return _Binding == null ? ElementFrameGeometry.Zero : (_Binding.CalculateGeometry() ?? ElementFrameGeometry.Zero);
		}
		/// <summary>Called when its visual has left the view; the frame lets go of the view.</summary>
		public virtual void OnRemoveVisual() {
			if (_Binding != null)
				_Binding.CleanUp();
		}
		/// <summary>Called when the view's selection changed, for adornments drawn with the selection's colour.</summary>
		public virtual void UpdateSelection(TextView view) {
		}
	}
	/// <summary>An adornment that draws itself on a drawing surface, at the place its frame gives.</summary>
	public abstract class VisualObjectAdornment : TextViewAdornment, IVisualObject {
		protected VisualObjectAdornment(string feature, IElementFrame binding) : base(feature, binding) {
		}
		/// <summary>Draws at the frame's place (the surface's origin is the view's).</summary>
		public abstract void Render(IDrawingSurface surface);
		public Size GetSize() {
			return CalculateGeometry().Bounds.Size;
		}
		public virtual bool IsOutsideViewBounds() {
			return false;
		}
		public virtual void SetClipRegions(IClipRegionValidator validator) {
		}
	}

	/// <summary>The adornments of one layer of a view; it tells what is added and removed.</summary>
	public interface IAdornmentsHolder {
		IEnumerable<TextViewAdornment> GetAllAdornments();
		event EventHandler<NamedDataDictionaryChangedEventArgs<TextViewAdornment>> Changed;
		void UpdateSelection(TextView view);
	}
	public class AdornmentsHolder : IAdornmentsHolder {
		readonly string _Name;
		readonly List<TextViewAdornment> _Adornments = new List<TextViewAdornment>();
		public AdornmentsHolder(string name) {
			_Name = name;
		}
		public string Name { get { return _Name; } }
		public int Count { get { return _Adornments.Count; } }
		public IEnumerable<TextViewAdornment> GetAllAdornments() {
			return _Adornments.ToArray();
		}
		public event EventHandler<NamedDataDictionaryChangedEventArgs<TextViewAdornment>> Changed;
		void OnChanged(NamedDataDictionaryChangedEventArgs<TextViewAdornment> args) {
			if (Changed != null)
				Changed(this, args);
		}
		public void Add(TextViewAdornment adornment) {
			if (adornment == null || _Adornments.Contains(adornment))
				return;
			_Adornments.Add(adornment);
			NamedDataDictionaryChangedEventArgs<TextViewAdornment> args = new NamedDataDictionaryChangedEventArgs<TextViewAdornment>();
			args.AddAdornment(adornment);
			OnChanged(args);
		}
		public void Remove(TextViewAdornment adornment) {
			if (!_Adornments.Remove(adornment))
				return;
			NamedDataDictionaryChangedEventArgs<TextViewAdornment> args = new NamedDataDictionaryChangedEventArgs<TextViewAdornment>();
			args.RemoveAdornment(adornment);
			OnChanged(args);
		}
		public void Clear() {
			NamedDataDictionaryChangedEventArgs<TextViewAdornment> args = new NamedDataDictionaryChangedEventArgs<TextViewAdornment>();
			foreach (TextViewAdornment adornment in _Adornments)
				args.RemoveAdornment(adornment);
			_Adornments.Clear();
			OnChanged(args);
		}
		public void UpdateSelection(TextView view) {
			foreach (TextViewAdornment adornment in _Adornments.ToArray())
				adornment.UpdateSelection(view);
		}
	}
	/// <summary>The adornments of a view, one holder a layer.</summary>
	public class AdornmentsHost {
		readonly TextView _TextView;
		readonly Dictionary<string, AdornmentsHolder> _Holders = new Dictionary<string, AdornmentsHolder>();
		public AdornmentsHost(TextView view) {
			_TextView = view;
		}
		public TextView TextView { get { return _TextView; } }
		/// <summary>The holder of the layer (made when first asked for).</summary>
		public IAdornmentsHolder FindHolder(string name) {
			return GetHolder(name);
		}
		AdornmentsHolder GetHolder(string name) {
			AdornmentsHolder holder;
			if (!_Holders.TryGetValue(name ?? string.Empty, out holder)) {
				holder = new AdornmentsHolder(name ?? string.Empty);
				_Holders[holder.Name] = holder;
			}
			return holder;
		}
		public void Add(TextViewAdornment adornment) {
			if (adornment != null)
				GetHolder(adornment.LayerName).Add(adornment);
		}
		public void Remove(TextViewAdornment adornment) {
			if (adornment != null)
				GetHolder(adornment.LayerName).Remove(adornment);
		}
		public IEnumerable<AdornmentsHolder> Holders { get { return new List<AdornmentsHolder>(_Holders.Values); } }
		public IEnumerable<TextViewAdornment> GetAllAdornments() {
			List<TextViewAdornment> result = new List<TextViewAdornment>();
			foreach (AdornmentsHolder holder in _Holders.Values)
				result.AddRange(holder.GetAllAdornments());
			return result;
		}
		public void Clear() {
			foreach (AdornmentsHolder holder in _Holders.Values)
				holder.Clear();
		}
	}

	/// <summary>The adornments a decorator made for a document.</summary>
	public class AdornmentSet : List<ITextViewAdornment> {
		public AdornmentSet() {
		}
		public AdornmentSet(IEnumerable<ITextViewAdornment> adornments) : base(adornments) {
		}
		public void CombineWith(AdornmentSet adornments) {
			if (adornments != null)
				AddRange(adornments);
		}
	}

	/// <summary>Makes a document's adornments: from its elements, its issues, or what plug-ins add to the editor.</summary>
	public abstract class AdornmentDecorator {
		readonly DocumentAdornmentsHost _Host;
		int _UpdateCount;
		protected AdornmentDecorator(DocumentAdornmentsHost host) {
			_Host = host;
		}
		public DocumentAdornmentsHost Host { get { return _Host; } }
		protected bool IsUpdating { get { return _UpdateCount > 0; } }
		protected void BeginUpdate() {
			_UpdateCount++;
		}
		protected void EndUpdate() {
			if (_UpdateCount > 0)
				_UpdateCount--;
		}
		/// <summary>Called when the decorator joins its host: hooks what it listens to.</summary>
		protected virtual void SetUp() {
		}
		/// <summary>Called when it leaves: the reverse of SetUp.</summary>
		protected virtual void TearDown() {
		}
		internal void Attach() {
			SetUp();
		}
		internal void Detach() {
			TearDown();
			RemoveDecoratorAdornments();
		}
		/// <summary>The adornments the decorator adds now.</summary>
		protected abstract AdornmentSet CalculateAdornments();
		protected void SetOwner(AdornmentSet adornments) {
			_Host.SetOwner(adornments, this);
		}
		/// <summary>Adds what the decorator finds now to the document's views.</summary>
		protected void Update() {
			AdornmentSet adornments = CalculateAdornments();
			if (adornments == null || adornments.Count == 0)
				return;
			SetOwner(adornments);
			_Host.AddAdornments(adornments);
		}
		public virtual void UpdateAdornments() {
			if (IsUpdating)
				return;
			BeginUpdate();
			try {
				RemoveDecoratorAdornments();
				Update();
			}
			finally {
				EndUpdate();
			}
		}
		public virtual void UpdateAdornments(SourceRange range) {
			UpdateAdornments();
		}
		public virtual void RemoveDecoratorAdornments() {
			_Host.RemoveAdornments(this);
		}
		/// <summary>Adds what the decorator finds for the view.</summary>
		public virtual void DecorateView(TextView view) {
			UpdateAdornments();
		}
		/// <summary>Takes the decorator's adornments out, so that the next pass makes them anew.</summary>
		public virtual void Invalidate() {
			RemoveDecoratorAdornments();
		}
	}
	public delegate AdornmentDecorator AdornmentDecoratorCreator(DocumentAdornmentsHost host);

	/// <summary>The adornments of a document: its decorators and the adornments they put into its views.</summary>
	public class DocumentAdornmentsHost {
		readonly TextDocument _Document;
		readonly List<AdornmentDecorator> _Decorators = new List<AdornmentDecorator>();
		readonly Dictionary<ITextViewAdornment, object> _Owners = new Dictionary<ITextViewAdornment, object>();
		readonly Dictionary<ITextViewAdornment, List<TextViewAdornment>> _ViewAdornments = new Dictionary<ITextViewAdornment, List<TextViewAdornment>>();
		bool _DecoratorsCreated;
		public DocumentAdornmentsHost(TextDocument document) {
			_Document = document;
		}
		public TextDocument Document { get { return _Document; } }
		public AdornmentDecorator[] Decorators {
			get {
				CreateDecorators();
				return _Decorators.ToArray();
			}
		}
		void CreateDecorators() {
			if (_DecoratorsCreated)
				return;
			_DecoratorsCreated = true;
			foreach (AdornmentDecoratorCreator creator in DevExpress.SolriNex.Core.SolriNex.Adornments.DecoratorCreators) {
				AdornmentDecorator decorator = creator(this);
				if (decorator == null)
					continue;
				_Decorators.Add(decorator);
				decorator.Attach();
			}
		}
		internal void SetOwner(AdornmentSet adornments, object owner) {
			foreach (ITextViewAdornment adornment in adornments)
				if (adornment != null)
					_Owners[adornment] = owner;
		}
		/// <summary>Puts each adornment into every view of the document that can carry it.</summary>
		public void AddAdornments(AdornmentSet adornments) {
			if (adornments == null)
				return;
			foreach (ITextViewAdornment adornment in adornments) {
				if (adornment == null || _ViewAdornments.ContainsKey(adornment))
					continue;
				List<TextViewAdornment> inViews = new List<TextViewAdornment>();
				foreach (TextView view in _Document.GetTextViews(false)) {
					if (!view.CanBeDecorated)
						continue;
					TextViewAdornment viewAdornment = adornment.CreateTextViewAdornment(view);
					if (viewAdornment == null)
						continue;
					viewAdornment.Owner = adornment;
					inViews.Add(viewAdornment);
					view.GetAdornmentsHost().Add(viewAdornment);
				}
				_ViewAdornments[adornment] = inViews;
			}
		}
		public void RemoveAdornments(IEnumerable<ITextViewAdornment> adornments) {
			if (adornments == null)
				return;
			foreach (ITextViewAdornment adornment in new List<ITextViewAdornment>(adornments)) {
				List<TextViewAdornment> inViews;
				if (adornment == null || !_ViewAdornments.TryGetValue(adornment, out inViews))
					continue;
				foreach (TextViewAdornment viewAdornment in inViews) {
					AdornmentsHost host = viewAdornment.TextView == null ? null : viewAdornment.TextView.GetAdornmentsHost();
					if (host != null)
						host.Remove(viewAdornment);
				}
				_ViewAdornments.Remove(adornment);
				_Owners.Remove(adornment);
			}
		}
		/// <summary>Takes out the adornments the decorator made.</summary>
		public void RemoveAdornments(AdornmentDecorator decorator) {
			List<ITextViewAdornment> owned = new List<ITextViewAdornment>();
			foreach (KeyValuePair<ITextViewAdornment, object> pair in _Owners)
				if (pair.Value == decorator)
					owned.Add(pair.Key);
			RemoveAdornments(owned);
		}
		public void ProcessDecoratorsForView(TextView view) {
			foreach (AdornmentDecorator decorator in Decorators)
				decorator.DecorateView(view);
		}
		public void UpdateAdornments() {
			foreach (AdornmentDecorator decorator in Decorators)
				decorator.UpdateAdornments();
		}
		/// <summary>Lets the decorators go (when the engine changes or the document closes).</summary>
		public void Clear() {
			foreach (AdornmentDecorator decorator in _Decorators)
				decorator.Detach();
			_Decorators.Clear();
			_DecoratorsCreated = false;
		}
	}

	/// <summary>Decorates the code issues in sight with what the issue decorators (plug-ins) give.</summary>
	public class CodeIssueAdornmentDecorator : AdornmentDecorator {
		public CodeIssueAdornmentDecorator(DocumentAdornmentsHost host) : base(host) {
		}
		protected override AdornmentSet CalculateAdornments() {
			AdornmentSet result = new AdornmentSet();
			foreach (TextView view in Host.Document.GetTextViews(false))
				foreach (CodeIssue issue in DevExpress.SolriNex.Core.SolriNex.Issues.GetIssuesInView(view))
					result.CombineWith(DevExpress.SolriNex.Core.SolriNex.Adornments.DecorateCodeIssue(Host.Document, issue));
			return result;
		}
	}
	/// <summary>Decorates the editor with what the editor decorators (plug-ins) give for the document.</summary>
	public class EditorAdornmentDecorator : AdornmentDecorator {
		public EditorAdornmentDecorator(DocumentAdornmentsHost host) : base(host) {
		}
		protected override AdornmentSet CalculateAdornments() {
			return DevExpress.SolriNex.Core.SolriNex.Adornments.DecorateEditor(Host.Document);
		}
	}
}

namespace DevExpress.ZenmeRix.Margins {
	using DevExpress.SolriNex.Core;
	/// <summary>A part of a margin the margins engine adds beside a view's text.</summary>
	public interface IComplexMarginPart {
		System.Drawing.Point ToScreenPoint(System.Drawing.Point point);
		System.Drawing.Point ToClientPoint(System.Drawing.Point point);
		object Visual { get; }
		System.Drawing.Size Size { get; }
	}
	public interface IMarginsEngine {
		IComplexMarginPart AddLeftMargin(TextView view);
		IComplexMarginPart AddRightMargin(TextView view);
		IComplexMarginPart AddBottomMargin(TextView view);
		IComplexMarginPart AddTopMargin(TextView view, int size);
		void RemoveLeftMargin(TextView view);
		void RemoveRightMargin(TextView view);
		void RemoveBottomMargin(TextView view);
		void RemoveTopMargin(TextView view);
		bool HasLeftMargin(TextView view);
		bool HasRightMargin(TextView view);
		bool HasBottomMargin(TextView view);
		bool HasTopMargin(TextView view);
	}

}

namespace DevExpress.SolriNex.Core {
	using DevExpress.ZenmeRix.Adornments;
	/// <summary>An adornment of a document: it makes an adornment of each view that shows the document.</summary>
	public interface ITextViewAdornment {
		TextViewAdornment CreateTextViewAdornment(TextView view);
	}
}

namespace DevExpress.SolriNex.Core.Adornments.Bindings {
	using DevExpress.ZenmeRix.Adornments;
	/// <summary>Binds to a block of text from one point to another: each end's cell, the block's corners.</summary>
	public class BlockPointsBinding : IElementFrameWithRange {
		TextView _View;
		SourcePoint _StartPoint;
		SourcePoint _EndPoint;
		public BlockPointsBinding(TextView view, SourcePoint startPoint, SourcePoint endPoint) {
			_View = view;
			_StartPoint = startPoint;
			_EndPoint = endPoint;
			NeedChecksInView = true;
		}
		public TextView TextView { get { return _View; } }
		public SourceRange Range { get { return new SourceRange(_StartPoint, _EndPoint); } }
		public bool NeedChecksInView { get; set; }
		/// <summary>From the start cell's top left to the end cell's bottom left.</summary>
		public ElementFrameGeometry CalculateGeometry() {
			if (_View == null)
				return ElementFrameGeometry.Zero;
			return _View.CalculateGeometry(Range, Point.Zero, new Point(0, 1));
		}
		public IElementFrame GetBaseFrame() {
			return null;
		}
		public void CleanUp() {
			_View = null;
		}
	}
}
