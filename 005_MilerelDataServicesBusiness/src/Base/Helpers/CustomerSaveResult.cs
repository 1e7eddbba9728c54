/*
 * Holds a customer-save outcome with duplicate-check details; nullable duplicate flags keep "not
 * set" distinct from false.
 */
namespace Milerel.DataServices.Business.Base.Helpers
{

    internal class CustomerSaveResult
    {
        public bool IsCustomerSaved { get; set; }
        public bool? HasDuplicates { get; set; }
        public bool? HasSingleDuplicate { get; set; }
        public bool? DoesDuplicateHasSSO { get; set; }
        public string EmailOfDuplicateCustomer { get; set; }
        public bool AlertDuplicateCustomerToContinue { get; set; }
    }
}
