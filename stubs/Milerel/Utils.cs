// Stand-in for the platform's helpers (Utils, ReflectionHelper, Constants): the signed-in
// user's organisation, the operator name, the upload path and other settings come from the host's
// appSettings; with a web request, the user comes from it.
using System;
using System.Configuration;
using System.Web;
using Milerel.Logging;

namespace Milerel.DataServices.Common.Helpers
{
    public static class Utils
    {
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        static string Setting(string key) { return ConfigurationManager.AppSettings[key] ?? string.Empty; }

        public static string CurrentOrgIdOfAuthnUser { get { return Setting("OrganizationId"); } }
        public static string CurrentOrgUnitIdOfAuthnUser { get { return Setting("OrganizationUnitId"); } }

        public static string CurrentAuthenticatedUserFromHttpRequest
        {
            get
            {
                var user = HttpContext.Current == null ? null : HttpContext.Current.User;
                return user != null && user.Identity.IsAuthenticated ? user.Identity.Name : Setting("AuthenticatedUser");
            }
        }

        public static string CurrentAuthenticatedDataFromHttpRequest { get { return Setting("AuthenticatedUserData"); } }

        public static string ComputedAddModOperFromHttpRequest
        {
            get
            {
                string user = CurrentAuthenticatedUserFromHttpRequest;
                return string.IsNullOrEmpty(user) ? Setting("AddModOper") : user.ToUpperInvariant();
            }
        }

        public static string GetDataServicesFileUploadPath() { return Setting("DataServicesFileUploadPath"); }

        public static string GetMilerelConfigValue(string section, string key, string attribute)
        {
            return Setting(section + "." + key + "." + attribute);
        }

        public static void WriteToLog(string message, Exception ex = null) { _logger.ErrorException(message, ex); }
    }
}

namespace Milerel.DataServices.Common.Helpers
{
    public static class ReflectionHelper
    {
        /// <summary>The name of the property a lambda such as x => x.Name reads.</summary>
        public static string GetPropertyName<T, TProperty>(System.Linq.Expressions.Expression<Func<T, TProperty>> property)
        {
            var body = property.Body as System.Linq.Expressions.UnaryExpression;
            var member = (System.Linq.Expressions.MemberExpression)(body != null ? body.Operand : property.Body);
            return member.Member.Name;
        }

        /// <summary>The folder the running program's assemblies are in.</summary>
        public static string GetBinFolderPath() { return AppDomain.CurrentDomain.BaseDirectory; }
    }
}

namespace Milerel.DataServices.Common.CodeTable
{
    public static class Constants
    {
        public static class Characters
        {
            public const string Dash = "-";
        }
    }
}
