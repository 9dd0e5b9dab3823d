/*
 * Enumerates three report creation reasons, named after the GetReportParameters, StartBuild and
 * StartDesign operations.
 */
namespace DevExpress.XtraReports.Service.Native {
	enum ReportCreationReason { GetReportParameters, StartBuild, StartDesign };
}
