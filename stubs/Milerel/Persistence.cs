// Stand-in for the platform's persistence assembly (Milerel.Persistence): the session-state
// contract the operations receive, and a report-server stand-in that builds report addresses
// from the host's appSettings ("ReportServerUrl").
using System;
using System.Collections.Specialized;
using System.Configuration;
using System.Linq;

namespace Milerel.Persistence
{
    public interface IBocStateProvider
    {
        object Get(string key);
        void Set(string key, object value);
        void Save();
    }

    public static class BusinessObjectsInterface
    {
        static string Address(string orgId, string orgUnitId, string reportName, NameValueCollection query)
        {
            string root = (ConfigurationManager.AppSettings["ReportServerUrl"] ?? "http://127.0.0.1/reports").TrimEnd('/');
            string q = string.Join("&", query.AllKeys.SelectMany(k => query.GetValues(k).Select(v => Uri.EscapeDataString(k) + "=" + Uri.EscapeDataString(v))));
            return root + "/" + orgId + "/" + orgUnitId + "/" + Uri.EscapeDataString(reportName) + (q.Length > 0 ? "?" + q : "");
        }

        public static string GenerateReportURL(string orgId, string orgUnitId, string name, bool instance, out string reportName, out string reportPath, out string status)
        {
            reportName = name;
            reportPath = Address(orgId, orgUnitId, name, new NameValueCollection { { "instance", instance ? "Y" : "N" } });
            status = "OK";
            return reportPath;
        }

        public static string OnlineReportGenerateURL(string orgId, string orgUnitId, string reportName, NameValueCollection reportParams, ref string status)
        {
            status = "OK";
            return Address(orgId, orgUnitId, reportName, reportParams);
        }

        static string Webi(string orgId, string orgUnitId, string reportName, NameValueCollection reportParams, ref string status, string userId, string format)
        {
            var query = new NameValueCollection(reportParams) { { "format", format }, { "user", userId ?? "" } };
            status = "OK";
            return Address(orgId, orgUnitId, reportName, query);
        }

        public static string GenerateWebiReportURL(string orgId, string orgUnitId, string reportName, NameValueCollection reportParams, ref string status, string userId, string userData)
        {
            return Webi(orgId, orgUnitId, reportName, reportParams, ref status, userId, "PDF");
        }

        public static string GenerateWebiReportHTML(string orgId, string orgUnitId, string reportName, NameValueCollection reportParams, ref string status, string userId, string userData)
        {
            return Webi(orgId, orgUnitId, reportName, reportParams, ref status, userId, "HTML");
        }
    }
}
