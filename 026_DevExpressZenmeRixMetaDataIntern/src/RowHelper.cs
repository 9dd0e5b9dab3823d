/*
 * Helpers shared by the metadata row classes: joining a namespace and a type name, turning table
 * row ids into full metadata tokens, and creating the info object that matches a row's table. Row
 * loaders pass the id lists they get from the table stream through the convert methods, so each
 * returned array or list holds tokens rather than bare row ids. CreateInfo is the one place that
 * maps a row class to its info class. Null id lists become a shared empty array, and a null custom
 * attribute list is left as it is.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Internal.Familys;
using DevExpress.ZenmeRix.MetaData.Internal.Info;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Interop;
namespace DevExpress.ZenmeRix.MetaData.Internal {
    static class RowHelper {
        /// <summary>
        /// Joins with a dot only when both parts are non-empty. For example "System" and "String"
        /// give "System.String", and an empty or null namespace with "Foo" gives "Foo". If the
        /// namespace is empty, the name is returned even when it is null.
        /// </summary>
        internal static string CombainName(string namespaceName, string name) {
            if (namespaceName == null || namespaceName == string.Empty)
                return name;
            if (name == null || name == string.Empty)
                return namespaceName;
            string res = namespaceName + "." + name;
            return res;
        }
        internal static uint[] GenericArgumentsConvert(List<uint> genericArguments) {
            return RidsConvert(MdToken.tkGenericParam, genericArguments);
        }
        internal static uint[] GenericParamConstraintsConvert(List<uint> genericParamConstraints) {
            return RidsConvert(MdToken.tkGenericParamConstraint, genericParamConstraints);
        }
        internal static uint[] InterfaceImplConvert(List<uint> interfaces) {
            return RidsConvert(MdToken.tkInterfaceImpl, interfaces);
        }
        /// <summary>
        /// Overwrites each row id in place with a custom attribute token, so the caller's list
        /// itself changes and no copy is returned. A null list returns at once with nothing
        /// converted.
        /// </summary>
        internal static void CustomAttributesRidsConvert(IList<uint> methodsRids) {
            if (methodsRids == null) {
                methodsRids = new List<uint>();
                return;
            }
            int count = methodsRids.Count;
            for (int i = 0; i < count; i++) {
                uint item = methodsRids[i];
                methodsRids[i] = MetaDataToken.TokenFromRid(item, MdToken.tkCustomAttribute);
            }
        }

        /// <summary>
        /// Builds a new array of the same length, pairing each row id with the table kind given in
        /// mdt. A null list returns the shared empty array, so callers never get null back.
        /// </summary>
        private static uint[] RidsConvert(uint mdt, List<uint> list) {
            if (list == null)
                return MemoryHelper.EmptyUint32Array;
            int count = list.Count;
            uint[] result = new uint[count];
            for (int i = 0; i < count; i++) {
                uint rid = list[i];
                result[i] = MetaDataToken.TokenFromRid(rid, mdt);
            }
            return result;
        }
        /// <summary>
        /// Picks the info class from the row's runtime type. Any row kind other than member ref,
        /// type ref, type spec or method spec yields null. The type spec branch reads
        /// methodOwner.ParentType, so it needs a non-null methodOwner; if the parent is not a
        /// TypeInfo, the owner is set to null.
        /// </summary>
        internal static IMetaDataInfo CreateInfo(MetaDataTableRow row, MetaDataScope scope, uint token, IMethodInfo methodOwner) {
            if (row is MetaDataMemberRefRow) {
                return new MemberRefInfo(scope, token, scope.Module);
            } else if (row is MetaDataTypeRefRow) {
                return new TypeRefInfo(scope, token, scope.Module);
            } else if (row is MetaDataTypeSpecRow) {
                TypeSpecInfo info = new TypeSpecInfo(scope, token, scope.Module);
                info.SetMethodOwner(methodOwner);
                info.SetOwner(methodOwner.ParentType as TypeInfo);
                return info;
            } else if (row is MetaDataMethodSpecRow) {
                return new MethodSpecInfo(scope, token, scope.Module);
            } else
                return null;
        }
    }
}
