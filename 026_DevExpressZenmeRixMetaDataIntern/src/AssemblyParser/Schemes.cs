// Raw rows of the metadata tables (DevExpress.ZenmeRix.AssemblyParser): heap indexes, rids and coded indexes as stored.
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Reflection.Metadata;
using System.Reflection.Metadata.Ecma335;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;

namespace DevExpress.ZenmeRix.AssemblyParser {
	/// <summary>
	/// Common base of every scheme; SchemeReader.Read returns a bare instance for tables it has no
	/// case for, so callers type-test the result before reading fields.
	/// </summary>
	public class TableScheme {
	}
	/// <summary>
	/// Mvid holds the index into the Guid heap, not the Guid itself, because Read fills it through
	/// Heap.
	/// </summary>
	public class ModuleScheme : TableScheme {
		public uint Generation, NameIndex, Mvid;
	}
	/// <summary>
	/// ResolutionScope is a ResolutionScope coded index, and 0 when the reference has no scope.
	/// </summary>
	public class TypeRefScheme : TableScheme {
		public uint ResolutionScope, TypeNameIndex, TypeNamespaceIndex;
	}
	/// <summary>
	/// FieldList and MethodList are rids into the Field and MethodDef tables; a type's members run
	/// from its own value up to the value of the next TypeDef row.
	/// </summary>
	public class TypeDefScheme : TableScheme {
		public uint TypeAttributesMask, TypeNameIndex, TypeNamespaceIndex, Extends, FieldList, MethodList;
	}
	public class FieldScheme : TableScheme {
		public uint Flags, NameIndex, Signature;
	}
	public class MethodDefScheme : TableScheme {
		/// <summary>
		/// ParamList works like FieldList, but for the Param table.
		/// </summary>
		public uint RVA, ImplFlags, Flags, NameIndex, Signature, ParamList;
	}
	public class ParamScheme : TableScheme {
		/// <summary>
		/// Sequence is the parameter's position as stored; by the ECMA-335 rules, 0 stands for the
		/// return value.
		/// </summary>
		public uint Flags, Sequence, NameIndex;
	}
	public class InterfaceImplScheme : TableScheme {
		/// <summary>
		/// Interface is filled as a TypeDefOrRef coded index.
		/// </summary>
		public uint Class, Interface;
	}
	public class MemberRefScheme : TableScheme {
		public uint Class, NameIndex, Signature;
	}
	public class ConstantScheme : TableScheme {
		/// <summary>
		/// Type holds the constant's type code, narrowed to 16 bits.
		/// </summary>
		public ushort Type;
		public uint Parent, Value;
	}
	public class CustomAttributeScheme : TableScheme {
		public uint Parent, Type, Value;
	}
	public class ClassLayoutScheme : TableScheme {
		/// <summary>
		/// ClassLayout rows come from ReadTable rather than Read; Parent is a TypeDef rid.
		/// </summary>
		public uint PackingSize, ClassSize, Parent;
	}
	public class StandAloneSigScheme : TableScheme {
		public uint Signature;
	}
	public class EventScheme : TableScheme {
		public uint EventFlags, NameIndex, EventType;
	}
	public class PropertyScheme : TableScheme {
		public uint Flags, NameIndex, Type;
	}
	public class MethodSemanticsScheme : TableScheme {
		/// <summary>
		/// Semantics holds one CorMethodSemanticsAttr flag, Method holds a MethodDef rid and
		/// Association holds a HasSemantics coded index.
		/// </summary>
		public uint Semantics, Method, Association;
	}
	public class ModuleRefScheme : TableScheme {
		public uint NameIndex;
	}
	public class TypeSpecScheme : TableScheme {
		public uint Signature;
	}
	public class ImplMapScheme : TableScheme {
		/// <summary>
		/// MemberForwarded is a MemberForwarded coded index and ImportScope is a ModuleRef rid.
		/// </summary>
		public uint MappingFlags, MemberForwarded, ImportNameIndex, ImportScope;
	}
	public class AssemblyScheme : TableScheme {
		public uint HashAlgId, Flags, PublicKey, NameIndex, CultureIndex;
		/// <summary>
		/// Version parts are narrowed from the int fields of System.Version.
		/// </summary>
		public ushort MajorVersion, MinorVersion, BuildNumber, RevisionNumber;
	}
	public class AssemblyRefScheme : TableScheme {
		public ushort MajorVersion, MinorVersion, BuildNumber, RevisionNumber;
		public uint Flags, PublicKeyOrToken, NameIndex, CultureIndex, HashValue;
	}
	public class FileScheme : TableScheme {
		public uint Flags, NameIndex, HashValue;
	}
	public class ExportedTypeScheme : TableScheme {
		/// <summary>
		/// TypeDefId is the hint value as stored in the row, not a handle.
		/// </summary>
		public uint Flags, TypeDefId, TypeNameIndex, TypeNamespaceIndex, Implementation;
	}
	public class ManifestResourceScheme : TableScheme {
		public uint Offset, Flags, NameIndex, Implementation;
	}
	public class GenericParamScheme : TableScheme {
		/// <summary>
		/// Number is the parameter's index in its owner's parameter list.
		/// </summary>
		public uint Number, Flags, Owner, NameIndex;
	}
	public class MethodSpecScheme : TableScheme {
		public uint Method, Instantiation;
	}
	public class GenericParamConstraintScheme : TableScheme {
		/// <summary>
		/// Owner is a plain GenericParam rid, not a coded index.
		/// </summary>
		public uint Owner, Constraint;
	}
}
namespace DevExpress.ZenmeRix.AssemblyParser.Analyzer {
	/// <summary>
	/// Reads one row of a table into its scheme through System.Reflection.Metadata; coded indexes
	/// are encoded back from the handles it decodes. Tables with no scheme give a plain TableScheme.
	/// </summary>
	internal static class SchemeReader {
		/// <summary>
		/// A nil handle gives 0, the value that stands for an absent heap entry; any other handle
		/// gives its offset in the heap.
		/// </summary>
		static uint Heap(Handle handle) {
			return handle.IsNil ? 0 : (uint)MetadataTokens.GetHeapOffset(handle);
		}
		/// <summary>
		/// These overloads let each typed SRM heap handle go through the one Handle conversion.
		/// </summary>
		static uint Heap(StringHandle handle) { return Heap((Handle)handle); }
		static uint Heap(BlobHandle handle) { return Heap((Handle)handle); }
		static uint Heap(GuidHandle handle) { return Heap((Handle)handle); }
		/// <summary>
		/// Gives the 1-based row number inside the handle's own table, or 0 for nil.
		/// </summary>
		static uint Rid(EntityHandle handle) {
			return handle.IsNil ? 0 : (uint)MetadataTokens.GetRowNumber(handle);
		}
		/// <summary>
		/// Rebuilds the full token from the handle, then lets MdToken turn it into the coded index
		/// of the given kind; a nil handle gives 0 instead of a tagged zero.
		/// </summary>
		static uint Coded(EntityHandle handle, uint codedKind) {
			if (handle.IsNil)
				return 0;
			return MdToken.CodedTokenFromToken((uint)MetadataTokens.GetToken(handle), codedKind);
		}
		/// <summary>
		/// FieldList, MethodList and ParamList: the first rid of the run, or the next run's start
		/// when the run is empty, so that each run ends where the next row's starts.
		/// </summary>
		static uint ListStart<T>(int rid, int count, Func<int, IEnumerable<T>> members, Func<T, EntityHandle> toEntity, int tableCount) {
			// Scans from this row to the end of the owning table and returns the rid of the first
			// member it finds. For example, if type 2 has no fields and type 3's fields start at
			// rid 5, rid 2 gets 5 and its run is empty.
			for (int next = rid; next <= count; next++)
				foreach (T member in members(next))
					return Rid(toEntity(member));
			// If no later row has members, the run starts one past the member table, e.g. 11 for a
			// Field table of 10 rows.
			return (uint)tableCount + 1;
		}
		/// <summary>
		/// rid is the 1-based row number; Module and Assembly ignore it because each of those
		/// tables has one row.
		/// </summary>
		public static TableScheme Read(MetaData metaData, TableType type, int rid) {
			MetadataReader reader = metaData.Reader;
			switch (type) {
				case TableType.Module: {
						ModuleDefinition module = reader.GetModuleDefinition();
						return new ModuleScheme { Generation = (uint)module.Generation, NameIndex = Heap(module.Name), Mvid = Heap(module.Mvid) };
					}
				case TableType.TypeRef: {
						TypeReference typeRef = reader.GetTypeReference(MetadataTokens.TypeReferenceHandle(rid));
						return new TypeRefScheme { ResolutionScope = Coded(typeRef.ResolutionScope, MdToken.ResolutionScopeBits), TypeNameIndex = Heap(typeRef.Name), TypeNamespaceIndex = Heap(typeRef.Namespace) };
					}
				case TableType.TypeDef: {
						TypeDefinition typeDef = reader.GetTypeDefinition(MetadataTokens.TypeDefinitionHandle(rid));
						// The TypeDef count bounds ListStart's scan for both member lists.
						int count = reader.TypeDefinitions.Count;
						// Each member list is bounded by the count of its own table, so the last
						// type's run ends at that table's count plus one.
						return new TypeDefScheme {
							TypeAttributesMask = (uint)typeDef.Attributes, TypeNameIndex = Heap(typeDef.Name), TypeNamespaceIndex = Heap(typeDef.Namespace),
							Extends = Coded(typeDef.BaseType, MdToken.TypeDefOrRefOrSpecBits),
							FieldList = ListStart(rid, count, r => reader.GetTypeDefinition(MetadataTokens.TypeDefinitionHandle(r)).GetFields(), h => (EntityHandle)h, reader.FieldDefinitions.Count),
							MethodList = ListStart(rid, count, r => reader.GetTypeDefinition(MetadataTokens.TypeDefinitionHandle(r)).GetMethods(), h => (EntityHandle)h, reader.MethodDefinitions.Count)
						};
					}
				case TableType.Field: {
						FieldDefinition field = reader.GetFieldDefinition(MetadataTokens.FieldDefinitionHandle(rid));
						return new FieldScheme { Flags = (uint)field.Attributes, NameIndex = Heap(field.Name), Signature = Heap(field.Signature) };
					}
				case TableType.MethodDef: {
						MethodDefinition method = reader.GetMethodDefinition(MetadataTokens.MethodDefinitionHandle(rid));
						// ParamList takes its upper bound from the Param table's row count.
						int count = reader.MethodDefinitions.Count;
						return new MethodDefScheme {
							RVA = (uint)method.RelativeVirtualAddress, ImplFlags = (uint)method.ImplAttributes, Flags = (uint)method.Attributes,
							NameIndex = Heap(method.Name), Signature = Heap(method.Signature),
							ParamList = ListStart(rid, count, r => reader.GetMethodDefinition(MetadataTokens.MethodDefinitionHandle(r)).GetParameters(), h => (EntityHandle)h, reader.GetTableRowCount(TableIndex.Param))
						};
					}
				case TableType.Param: {
						Parameter parameter = reader.GetParameter(MetadataTokens.ParameterHandle(rid));
						return new ParamScheme { Flags = (uint)parameter.Attributes, Sequence = (uint)parameter.SequenceNumber, NameIndex = Heap(parameter.Name) };
					}
				case TableType.InterfaceImpl: {
						InterfaceImplementation impl = reader.GetInterfaceImplementation(MetadataTokens.InterfaceImplementationHandle(rid));
						return new InterfaceImplScheme { Interface = Coded(impl.Interface, MdToken.TypeDefOrRefOrSpecBits) };
					}
				case TableType.MemberRef: {
						MemberReference memberRef = reader.GetMemberReference(MetadataTokens.MemberReferenceHandle(rid));
						return new MemberRefScheme { Class = Coded(memberRef.Parent, MdToken.MemberRefParentBits), NameIndex = Heap(memberRef.Name), Signature = Heap(memberRef.Signature) };
					}
				case TableType.Constant: {
						Constant constant = reader.GetConstant(MetadataTokens.ConstantHandle(rid));
						// The SRM type code is narrowed to fit the 16-bit Type field.
						return new ConstantScheme { Type = (ushort)constant.TypeCode, Parent = Coded(constant.Parent, MdToken.HasConstantBits), Value = Heap(constant.Value) };
					}
				case TableType.CustomAttribute: {
						CustomAttribute attribute = reader.GetCustomAttribute(MetadataTokens.CustomAttributeHandle(rid));
						return new CustomAttributeScheme { Parent = Coded(attribute.Parent, MdToken.HasCustomAttributeBits), Type = Coded(attribute.Constructor, MdToken.CustomAttributeTypeBits), Value = Heap(attribute.Value) };
					}
				case TableType.StandAloneSig: {
						StandaloneSignature signature = reader.GetStandaloneSignature(MetadataTokens.StandaloneSignatureHandle(rid));
						return new StandAloneSigScheme { Signature = Heap(signature.Signature) };
					}
				case TableType.Event: {
						EventDefinition ev = reader.GetEventDefinition(MetadataTokens.EventDefinitionHandle(rid));
						// The event type is encoded as a TypeDefOrRef coded index.
						return new EventScheme { EventFlags = (uint)ev.Attributes, NameIndex = Heap(ev.Name), EventType = Coded(ev.Type, MdToken.TypeDefOrRefOrSpecBits) };
					}
				case TableType.Property: {
						PropertyDefinition property = reader.GetPropertyDefinition(MetadataTokens.PropertyDefinitionHandle(rid));
						// Type receives the offset of the property's signature blob.
						return new PropertyScheme { Flags = (uint)property.Attributes, NameIndex = Heap(property.Name), Type = Heap(property.Signature) };
					}
				case TableType.ModuleRef: {
						ModuleReference moduleRef = reader.GetModuleReference(MetadataTokens.ModuleReferenceHandle(rid));
						return new ModuleRefScheme { NameIndex = Heap(moduleRef.Name) };
					}
				case TableType.TypeSpec: {
						TypeSpecification typeSpec = reader.GetTypeSpecification(MetadataTokens.TypeSpecificationHandle(rid));
						return new TypeSpecScheme { Signature = Heap(typeSpec.Signature) };
					}
				case TableType.Assembly: {
						AssemblyDefinition assembly = reader.GetAssemblyDefinition();
						Version version = assembly.Version;
						return new AssemblyScheme {
							HashAlgId = (uint)assembly.HashAlgorithm, MajorVersion = (ushort)version.Major, MinorVersion = (ushort)version.Minor,
							BuildNumber = (ushort)version.Build, RevisionNumber = (ushort)version.Revision, Flags = (uint)assembly.Flags,
							PublicKey = Heap(assembly.PublicKey), NameIndex = Heap(assembly.Name), CultureIndex = Heap(assembly.Culture)
						};
					}
				case TableType.AssemblyRef: {
						AssemblyReference reference = reader.GetAssemblyReference(MetadataTokens.AssemblyReferenceHandle(rid));
						Version version = reference.Version;
						return new AssemblyRefScheme {
							MajorVersion = (ushort)version.Major, MinorVersion = (ushort)version.Minor, BuildNumber = (ushort)version.Build,
							RevisionNumber = (ushort)version.Revision, Flags = (uint)reference.Flags, PublicKeyOrToken = Heap(reference.PublicKeyOrToken),
							NameIndex = Heap(reference.Name), CultureIndex = Heap(reference.Culture), HashValue = Heap(reference.HashValue)
						};
					}
				case TableType.File: {
						AssemblyFile file = reader.GetAssemblyFile(MetadataTokens.AssemblyFileHandle(rid));
						// ContainsMetadata maps to 0, and any other file gets flag 1.
						return new FileScheme { Flags = file.ContainsMetadata ? 0u : 1u, NameIndex = Heap(file.Name), HashValue = Heap(file.HashValue) };
					}
				case TableType.ExportedType: {
						ExportedType exported = reader.GetExportedType(MetadataTokens.ExportedTypeHandle(rid));
						return new ExportedTypeScheme {
							Flags = (uint)exported.Attributes, TypeDefId = (uint)exported.GetTypeDefinitionId(), TypeNameIndex = Heap(exported.Name),
							TypeNamespaceIndex = Heap(exported.Namespace), Implementation = Coded(exported.Implementation, MdToken.ImplementationBits)
						};
					}
				case TableType.ManifestResource: {
						ManifestResource resource = reader.GetManifestResource(MetadataTokens.ManifestResourceHandle(rid));
						return new ManifestResourceScheme { Offset = (uint)resource.Offset, Flags = (uint)resource.Attributes, NameIndex = Heap(resource.Name), Implementation = Coded(resource.Implementation, MdToken.ImplementationBits) };
					}
				case TableType.GenericParam: {
						GenericParameter parameter = reader.GetGenericParameter(MetadataTokens.GenericParameterHandle(rid));
						return new GenericParamScheme { Number = (uint)parameter.Index, Flags = (uint)parameter.Attributes, Owner = Coded(parameter.Parent, MdToken.TypeOrMethodDefBits), NameIndex = Heap(parameter.Name) };
					}
				case TableType.MethodSpec: {
						MethodSpecification spec = reader.GetMethodSpecification(MetadataTokens.MethodSpecificationHandle(rid));
						return new MethodSpecScheme { Method = Coded(spec.Method, MdToken.MethodDefOrRefBits), Instantiation = Heap(spec.Signature) };
					}
				case TableType.GenericParamConstraint: {
						GenericParameterConstraint constraint = reader.GetGenericParameterConstraint(MetadataTokens.GenericParameterConstraintHandle(rid));
						// Owner is the GenericParam rid; only the constraint type is coded.
						return new GenericParamConstraintScheme { Owner = Rid(constraint.Parameter), Constraint = Coded(constraint.Type, MdToken.TypeDefOrRefOrSpecBits) };
					}
			}
			// Tables with no case here, including ClassLayout, MethodSemantics and ImplMap, come
			// back as a bare TableScheme.
			return new TableScheme();
		}
		/// <summary>
		/// Tables that SRM reads by owner, not by row, are rebuilt whole in their stored order; null
		/// for the others.
		/// </summary>
		public static TableScheme[] ReadTable(MetaData metaData, TableType type) {
			// These three tables have no per-row reader in SRM, so each is rebuilt as an array
			// from the rows that own its entries.
			switch (type) {
				case TableType.ClassLayout:
					return ReadClassLayouts(metaData.Reader);
				case TableType.MethodSemantics:
					return ReadMethodSemantics(metaData.Reader);
				case TableType.ImplMap:
					return ReadImplMaps(metaData.Reader);
			}
			return null;
		}
		/// <summary>
		/// Rows are made only for types whose layout is not the default. Walking TypeDefs in order
		/// leaves the rows sorted by Parent.
		/// </summary>
		static TableScheme[] ReadClassLayouts(MetadataReader reader) {
			List<TableScheme> rows = new List<TableScheme>();
			foreach (TypeDefinitionHandle handle in reader.TypeDefinitions) {
				TypeLayout layout = reader.GetTypeDefinition(handle).GetLayout();
				if (!layout.IsDefault)
					rows.Add(new ClassLayoutScheme { PackingSize = (uint)layout.PackingSize, ClassSize = (uint)layout.Size, Parent = Rid(handle) });
			}
			return rows.ToArray();
		}
		/// <summary>
		/// Rows are gathered per property and then per event, with one row for each non-nil
		/// accessor, and then sorted so that the table is ordered by Association.
		/// </summary>
		static TableScheme[] ReadMethodSemantics(MetadataReader reader) {
			List<MethodSemanticsScheme> rows = new List<MethodSemanticsScheme>();
			foreach (PropertyDefinitionHandle handle in reader.PropertyDefinitions) {
				PropertyAccessors accessors = reader.GetPropertyDefinition(handle).GetAccessors();
				// The association is encoded once per property and shared by all of its accessor
				// rows.
				uint association = Coded(handle, MdToken.HasSemanticsBits);
				AddSemantics(rows, accessors.Getter, CorMethodSemanticsAttr.msGetter, association);
				AddSemantics(rows, accessors.Setter, CorMethodSemanticsAttr.msSetter, association);
				foreach (MethodDefinitionHandle other in accessors.Others)
					AddSemantics(rows, other, CorMethodSemanticsAttr.msOther, association);
			}
			foreach (EventDefinitionHandle handle in reader.EventDefinitions) {
				EventAccessors accessors = reader.GetEventDefinition(handle).GetAccessors();
				uint association = Coded(handle, MdToken.HasSemanticsBits);
				AddSemantics(rows, accessors.Adder, CorMethodSemanticsAttr.msAddOn, association);
				AddSemantics(rows, accessors.Remover, CorMethodSemanticsAttr.msRemoveOn, association);
				AddSemantics(rows, accessors.Raiser, CorMethodSemanticsAttr.msFire, association);
				foreach (MethodDefinitionHandle other in accessors.Others)
					AddSemantics(rows, other, CorMethodSemanticsAttr.msOther, association);
			}
			// After the sort, rows of the same property or event are adjacent, ordered by coded
			// value rather than by property-first insertion.
			rows.Sort((a, b) => a.Association.CompareTo(b.Association));
			return rows.ToArray();
		}
		/// <summary>
		/// A nil accessor adds no row, so a property without a setter gives only its getter row.
		/// </summary>
		static void AddSemantics(List<MethodSemanticsScheme> rows, MethodDefinitionHandle method, uint semantics, uint association) {
			if (method.IsNil)
				return;
			rows.Add(new MethodSemanticsScheme { Semantics = semantics, Method = Rid(method), Association = association });
		}
		/// <summary>
		/// Only methods with an import module get a row, in MethodDef order, so the rows are
		/// ordered by method rid.
		/// </summary>
		static TableScheme[] ReadImplMaps(MetadataReader reader) {
			List<TableScheme> rows = new List<TableScheme>();
			foreach (MethodDefinitionHandle handle in reader.MethodDefinitions) {
				MethodImport import = reader.GetMethodDefinition(handle).GetImport();
				if (!import.Module.IsNil)
					rows.Add(new ImplMapScheme {
						MappingFlags = (uint)import.Attributes, MemberForwarded = Coded(handle, MdToken.MemberForwardedBits),
						ImportNameIndex = Heap(import.Name), ImportScope = Rid(import.Module)
					});
			}
			return rows.ToArray();
		}
	}
}
