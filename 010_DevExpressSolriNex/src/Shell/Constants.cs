/*
 * Holds the GUID strings that identify the package, the marker service and each text marker type,
 * along with the matching parsed Guid values and the product name strings. Package compares the
 * Guid fields against incoming requests in QueryService and GetTextMarkerType, and it uses the
 * PackageId string in its Guid attribute.
 */
using System;

namespace DevExpress.SolriNex.Shell {
	static class Constants {
		/// <summary>
		/// Used as the COM Guid attribute of the Package class.
		/// </summary>
		public const string PackageId =								"6D4F95BF-DA9F-4bb5-8D95-566F3F7BC84B";

		/// <summary>
		/// The only service GUID that Package proffers in SetSite and answers in QueryService.
		/// </summary>
		public const string MarkerServiceId =						"B3752AD7-A9A6-41ec-A9C2-CB0607BA1A49";
		public const string OnTheFlyErrorMarkerId =					"44B08A0F-A4C5-43ba-81B9-39EAC1ECB1BC";
		public const string OnTheFlyWarningMarkerId =				"44B08A0F-A4C5-43ba-8F39-90474DE6EFA5";
		public const string OnTheFlyHintMarkerId =					"44B08A0F-A4C5-43ba-B148-EAB4B36CBC42";
		public const string CodeSmellLightMarkerId =				"44B08A0F-A4C5-43ba-A84C-7CC8F597E15E";
		public const string CodeSmellModerateMarkerId =				"44B08A0F-A4C5-43ba-B75B-378EAEA4AC52";
		public const string CodeSmellSevereMarkerId =				"44B08A0F-A4C5-43ba-8288-98B6FEB52FC6";
		public const string DeadCodeMarkerId =						"44B08A0F-A4C5-43ba-BF7C-FD0DC4F82247";
		public const string DuplicateCodeMarkerId =					"0CA33EA0-A6D2-46ce-B67E-21EFEDBB9B13";

		/// <summary>
		/// Parsed from the string constants during type initialization, so a change to a string
		/// changes the GUID matched in Package as well.
		/// </summary>
		public readonly static Guid IID_MarkerServiceId = new Guid( MarkerServiceId );
		public readonly static Guid IID_OnTheFlyErrorMarkerId = new Guid( OnTheFlyErrorMarkerId );
		public readonly static Guid IID_OnTheFlyWarningMarkerId = new Guid( OnTheFlyWarningMarkerId );
		public readonly static Guid IID_OnTheFlyHintMarkerId = new Guid( OnTheFlyHintMarkerId );
		public readonly static Guid IID_CodeSmellLightMarkerId = new Guid( CodeSmellLightMarkerId );
		public readonly static Guid IID_CodeSmellModerateMarkerId = new Guid( CodeSmellModerateMarkerId );
		public readonly static Guid IID_CodeSmellSevereMarkerId = new Guid( CodeSmellSevereMarkerId );
		public readonly static Guid IID_DeadCodeMarkerId = new Guid( DeadCodeMarkerId );
		public readonly static Guid IID_DuplicateCodeMarkerId = new Guid( DuplicateCodeMarkerId );
		
		/// <summary>
		/// OfficialName is what IVsInstalledProduct.OfficialName reports; Package.ProductID reports
		/// the assembly version instead of ProductId.
		/// </summary>
		public const string OfficialName = "SolriNex for Visual Studio";
		public const string ProductId = "2.2";
    }
}
