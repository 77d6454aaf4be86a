/*
 * Groups static methods that return query strings for reports, keyed by a date range plus, for
 * some, a godown, project or ledger ID string or a balance-sheet flag. The job-work and material
 * methods come in Transfer, Consumption and InwardLess triples, each with a godown-based set and a
 * project-based set. The class holds no fields, so the methods share no state and can be called in
 * any order.
 */
namespace BELMEVEL.Reports
{
using System;

    /// <summary>
    /// Holds no instance data; all members are static.
    /// </summary>
    public class ReportsQuery
    {
        /// <summary>
        /// IsforBalanceSheet is the only flag any method here takes; it selects between two
        /// variants of the same date-range request.
        /// </summary>
        public static string GetForexQuery(DateTime startDate, DateTime endDate, Boolean IsforBalanceSheet)
        {
            return null;
        }

        public static string GetForexQueryForBillWise(DateTime startDate, DateTime endDate)
        {
            return null;
        }

        /// <summary>
        /// Unlike the other methods, this one takes a single endDate and no start date, plus one
        /// ledger ID as a string.
        /// </summary>
        public static string LedgerForexGainLossQuery(DateTime endDate, string ledgerID)
        {
            return null;
        }

        /// <summary>
        /// godownIDs arrives as a single string rather than a collection, so several IDs must
        /// already be joined by the caller.
        /// </summary>
        public static string GetJobWorkAnalysisTransferQuery(DateTime startDate, DateTime endDate, string godownIDs)
        {
            return null;
        }
        public static string GetJobWorkAnalysisConsumptionQuery(DateTime startDate, DateTime endDate, string godownIDs)
        {
            return null;
        }

        public static string GetJobWorkAnalysisInwardLessQuery(DateTime startDate, DateTime endDate, string godownIDs)
        {
            return null;
        }

        /// <summary>
        /// Project counterpart of the godown-based job-work triple above, with the same date-range
        /// parameters and projectIDs in place of godownIDs.
        /// </summary>
        public static string GetProjectJobWorkAnalysisTransferQuery(DateTime startDate, DateTime endDate, string projectIDs)
        {
            return null;
        }

        public static string GetProjectJobWorkAnalysisConsumptionQuery(DateTime startDate, DateTime endDate, string projectIDs)
        {
            return null;
        }

        public static string GetProjectJobWorkAnalysisInwardLessQuery(DateTime startDate, DateTime endDate, string projectIDs)
        {
            return null;
        }

        public static string GetMaterialTransferQuery(DateTime startDate, DateTime endDate, string godownIDs)
        {
            return null;
        }
        public static string GetMaterialConsumptionQuery(DateTime startDate, DateTime endDate, string godownIDs)
        {
            return null;
        }

        public static string GetMaterialInwardLessQuery(DateTime startDate, DateTime endDate, string godownIDs)
        {
            return null;
        }

        /// <summary>
        /// The project material methods take both projectIDs and godownIDs, unlike the project
        /// job-work methods, which take projectIDs alone.
        /// </summary>
        public static string GetProjectMaterialTransferQuery(DateTime startDate, DateTime endDate, string projectIDs, string godownIDs)
        {
            return null;
        }

        public static string GetProjectMaterialConsumptionQuery(DateTime startDate, DateTime endDate, string projectIDs, string godownIDs)
        {
            return null;
        }

        public static string GetProjectMaterialInwardLessQuery(DateTime startDate, DateTime endDate, string projectIDs, string godownIDs)
        {
            return null;
        }

        /// <summary>
        /// Sales and purchase order outstanding take only the date range, with no ID filter.
        /// </summary>
        public static string GetSalesOrderOutstandingQuery(DateTime startDate, DateTime endDate)
        {
            return null;
        }
        public static string GetPurchaseOrderOutstandingQuery(DateTime startDate, DateTime endDate)
        {
            return null;
        }
    }
}
