/*
 * Enumerates two ways to resolve a type: by creating it from its type name, or by searching for it
 * in the domain.
 */
namespace DevExpress.XtraReports.Service.Native {
	enum TypeResolvingApproach { CreateByTypeName, SearchTypeInDomain };
}
