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
