// Stand-in for the add-in's Visual Basic parser: Roslyn parses the text and this maps its declarations onto the element tree.
using System;
using Microsoft.CodeAnalysis;
using Microsoft.CodeAnalysis.VisualBasic;
using Microsoft.CodeAnalysis.VisualBasic.Syntax;

namespace DevExpress.SolriNex.StructuralParser {
	public class BasicTreeBuilder {
		readonly SourceFile _File;
		readonly SyntaxTree _Tree;

		public BasicTreeBuilder(SourceFile file, string code) {
			_File = file;
			_Tree = VisualBasicSyntaxTree.ParseText(code ?? string.Empty);
		}

		static SourceRange RangeOf(SyntaxNode node) {
			FileLinePositionSpan span = node.GetLocation().GetLineSpan();
			return new SourceRange(span.StartLinePosition.Line + 1, span.StartLinePosition.Character + 1,
				span.EndLinePosition.Line + 1, span.EndLinePosition.Character + 1);
		}

		public void Build() {
			CompilationUnitSyntax root = (CompilationUnitSyntax)_Tree.GetRoot();
			_File.SetRange(RangeOf(root));
			foreach (StatementSyntax member in root.Members)
				Add(_File, member);
		}

		void Add(LanguageElement parent, StatementSyntax member) {
			LanguageElement element = null;
			switch (member) {
				case NamespaceBlockSyntax ns:
					element = new Namespace(ns.NamespaceStatement.Name.ToString());
					foreach (StatementSyntax child in ns.Members)
						Add(element, child);
					break;
				case TypeBlockSyntax type: {
					TypeDeclaration result = type is StructureBlockSyntax ? new Struct(type.BlockStatement.Identifier.Text) :
						type is InterfaceBlockSyntax ? new Interface(type.BlockStatement.Identifier.Text) : (TypeDeclaration)new Class(type.BlockStatement.Identifier.Text);
					if (type is ModuleBlockSyntax)
						result.SetElementType(LanguageElementType.Module);
					foreach (InheritsStatementSyntax inherits in type.Inherits)
						foreach (TypeSyntax baseType in inherits.Types)
							result.SetPrimaryAncestor(new TypeReferenceExpression(baseType.ToString()));
					foreach (ImplementsStatementSyntax implements in type.Implements)
						foreach (TypeSyntax baseType in implements.Types)
							result.AddSecondaryAncestor(new TypeReferenceExpression(baseType.ToString()));
					foreach (StatementSyntax child in type.Members)
						Add(result, child);
					element = result;
					break;
				}
				case EnumBlockSyntax enumBlock: {
					Enumeration result = new Enumeration(enumBlock.EnumStatement.Identifier.Text);
					foreach (StatementSyntax child in enumBlock.Members) {
						EnumMemberDeclarationSyntax enumMember = child as EnumMemberDeclarationSyntax;
						if (enumMember != null) {
							Field field = new Field(enumMember.Identifier.Text);
							field.SetRange(RangeOf(enumMember));
							result.AddNode(field);
						}
					}
					element = result;
					break;
				}
				case MethodBlockBaseSyntax method: {
					MethodBaseSyntax statement = method.BlockStatement;
					string name = statement is MethodStatementSyntax ? ((MethodStatementSyntax)statement).Identifier.Text :
						statement is SubNewStatementSyntax ? "New" : statement.ToString();
					Method result = new Method(name);
					if (statement is SubNewStatementSyntax)
						result.MethodType = MethodTypeEnum.Constructor;
					else if (statement.IsKind(SyntaxKind.FunctionStatement))
						result.MethodType = MethodTypeEnum.Function;
					if (statement.ParameterList != null)
						foreach (ParameterSyntax parameter in statement.ParameterList.Parameters) {
							Param param = new Param(parameter.Identifier.Identifier.Text);
							param.SetRange(RangeOf(parameter));
							if (parameter.AsClause != null)
								param.MemberType = parameter.AsClause.Type.ToString();
							result.AddParameter(param);
						}
					foreach (StatementSyntax child in method.Statements) {
						Statement body = new Statement(LanguageElementType.Statement, child.ToString());
						body.SetRange(RangeOf(child));
						result.AddNode(body);
					}
					element = result;
					break;
				}
				case PropertyBlockSyntax property:
					element = new Property(property.PropertyStatement.Identifier.Text);
					break;
				case PropertyStatementSyntax property:
					element = new Property(property.Identifier.Text);
					break;
				case FieldDeclarationSyntax field:
					foreach (VariableDeclaratorSyntax declarator in field.Declarators)
						foreach (ModifiedIdentifierSyntax name in declarator.Names) {
							Field result = new Field(name.Identifier.Text);
							result.SetRange(RangeOf(name));
							if (declarator.AsClause != null)
								result.MemberType = declarator.AsClause.Type().ToString();
							parent.AddNode(result);
						}
					return;
			}
			if (element == null)
				return;
			element.SetRange(RangeOf(member));
			parent.AddNode(element);
		}
	}
}
