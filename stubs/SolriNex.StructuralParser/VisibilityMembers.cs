// Stand-in for the element tree's visibility members that 008's VisibilityChanger calls: where a declaration's
// access modifier is written, its default, the visibilities its place allows and whether it may change (C# 14
// extension members, read from the declaration's text by Roslyn's scanner).
using System;
using System.Collections.Generic;
using System.IO;
using Microsoft.CodeAnalysis;
using CS = Microsoft.CodeAnalysis.CSharp;
using VBasic = Microsoft.CodeAnalysis.VisualBasic;

namespace DevExpress.SolriNex.StructuralParser {
	public static class VisibilityMembers {
		static readonly MemberVisibility[] TypeMemberVisibilities = { MemberVisibility.Private, MemberVisibility.Protected, MemberVisibility.Internal, MemberVisibility.ProtectedInternal, MemberVisibility.Public };
		static readonly MemberVisibility[] StructMemberVisibilities = { MemberVisibility.Private, MemberVisibility.Internal, MemberVisibility.Public };
		static readonly MemberVisibility[] TopLevelTypeVisibilities = { MemberVisibility.Internal, MemberVisibility.Public };

		extension(MemberVisibility) {
			/// <summary>No modifier written: the declaration has its place's default.</summary>
			public static MemberVisibility Default { get { return MemberVisibility.None; } }
		}

		extension(PropertyAccessor accessor) {
			public Property ParentProperty { get { return accessor.Parent as Property; } }
		}

		extension(AccessSpecifiedElement element) {
			/// <summary>Where the access modifier keywords stand (public, protected internal, Friend, ...); empty when none is written.</summary>
			public SourceRange VisibilityRange { get { return FindVisibilityRange(element); } }
			/// <summary>The visibility the declaration has without a modifier, by its place.</summary>
			public MemberVisibility GetDefaultVisibility() {
				PropertyAccessor accessor = element as PropertyAccessor;
				if (accessor != null) {
					AccessSpecifiedElement owner = accessor.Parent as AccessSpecifiedElement;
					return owner == null ? MemberVisibility.Private : owner.Visibility;
				}
				bool basic = IsBasic(element);
				LanguageElement parent = element.Parent;
				if (parent is Interface || parent is Enumeration)
					return MemberVisibility.Public;
				if (parent is TypeDeclaration)
					return basic && !(element is BaseVariable) ? MemberVisibility.Public : MemberVisibility.Private;
				return MemberVisibility.Internal;
			}
			/// <summary>Interface and enumeration members, destructors, static constructors, locals and parameters keep their visibility.</summary>
			public bool VisibilityIsFixed {
				get {
					if (element.Parent is Interface || element.Parent is Enumeration || element is ILocalDeclaration && !(element.Parent is TypeDeclaration))
						return true;
					Method method = element as Method;
					return method != null && (method.IsDestructor || method.IsConstructor && method.IsStatic);
				}
			}
			/// <summary>The visibilities the declaration's place allows; only its own when it is fixed.</summary>
			public MemberVisibility[] ValidVisibilities {
				get {
					if (element.VisibilityIsFixed)
						return new MemberVisibility[] { element.Visibility };
					PropertyAccessor accessor = element as PropertyAccessor;
					if (accessor != null) {
						AccessSpecifiedElement owner = accessor.Parent as AccessSpecifiedElement;
						List<MemberVisibility> narrower = new List<MemberVisibility>();
						foreach (MemberVisibility visibility in TypeMemberVisibilities)
							if (owner == null || visibility < owner.Visibility || visibility == MemberVisibility.ProtectedInternal && owner.Visibility == MemberVisibility.Internal)
								narrower.Add(visibility);
						return narrower.ToArray();
					}
					if (element.Parent is Struct || element.Parent is TypeDeclaration && ((TypeDeclaration)element.Parent).IsSealed)
						return StructMemberVisibilities;
					if (element.Parent is TypeDeclaration)
						return TypeMemberVisibilities;
					return element is TypeDeclaration ? TopLevelTypeVisibilities : TypeMemberVisibilities;
				}
			}
		}

		static bool IsBasic(LanguageElement element) {
			SourceFile file = element.FileNode;
			return file != null && SourceFileParser.GetLanguage(file.FilePath) == ParserLanguageID.Basic;
		}
		static string TextOf(SourceFile file) {
			if (file == null)
				return null;
			if (file.SourceCode != null)
				return file.SourceCode;
			return File.Exists(file.FilePath) ? File.ReadAllText(file.FilePath) : null;
		}
		/// <summary>The index in text of a 1-based line and column.</summary>
		static int IndexOf(string text, SourcePoint point) {
			int index = 0;
			for (int line = 1; line < point.Line && index >= 0; line++) {
				index = text.IndexOf('\n', index);
				if (index >= 0)
					index++;
			}
			return index < 0 ? -1 : index + point.Offset - 1;
		}
		static SourcePoint PointOf(string text, int index) {
			int line = 1;
			int lineStart = 0;
			for (int i = 0; i < index; i++)
				if (text[i] == '\n') {
					line++;
					lineStart = i + 1;
				}
			return new SourcePoint(line, index - lineStart + 1);
		}
		/// <summary>
		/// Scans the declaration from its start: attribute sections are passed over, then its modifiers up to the first
		/// other token; the access modifiers among them give the range.
		/// </summary>
		static SourceRange FindVisibilityRange(AccessSpecifiedElement element) {
			string text = TextOf(element.FileNode);
			if (text == null || element.Range.IsEmpty)
				return SourceRange.Empty;
			int start = IndexOf(text, element.Range.Start);
			int end = IndexOf(text, element.Range.End);
			if (start < 0 || end <= start || end > text.Length)
				return SourceRange.Empty;
			string declaration = text.Substring(start, end - start);
			bool basic = IsBasic(element);
			int first = -1;
			int last = -1;
			int depth = 0;
			foreach (SyntaxToken token in basic ? VBasic.SyntaxFactory.ParseTokens(declaration) : CS.SyntaxFactory.ParseTokens(declaration)) {
				string value = token.ValueText;
				if (basic ? value == "<" : value == "[") {
					depth++;
					continue;
				}
				if (depth > 0) {
					if (basic ? value == ">" : value == "]")
						depth--;
					continue;
				}
				if (IsAccessModifier(value, basic)) {
					if (first < 0)
						first = token.SpanStart;
					last = token.Span.End;
				}
				else if (!IsModifier(value, basic))
					break;
			}
			if (first < 0)
				return SourceRange.Empty;
			return new SourceRange(PointOf(text, start + first), PointOf(text, start + last));
		}
		static bool IsAccessModifier(string word, bool basic) {
			if (basic)
				return Array.IndexOf(new string[] { "public", "private", "protected", "friend" }, word.ToLowerInvariant()) >= 0;
			return word == "public" || word == "private" || word == "protected" || word == "internal";
		}
		static bool IsModifier(string word, bool basic) {
			if (basic)
				return Array.IndexOf(new string[] { "shared", "overridable", "overrides", "mustoverride", "notoverridable", "shadows", "overloads", "readonly", "writeonly", "partial", "const", "withevents", "async", "iterator", "default", "widening", "narrowing", "mustinherit", "notinheritable", "dim" }, word.ToLowerInvariant()) >= 0;
			return Array.IndexOf(new string[] { "static", "abstract", "virtual", "override", "sealed", "new", "extern", "readonly", "partial", "const", "volatile", "async", "unsafe" }, word) >= 0;
		}
	}
}
