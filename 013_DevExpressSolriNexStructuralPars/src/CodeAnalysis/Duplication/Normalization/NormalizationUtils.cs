/*
 * Helpers for normalizing code trees before they are compared for duplication. Element filters
 * pick out parameters and locals, and other helpers detach, replace, swap or reorder child nodes
 * through each parent's IElementModifier. Expressions are inverted or simplified on a converted
 * clone, then turned back into the input's own representation (LanguageElement or LiteElement) by
 * ReduceToCommonType. ParentsTable keeps one ParentLayer per parent element and hands out
 * positional names such as "l0_2", so that locals and parameters can be compared by position
 * instead of by their written names.
 */
using System;
using System.Collections.Generic;
using System.Text;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
	public static class NormalizationUtils {
		/// <summary>
		/// Matches whatever ElementFilters.IsLocal accepts; SkipChildren returns false so the
		/// collector walks every subtree.
		/// </summary>
		class ParamsAndLocalsFilter : IElementFilter {
			public bool Apply(IElement element) {
				return ElementFilters.IsLocal(element);
		  	}
			public bool SkipChildren(IElement element) {
				return false;
			}
		}
		class ParametersFilter : IElementFilter {
			public bool Apply(IElement element) {
				if (element == null)
					return false;
				// A catch statement is rejected even if it implements IParameterElement, so catch
				// clauses never count as parameters.
				if (element.ElementType == LanguageElementType.CatchStatement)
					return false;
				if (element is IParameterElement)
					return true;
				return false;
			}
			public bool SkipChildren(IElement element) {
				return false;
			}
		}
		class LocalsFilter : IElementFilter {
			public bool Apply(IElement element) {
				if (element == null)
					return false;
				// This is the mirror of ParametersFilter. A true parameter is rejected, but a
				// catch statement that implements IParameterElement falls through to IsLocal and
				// can be collected as a local.
				if (element is IParameterElement && element.ElementType != LanguageElementType.CatchStatement)
					return false;
				return ElementFilters.IsLocal(element);
		  	}
			public bool SkipChildren(IElement element) {
				return false;
			}
		}

		private static bool IsCatchExceptionVariable(IBaseVariable variable) {
			if (variable == null)
				return false;
			// Compares references, so it is true only when the variable is the exception variable
			// of the catch statement that directly contains it.
			ICatchStatement catchStatement = variable.Parent as ICatchStatement;
			if (catchStatement == null)
				return false;
			return catchStatement.ExceptionVariable == variable;
		}
		private static Expression CloneExpression(Expression expression, SourceTreeNormalizer normalizer) {
			if (expression == null)
				return null;
			// Without a normalizer a plain Clone is used; otherwise the normalizer performs the
			// copy.
			if (normalizer == null)
				return expression.Clone() as Expression;
			return normalizer.CloneElement(expression) as Expression;
		}
		internal static void SwapElementNodes(IElement first, IElement second) {
			// Both child lists are copied into new collections first, because detaching the
			// children changes CodeChildren while it would still be enumerated.
			IElementCollection firstChildren = new IElementCollection();
			firstChildren.AddRange(first.CodeChildren);

			IElementCollection secondChildren = new IElementCollection();
			secondChildren.AddRange(second.CodeChildren);

			RemoveChildElements(firstChildren);
			RemoveChildElements(secondChildren);

			IElementModifier firstModifier = first as IElementModifier;
			if (firstModifier != null) {
				foreach (IElement element in secondChildren) {
					// Inserting at the current Count appends, so the moved children keep their
					// original order.
					firstModifier.InsertChild(first.CodeChildren.Count, element);
				}
			}

			IElementModifier secondModifier = second as IElementModifier;
			if (secondModifier != null) {
				foreach (IElement element in firstChildren) {
					secondModifier.InsertChild(second.CodeChildren.Count, element);
				}
			}
		}

		/// <summary>
		/// Runs lazily: nothing is filtered until the result is enumerated, and a null input yields
		/// an empty sequence.
		/// </summary>
		public static IEnumerable<IParameterElement> GetParameters(IEnumerable<IBaseVariable> variables) {
			if (variables == null)
				yield break;
			ParametersFilter filter = new ParametersFilter();
			foreach (IBaseVariable var in variables) {
				if (!filter.Apply(var))
					continue;
				yield return var as IParameterElement;
			}
		}
		public static IEnumerable<IBaseVariable> GetParametersAsVariables(IEnumerable<IBaseVariable> variables) {
			if (variables == null)
				yield break;
			ParametersFilter filter = new ParametersFilter();
			foreach (IBaseVariable var in variables) {
				if (!filter.Apply(var))
					continue;
				yield return var;
			}
		}
		/// <summary>
		/// Materializes the lazy sequence so that it can be indexed and enumerated more than once.
		/// </summary>
		public static List<IBaseVariable> GetParametersAsVariablesList(IEnumerable<IBaseVariable> variables) {
			return new List<IBaseVariable>(GetParametersAsVariables(variables));
		}
		public static List<IParameterElement> GetParametersList(IEnumerable<IBaseVariable> variables) {
			return new List<IParameterElement>(GetParameters(variables));
		}
		public static IEnumerable<IElement> GetLocals(IElement element) {
			IElementFilter localsFilter = new LocalsFilter();
			// The collector results are copied into a new List so that callers do not hold the
			// collector's own collection.
			IElementCollection locals = ElementCollector.Collect(element, localsFilter);
			return new List<IElement>(locals);
		}
		public static IEnumerable<IElement> GetParameters(IElement element) {
			IElementFilter parametersFilter = new ParametersFilter();
			IElementCollection parameters = ElementCollector.Collect(element, parametersFilter);
			return new List<IElement>(parameters);
		}
		/// <summary>
		/// Parameters are yielded before locals, and both collections are built only when
		/// enumeration starts.
		/// </summary>
		public static IEnumerable<IElement> GetParamsAndLocals(IElement element) {
			IEnumerable<IElement> parameters = GetParameters(element);
			foreach (IElement param in parameters) {
				yield return param;
			}
			IEnumerable<IElement> locals = GetLocals(element);
			foreach (IElement local in locals) {
				yield return local;
			}
		}
		public static List<T> ConvertToList<T>(System.Collections.IEnumerable items) {
			List<T> result = new List<T>();
			IEnumerable<T> typedItems = ConvertTo<T>(items);
			if (typedItems != null)
				result.AddRange(typedItems);
			return result;
		}
		/// <summary>
		/// Items that are not T are skipped, including nulls, because a null item fails the
		/// is-test.
		/// </summary>
		public static IEnumerable<T> ConvertTo<T>(System.Collections.IEnumerable items) {
			if (items == null) 
				yield break;
			foreach (object item in items) {
				if (item is T)
					yield return (T)item;
			}
		}
		/// <summary>
		/// Looks through any number of parentheses, so both "(!a)" and "((!a))" count as
		/// inversions.
		/// </summary>
		public static bool IsLogicalInversion(IExpression expression) {
			if (expression == null)
				return false;
			ILogicalInversionExpression unaryExpression = expression as ILogicalInversionExpression;
			if (unaryExpression != null)
				return true;
			IParenthesizedExpression parenExpression = expression as IParenthesizedExpression;
			if (parenExpression != null)
				return IsLogicalInversion(parenExpression.Expression);
			return false;
		}
		/// <summary>
		/// Does nothing when the element is null or cannot be modified.
		/// </summary>
		public static void SetName(IElement element, string newName) {
			if (element == null)
				return;
			IElementModifier elementModifier = element as IElementModifier;
			if (elementModifier == null)
				return;
			elementModifier.SetName(newName);
		}
		public static void RemoveChildElements(IEnumerable<IElement> elements) {
			if (elements == null)
				return;
			foreach (IElement element in elements) {
				RemoveChildElement(element);
			}
		}
		/// <summary>
		/// Removal is a replacement with null through the parent's modifier, and nothing happens if
		/// the element has no modifiable parent.
		/// </summary>
		public static void RemoveChildElement(IElement element) {
			ReplaceChildElement(element, null);
		}
		public static void ReplaceChildElement(IElement child, IElement element) {
			if (child == null)
				return;
			IElementModifier parentModifier = child.Parent as IElementModifier;
			if (parentModifier == null)
				return;
			parentModifier.ReplaceChild(child, element);
		}
		static class ElementRange {
			/// <summary>
			/// Orders elements by the start of their logical range, with null sorting before any
			/// element. Elements whose ranges start at the same place compare as equal, whatever
			/// their lengths.
			/// </summary>
			public static readonly System.Comparison<IElement> Comparison = delegate(IElement first, IElement second)  {
				if (first == null && second == null)
					return 0;
				if (first == null)
					return -1;
				if (second == null)
					return 1;

				SourceRange firstRange = NormalizationUtils.GetLogicalRange(first);
				SourceRange secondRange = NormalizationUtils.GetLogicalRange(second);

				if (firstRange.Start > secondRange.Start)
					return 1;
				if (firstRange.Start == secondRange.Start)
					return 0;
				return -1;
			};
		}
		/// <summary>
		/// Strips nested parentheses, so "((a + b))" returns "a + b". After 10000 levels it gives
		/// up and returns null instead of looping on.
		/// </summary>
		public static IExpression GetExpressionInParens(IExpression expr) {
			if (expr == null)
				return null;
			int iterations = 0;
			IExpression result = expr;
			IParenthesizedExpression parenExpr = result as IParenthesizedExpression;
			while (parenExpr != null) {
				result = parenExpr.Expression;
				parenExpr = result as IParenthesizedExpression;
				iterations++;
				if (iterations > 10000)
					return null;
			}
			return result;
		}
		public static IExpression InvertExpression(IExpression expr) {
			return InvertExpression(expr, null);
		}
		/// <summary>
		/// Works on a LanguageElement copy so the input tree is not inverted in place. The clone is
		/// parented like the source before Invert runs, and the result is converted back to the
		/// same representation as expr.
		/// </summary>
		public static IExpression InvertExpression(IExpression expr, SourceTreeNormalizer normalizer) {
			Expression languageElement = ConvertToLanguageElement(expr) as Expression;
			if (languageElement == null)
				return null;
			Expression clonedExpression = CloneExpression(languageElement, normalizer);
			clonedExpression.SetParent(languageElement.Parent);
			Expression inverted = clonedExpression.Invert();
			return ReduceToCommonType(expr, inverted) as IExpression;
		}
		public static bool ContainsOnlyPrimitives(IExpression expr) {
			if (expr == null)
				return false;
			if (expr is IPrimitiveExpression)
				return true;
			// A primitive at the top returns true at once. Otherwise every expression the
			// collector finds in the tree must be primitive, or the method returns false.
			ElementTypeFilter expressionsFilter = new ElementTypeFilter(typeof(IExpression));
			IEnumerable<IElement> list = ElementCollector.Collect(expr, expressionsFilter);
			foreach (IExpression expression in list) {
				if (!(expression is IPrimitiveExpression))
					return false;
			}
			return true;
		}
		public static IExpression SimplifyExpression(IExpression expr) {
			return SimplifyExpression(expr, null);
		}
		public static IExpression SimplifyExpression(IExpression expr, SourceTreeNormalizer normalizer) {
			Expression languageElement = ConvertToLanguageElement(expr) as Expression;
			if (languageElement == null)
				return null;
			Expression clonedExpression = CloneExpression(languageElement, normalizer);
			Expression simplified = clonedExpression.Simplify();
			return ReduceToCommonType(expr, simplified) as IExpression;
		}
		public static IExpression SimplifyAndInvertExpression(IExpression expr) {
			return SimplifyAndInvertExpression(expr, null);
		}
		/// <summary>
		/// Simplification runs first and inversion second, and each step works on its own clone.
		/// </summary>
		public static IExpression SimplifyAndInvertExpression(IExpression expr, SourceTreeNormalizer normalizer) {
			return InvertExpression(SimplifyExpression(expr, normalizer), normalizer);
		}
		/// <summary>
		/// Climbs first's ancestors until one element of the pair is found to parent the other. It
		/// returns null once first has no parent left, meaning there is no shared ancestor.
		/// </summary>
		public static IElement GetCommonParent(IElement first, IElement second) {
			if (first == null || second == null)
				return null;
			if (second.IsParentedBy(first))
				return first;
			if (first.IsParentedBy(second))
				return second;
			return GetCommonParent(first.Parent, second);
		}
		/// <summary>
		/// Folds the pair version over the sequence. An empty sequence gives null, and a single
		/// element gives that element.
		/// </summary>
		public static IElement GetCommonParent(IEnumerable<IElement> elements) {
			IElement commonParent = null;
			foreach (IElement element in elements) {
				if (commonParent == null)
					commonParent = element;
				else
					commonParent = GetCommonParent(commonParent, element);
			}
			return commonParent;
		}
		public static T FirstOrDefault<T>(IEnumerable<T> elements) {
			if (elements != null) {
				foreach (T element in elements) {
					return element;
				}
			}
			return default(T);
		}
		/// <summary>
		/// Only the first occurrence is replaced. A null newElement turns the call into a removal:
		/// replacing b in [a, b, c] with null leaves [a, c].
		/// </summary>
		public static void Replace<T>(List<T> elements, T oldElement, T newElement) {
			int index = elements.IndexOf(oldElement);
			if (index < 0)
				return;
			elements.RemoveAt(index);
			if (newElement != null)
				elements.Insert(index, newElement);
		}
		private static int GetIndexAndCollection(IElement targetStmt, out IElementCollection collection) {
			collection = null;
			if (targetStmt == null)
				return -1;
			IElement targetParent = targetStmt.Parent;
			if (targetParent == null)
				return -1;
			IElementCollection parentChildren = targetParent.CodeChildren;
			// A LiteFakeStatement parent holds its statements in Children rather than
			// CodeChildren.
			if (targetParent is LiteFakeStatement)
				parentChildren = targetParent.Children;
			// Gives -1 when the parent exposes no children, so callers can tell that nothing was
			// found.
			if (parentChildren == null || parentChildren == IElementCollection.Empty)
				return -1;
			collection = parentChildren;
			return parentChildren.IndexOf(targetStmt);
		}
		public static void MoveStatementBefore(IElement stmt, IElement targetStmt) {
			if (stmt == null || targetStmt == null)
				return;
			if (stmt == targetStmt)
				return;
			IElement targetParent = targetStmt.Parent;
			if (targetParent == null)
				return;
			IElementCollection children;
			// This first lookup only confirms that the target sits in a parent collection before
			// anything is detached.
			int index = GetIndexAndCollection(targetStmt, out children);
			if (index < 0)
				return;
			RemoveChildElement(stmt);
			// The index is looked up again because removing stmt from the same parent can shift
			// the target. In [a, s, t], t is at 2; after s is removed, t is at 1, and inserting
			// there gives [a, s, t].
			index = GetIndexAndCollection(targetStmt, out children);
			IElementModifier parentModifier = targetParent as IElementModifier;
			if (parentModifier != null)
				parentModifier.InsertChild(index, stmt);
		}
		/// <summary>
		/// Returns element in the same representation as tree, converting when needed; a statement
		/// tree converts to a Lite statement. It gives null when tree is neither kind, or when tree
		/// is Lite and element is neither kind.
		/// </summary>
		public static IElement ReduceToCommonType(IElement tree, IElement element) {
			if (tree is LanguageElement) {
				if (element is LanguageElement)
					return element;
				return LanguageElementConverter.ConvertElement(element);
			} else
				if (tree is LiteElement) {
					if (element is LiteElement)
						return element;
					if (element is LanguageElement) {
						LiteConverter converter = new LiteConverter();
						if (tree is IStatement)
							return converter.ConvertElementToStatement((LanguageElement)element);
						return converter.ConvertElement((LanguageElement)element);
					}
				}
			return null;
		}
		/// <summary>
		/// True for parameters, query identifiers, catch variables without an initializer, for-loop
		/// initializers, foreach loop variables and using-statement initializers. Any other
		/// variable declaration gives false.
		/// </summary>
		public static bool IsDetailDeclaration(IBaseVariable variable) {
			if (variable == null)
				return false;
			if (variable is IParameterElement)
				return true;
			if (variable is IQueryIdent)
				return true;
			IVariableDeclarationStatement declaration = variable as IVariableDeclarationStatement;
			if (declaration == null)
				return false;
			if (IsCatchExceptionVariable(variable))
				return declaration.Expression == null;
			IElement parent = variable.Parent;
			IForStatement forStatement = parent as IForStatement;
			if (forStatement != null)
				return forStatement.Initializers != null && forStatement.Initializers.Contains((IElement)variable);
			IForEachStatement forEachStatement = parent as IForEachStatement;
			if (forEachStatement != null)
				return forEachStatement.LoopVariable == variable;
			IUsingStatement usingStatement = parent as IUsingStatement;
			if (usingStatement != null)
				return usingStatement.Initializers != null && usingStatement.Initializers.Contains((IElement)variable);
			if (IsCatchExceptionVariable(variable))
				return true;
			return false;
		}
		/// <summary>
		/// A LanguageElement is returned as it is; any other element is converted, which produces a
		/// new object.
		/// </summary>
		public static LanguageElement ConvertToLanguageElement(IElement element) {
			if (element == null)
				return null;
			LanguageElement languageElement = element as LanguageElement;
			if (languageElement != null)
				return languageElement;
			return LanguageElementConverter.ConvertElement(element);
		}
		public static SourceRange GetLogicalRange(IElement element) {
			if (element == null)
				return SourceRange.Empty;
			// Falls back to the name range when the element's first range is empty, then maps the
			// result to its logical range.
			TextRange range = element.FirstRange;
			if (range.IsEmpty)
				range = element.FirstNameRange;
			SourceRange sourceRange = range;
			sourceRange = sourceRange.LogicalRange;
			return sourceRange;
		}
		public static void SetRanges(LanguageElement newLanguageElement, IElement element) {
			LanguageElementConverter.ConvertLocation(newLanguageElement, element);
		}
	}

	/// <summary>
	/// Builds names from a prefix, an index and the nesting level. With level 2, the first local is
	/// "l0_2", the second is "l1_2" and the first parameter is "p0_2".
	/// </summary>
	public class ParentLayer {
		const string STR_LocalPrefix = "l";
		const string STR_ParamPrefix = "p";
		const string STR_NestingLevelDelimiter = "_";

		/// <summary>
		/// Both counters start at -1, so the first IncrementIndex call makes the index 0.
		/// </summary>
		int _NestingLevel;
		int _Index;
		int _SecondaryIndex;

		public ParentLayer(int nestigLevel) {
			_NestingLevel = nestigLevel;
			_Index = -1;
			_SecondaryIndex = -1;
		}

		/// <summary>
		/// Strips everything from the first underscore on, so "l1_2" gives "l1". A name with no
		/// underscore, or one that starts with an underscore, is returned unchanged, and an empty
		/// name gives null.
		/// </summary>
		public static string GetName(string name) {
			if (string.IsNullOrEmpty(name))
				return null;
			int delimIndex = name.IndexOf(STR_NestingLevelDelimiter);
			if (delimIndex <= 0)
				return name;
			return name.Substring(0, delimIndex);
		}
		private string GetPrefix(bool isSecondary) {
			if (isSecondary)
				return STR_ParamPrefix;
			return STR_LocalPrefix;
		}
		private string GetIndex(bool isSecondary) {
			if (isSecondary)
				return SecondaryIndex.ToString();
			return Index.ToString();
		}

		private int SecondaryIndex {
			get { 
				if (_SecondaryIndex < 0)
					return 0;
				return _SecondaryIndex;
			}
		}
		private int Index {
			get {
				if (_Index < 0)
					return 0;
				return _Index; 
			}
		}

		/// <summary>
		/// Parameters use the secondary counter and locals use the main one, so the two are
		/// numbered separately.
		/// </summary>
		public void IncrementIndex(bool isSecondary) {
			if (isSecondary)
				_SecondaryIndex++;
			else _Index++;
		}

		/// <summary>
		/// Reads the current index without changing it, so IncrementIndex must be called first for
		/// each new element.
		/// </summary>
		public string GetName(bool isSecondary) {
			StringBuilder name = new StringBuilder();
			name.Append(GetPrefix(isSecondary));
			name.Append(GetIndex(isSecondary));
			name.Append(STR_NestingLevelDelimiter);
			name.Append(_NestingLevel.ToString());
			return name.ToString();
		}
	}

	public class ParentsTable {
		/// <summary>
		/// Keyed by an element's parent, so all siblings under one parent share a single
		/// ParentLayer and its counters.
		/// </summary>
		Dictionary<IElement, ParentLayer> _ParentsTable;
		IElement _StartElement;

		public ParentsTable(IElement startElement) {
			_StartElement = startElement;
			_ParentsTable = new Dictionary<IElement, ParentLayer>();
		}
		public string AddElement(IElement element) {
			if (element == null)
				return null;
			IElement parent = element.Parent;
			if (parent == null)
				return null;
			bool isParam = element is IParameterElement;
			ParentLayer parentLayer;
			if (_ParentsTable.ContainsKey(parent))
				parentLayer = _ParentsTable[parent];
			else {
				// The nesting level is measured from the element itself when its parent is first
				// seen, and later siblings reuse that layer.
				int nestingLevel = GetNestingLevel(element);
				if (nestingLevel < 0)
					return null;
				parentLayer = new ParentLayer(nestingLevel);
				_ParentsTable.Add(parent, parentLayer);
			}
			// Each call uses up one index, so adding the same element twice gives it two different
			// names.
			parentLayer.IncrementIndex(isParam);
			return parentLayer.GetName(isParam);
		}
		private int GetNestingLevel(IElement element) {
			if (_StartElement == null || element == null)
				return -1;
			int nonestingLevel = 0;
			// Counts parent steps up to the start element, which scores 0 itself. If the start
			// element is never reached, the count of all steps up to the root is returned.
			while (element != null) {
				if (element == _StartElement)
					return nonestingLevel;
				element = element.Parent;
				nonestingLevel++;
			}
			return nonestingLevel;
		}
		public IElement StartElement {
			get { return _StartElement; }
		}
	}

	/// <summary>
	/// Matches reference expressions and still walks into their children, so nested references are
	/// collected too.
	/// </summary>
	class ReferenceExpressionBaseFilter : IElementFilter {
		public bool Apply(IElement element) {
			return element is IReferenceExpression;
		}
		public bool SkipChildren(IElement element) {
			return false;
		}
	}
}
