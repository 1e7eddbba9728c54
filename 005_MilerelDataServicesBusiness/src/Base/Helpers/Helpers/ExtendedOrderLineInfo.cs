/*
 * Describes one order line's product: the id, line number and name are fixed at construction,
 * while the record type code, CRM360 flag and descriptions stay settable afterwards. The
 * five-argument constructor starts both descriptions as empty strings; the seven-argument one
 * stores whatever it receives.
 */
namespace Milerel.DataServices.Business.Base.Helpers.Helpers
{
    internal class ExtendedOrderLineInfo
    {
        /// <summary>
        /// Readonly, assigned only by the constructors and exposed through getter-only properties.
        /// </summary>
        private readonly long _productId;
        private readonly int _orderLineNumber;
        private readonly string _productName;
        /// <summary>
        /// Not readonly: each backs a property with a setter, so callers can revise these after
        /// construction.
        /// </summary>
        private string _mbrGroupDetailRecordTypeCode;
        private bool _includeInCRM360Flag;
        private string _shortDescription;
        private string _longDescription;

        public ExtendedOrderLineInfo(long productId, int orderLineNumber, string productName, string mbrGroupDetailRecordTypeCode, bool includeInCRM360Flag)
        {
            _productId = productId;
            _orderLineNumber = orderLineNumber;
            _productName = productName;
            _mbrGroupDetailRecordTypeCode = mbrGroupDetailRecordTypeCode;
            _includeInCRM360Flag = includeInCRM360Flag;
            _shortDescription = string.Empty; // setting the default value
            _longDescription = string.Empty; // setting the default value
        }

        /// <summary>
        /// Descriptions are stored as passed, with no null check, so unlike the shorter overload
        /// they can end up null.
        /// </summary>
        public ExtendedOrderLineInfo(long productId, int orderLineNumber, string productName, string mbrGroupDetailRecordTypeCode, bool includeInCRM360Flag, string shortDescription, string longDescription)
        {
            _productId = productId;
            _orderLineNumber = orderLineNumber;
            _productName = productName;
            _mbrGroupDetailRecordTypeCode = mbrGroupDetailRecordTypeCode;
            _includeInCRM360Flag = includeInCRM360Flag;
            _shortDescription = shortDescription;
            _longDescription = longDescription;
        }

        public int OrderLineNumber
        {
            get { return _orderLineNumber; }
        }

        public string ProductName
        {
            get { return _productName; }
        }

        /// <summary>
        /// Settable, so the code read at construction can be replaced later; the product id, line
        /// number and name cannot.
        /// </summary>
        public string MbrGroupDetailRecordTypeCode
        {
            get { return _mbrGroupDetailRecordTypeCode; }
            set { _mbrGroupDetailRecordTypeCode = value; }
        }

        public long ProductId
        {
            get { return _productId; }
        }

        public bool IncludeInCRM360Flag
        {
            get { return _includeInCRM360Flag; }
            set { _includeInCRM360Flag = value; }
        }

        public string ShortDescription
        {
            get { return _shortDescription; }
            set { _shortDescription = value; }
        }

        public string LongDescription
        {
            get { return _longDescription; }
            set { _longDescription = value; }
        }
    }
}
