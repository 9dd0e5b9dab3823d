/*
 * Builds per-file duplicate-code cache data. Each source file that passes the build-action and
 * designer checks has its type elements taken from the project's source model and normalized. The
 * method elements from that file are then collected into a FileDuplicateCodeCache.
 * BeginCacheUpdateOperation creates the normalizer with a caching resolver provider and starts
 * resolving. The returned state carries the normalizer, resolver and settings through the
 * BuildData calls, and EndCacheUpdateOperation ends resolving. Files that are skipped yield null,
 * and list results drop them.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	/// <summary>
	/// Holds what one cache update operation shares between BuildData calls, from
	/// BeginCacheUpdateOperation until EndCacheUpdateOperation.
	/// </summary>
	public class DuplicateCodeCacheDataBuilderState {
		private DuplicateCodeCacheDataBuilder _Builder;
		private SourceTreeNormalizer _Normalizer;
		private ISourceTreeResolver _Resolver;
		private IDuplicateCodeSettingsProvider _SettingsProvider;

		public DuplicateCodeCacheDataBuilderState() {
		}

		/// <summary>
		/// Ends resolving on the resolver started in BeginCacheUpdateOperation, and does nothing
		/// when the normalizer supplied no resolver.
		/// </summary>
		public void EndCacheUpdateOperation() {
			ISourceTreeResolver resolver = Resolver;
			if (resolver != null) {
				resolver.EndResolve();
			}
		}

		public DuplicateCodeCacheDataBuilder Builder {
			get { return _Builder; }
			set { _Builder = value; }
		}

		public SourceTreeNormalizer Normalizer {
			get { return _Normalizer; }
			set { _Normalizer = value; }
		}

		public ISourceTreeResolver Resolver {
			get { return _Resolver; }
			set { _Resolver = value; }
		}

		public IDuplicateCodeSettingsProvider SettingsProvider {
			get { return _SettingsProvider; }
			set { _SettingsProvider = value; }
		}
	}

	public class DuplicateCodeCacheDataBuilder {
		/// <summary>
		/// Returns null when the file has no project or when the project's SourceModel is not a
		/// ProjectSourceModelCache.
		/// </summary>
		private static ProjectSourceModelCache GetSourceModelCache(SourceFile file) {
			if (file == null || file.Project == null)
				return null;
			IProjectElement project = file.Project;
			return project.SourceModel as ProjectSourceModelCache;
		}

		/// <summary>
		/// Walks the tree depth first and yields each method element without descending into it,
		/// while every other element is searched recursively. A method named InitializeComponent
		/// fails the test and lands in the else branch, so it is not yielded but its children are
		/// still searched.
		/// </summary>
		private static IEnumerable<IElement> GetAllMethods(IElement node) {
			foreach (IElement element in node.AllChildren) {
				if (element is IMethodElement && element.Name != "InitializeComponent"){
                    yield return element;
                }else{
                    IEnumerable<IElement> members = GetAllMethods(element);
                    foreach (IElement member in members)
                        yield return member;
                }
			}
		}

		/// <summary>
		/// Keeps only methods whose FirstFile is this file, so methods under the same normalized
		/// element that come from another file are excluded.
		/// </summary>
		private static IElementCollection GetCodeBlocks(IElement normalizedElement, SourceFile file) {
			if (normalizedElement == null)
				return null;
			IElementCollection result = new IElementCollection();
			IEnumerable<IElement> en = GetAllMethods(normalizedElement);
			foreach (var item in en) {
				if (item != null && item.FirstFile == file)
					result.Add(item);
			}
			return result;
		}

		/// <summary>
		/// Only files loaded with the Build action that are not recognized as designer files take
		/// part in the search.
		/// </summary>
		private static bool NeedDuplicateCodeSearchInFile(SourceFile file) {
			if (file == null)
				return false;
			if (file.LoadBuildAction != SourceFileBuildAction.Build)
				return false;
			if (SourceModelUtils.IsDesignerFile(file))
				return false;

			return true;
		}

		/// <summary>
		/// Returns null for skipped files or when no project source model cache exists. Otherwise
		/// it collects the blocks of every type element in the file, after normalization, into one
		/// new cache.
		/// </summary>
		private static FileDuplicateCodeCache BuildData(IDuplicateCodeSettingsProvider settingsProvider, SourceTreeNormalizer normalizer, SourceFile file) {
			if (!NeedDuplicateCodeSearchInFile(file))
				return null;

			ProjectSourceModelCache model = GetSourceModelCache(file);
			if (model == null)
				return null;

			FileDuplicateCodeCache data = new FileDuplicateCodeCache(settingsProvider);
			data.File = file.GetSourceFileProxy();
			data.FileName = file.Name;

			IElementCollection allBlocks = new IElementCollection();

			// Type-filtered elements of this file, each translated by the shared normalizer before
			// its methods are extracted.
			IEnumerable<IElement> files = model.GetFileEnumerator(file.Name, ElementFilters.Type);
			foreach(IElement item in files) {
				IElement normalizedElement = normalizer.Translate(item);
				IElementCollection blocks = GetCodeBlocks(normalizedElement, file);
				if (blocks != null)
					allBlocks.AddRange(blocks);
			}
			data.SetNormalizedBlocks(allBlocks);
			return data;
		}

		/// <summary>
		/// Must be paired with EndCacheUpdateOperation so that the resolver started here gets its
		/// EndResolve call.
		/// </summary>
		public static DuplicateCodeCacheDataBuilderState BeginCacheUpdateOperation(IDuplicateCodeSettingsProvider settingsProvider) {
			DuplicateCodeCacheDataBuilder builder = new DuplicateCodeCacheDataBuilder();

			var rulesProvider = new BlockNormalizationRulesProvider();
			SourceTreeNormalizer normalizer = new SourceTreeNormalizer(rulesProvider);

			CachingNormalizationResolverProvider nrProvider = new CachingNormalizationResolverProvider();
			normalizer.SetNormalizationResolverProvider(nrProvider);

			ISourceTreeResolver resolver = normalizer.RequestResolver();
			if (resolver != null)
				resolver.BeginResolve();
			return new DuplicateCodeCacheDataBuilderState() {
				SettingsProvider = settingsProvider, Builder = builder, Normalizer = normalizer, Resolver = resolver
			};
		}

		public static void EndCacheUpdateOperation(DuplicateCodeCacheDataBuilderState state) {
			if (state == null)
				return;
			state.EndCacheUpdateOperation();
		}

		/// <summary>
		/// Uses only the state's normalizer and settings provider, and returns null when either
		/// argument is null.
		/// </summary>
		public FileDuplicateCodeCache BuildData(DuplicateCodeCacheDataBuilderState state, SourceFile file) {
			if (state == null || file == null)
				return null;
			SourceTreeNormalizer normalizer = state.Normalizer;
			return BuildData(state.SettingsProvider, normalizer, file);
		}

		/// <summary>
		/// Files that produce null data are left out, so the result can be shorter than the input.
		/// A null input returns null rather than an empty list.
		/// </summary>
		public IEnumerable<FileDuplicateCodeCache> BuildData(DuplicateCodeCacheDataBuilderState state, IEnumerable<SourceFile> files) {
			if (state == null || files == null)
				return null;

			List<FileDuplicateCodeCache> list = new List<FileDuplicateCodeCache>();
			foreach (SourceFile file in files) {
				FileDuplicateCodeCache data = BuildData(state, file);
				if (data != null)
					list.Add(data);
			}
			return list;
		}

		/// <summary>
		/// Runs a whole operation. The inner call fills a List completely before returning, so all
		/// building finishes before the finally block ends resolving, and EndResolve still runs if
		/// building throws.
		/// </summary>
		public IEnumerable<FileDuplicateCodeCache> BuildData(IEnumerable<SourceFile> files) {
			if (files == null)
				return null;

			IDuplicateCodeSettingsProvider settingsProvider = DuplicateCodeEngine.GetSettingsProvider();

			DuplicateCodeCacheDataBuilderState state = BeginCacheUpdateOperation(settingsProvider);
			try {
				return BuildData(state, files);
			} finally {
				state.EndCacheUpdateOperation();
			}
		}		
	}
}
