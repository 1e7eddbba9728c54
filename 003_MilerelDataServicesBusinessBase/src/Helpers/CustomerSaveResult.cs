namespace Milerel.DataServices.Business.Base.Helpers
{
    /// <summary>
    /// Provides the Result when Customer is Duplicate and Having SSO
    /// </summary>
    internal class CustomerSaveResult
    {
        /// <summary>
        /// Gets or sets a value indicating whether the customer is saved.
        /// </summary>
        /// <value>
        /// <c>true</c> if the customer is saved; otherwise, <c>false</c>.
        /// </value>
        public bool IsCustomerSaved { get; set; }

        /// <summary>
        /// Gets or sets a value indicating whether this instance has duplicates.
        /// </summary>
        /// <value>
        /// <c>true</c> if this instance has duplicates; otherwise, <c>false</c>.
        /// </value>
        public bool? HasDuplicates { get; set; }

        /// <summary>
        /// Nullable like HasDuplicates and DoesDuplicateHasSSO, so a third state besides true and
        /// false can be carried.
        /// </summary>
        public bool? HasSingleDuplicate { get; set; }

        /// <summary>
        /// Gets or sets a value indicating whether [dup has SSO].
        /// </summary>
        /// <value>
        /// <c>true</c> if [dup has SSO]; otherwise, <c>false</c>.
        /// </value>
        public bool? DoesDuplicateHasSSO { get; set; }

        /// <summary>
        /// Gets or sets the email address of duplicate record.
        /// </summary>
        /// <value>
        /// The email of duplicate customer.
        /// </value>
        public string EmailOfDuplicateCustomer { get; set; }

        /// <summary>
        /// Gets or sets a value indicating whether [alert duplicate customer to continue].
        /// </summary>
        /// <value>
        /// <c>true</c> if [alert duplicate customer to continue]; otherwise, <c>false</c>.
        /// </value>
        public bool AlertDuplicateCustomerToContinue { get; set; }
    }
}
