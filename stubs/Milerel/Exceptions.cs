// Stand-in for the platform's exceptions (Milerel.DataServices.Common.Exceptions).
using System;
using System.Collections;
using System.Linq;

namespace Milerel.DataServices.Common.Exceptions
{
    public class BusinessException : Exception
    {
        public BusinessException(string message) : base(message) { }
        public BusinessException(string message, Exception inner) : base(message, inner) { }

        /// <summary>Carries a business-object collection's validation issues, one message each.</summary>
        public BusinessException(IEnumerable validationIssues) : base(Describe(validationIssues)) { }

        static string Describe(IEnumerable issues)
        {
            return string.Join("; ", issues.Cast<object>().Select(i =>
            {
                var p = i.GetType().GetProperty("Message");
                return p == null ? i.ToString() : Convert.ToString(p.GetValue(i, null));
            }));
        }
    }

    public class RuntimeException : Exception
    {
        public RuntimeException(string message) : base(message) { }
        public RuntimeException(string message, Exception inner) : base(message, inner) { }
    }
}

namespace Milerel.DataServices.Common.Exceptions
{
    /// <summary>Builds the faults a data-service operation throws back to its caller (HTTP 400).</summary>
    public static class ExceptionManager
    {
        public static System.Data.Services.DataServiceException CreateException(string message)
        {
            return new System.Data.Services.DataServiceException(400, message);
        }

        /// <summary>The message lists a business-object collection's validation issues.</summary>
        public static System.Data.Services.DataServiceException CreateValidationException(string message, IEnumerable validationIssues)
        {
            return new System.Data.Services.DataServiceException(400, "ValidationIssues", message, "en-US", new BusinessException(validationIssues));
        }

        public static System.Data.Services.DataServiceException CreateValidationIssueException(string message, string friendlyMessage)
        {
            return new System.Data.Services.DataServiceException(400, friendlyMessage, message, "en-US", null);
        }
    }
}
