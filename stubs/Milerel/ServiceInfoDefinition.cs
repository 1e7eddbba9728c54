// Stand-in for the platform's service information (Milerel.DataServices.Common.ServiceInfoDefinition):
// the validation issues a data model configures, each with its default response.
using System.Collections.Generic;

namespace Milerel.DataServices.Common.ServiceInfoDefinition
{
    public class ServiceInformation
    {
        public List<ValidationIssue> ValidationIssues { get; } = new List<ValidationIssue>();
    }

    public class ValidationIssue
    {
        public string Name { get; set; }
        public string DefaultResponse { get; set; }
    }
}
