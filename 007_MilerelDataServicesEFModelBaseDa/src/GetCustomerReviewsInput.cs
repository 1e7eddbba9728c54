/*
 * Request object for a paged customer-review lookup, built as an Entity Framework entity so that
 * it can be tracked and serialized like the other data-model types. The static factory fills every
 * scalar in one call, and each property setter follows the same steps: compare with the stored
 * value, raise the inherited changing notification, store the value through
 * StructuralObject.SetValidValue, then raise the changed notification. InternalKey is the entity
 * key. All other properties are nullable, so an object made with new and never filled in carries
 * nulls for paging, filters and sort. The DataContract, Serializable and EdmEntityType attributes
 * let the same object pass through WCF, binary serialization and the EF model.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerReviewsInput")]
    public class GetCustomerReviewsInput : BusinessEntity
    {
        /// <summary>
        /// Creates an instance and sets all eleven values through the property setters, so each
        /// assignment raises the same notifications as a normal set. SubCustomerId, PageNumber,
        /// PageSize and the two review flags are taken as plain Int32 and Boolean even though the
        /// properties are nullable. A fresh field is null, so any supplied number differs from it
        /// and is stored: PageNumber 0 becomes 0, not null. Use the default constructor instead to
        /// leave any of these null.
        /// </summary>
        public static GetCustomerReviewsInput CreateGetCustomerReviewsInput(string InternalKey, string NavigationKey, string MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int32 PageNumber, global::System.Int32 PageSize, global::System.Boolean OpenReviewsOnly, global::System.Boolean ClosedReviewsOnly, string SortKeyword, string RateStructuresString, string CurrencyCode)
        {
            GetCustomerReviewsInput getCustomerReviewsInput = new GetCustomerReviewsInput();
            // On a new object _InternalKey is still null, so passing null here makes the setter's
            // inequality test false. SetValidValue is then skipped and no exception is raised; the
            // key stays null until a non-null value is assigned.
            getCustomerReviewsInput.InternalKey = InternalKey;
            getCustomerReviewsInput.NavigationKey = NavigationKey;
            getCustomerReviewsInput.MasterCustomerId = MasterCustomerId;
            getCustomerReviewsInput.SubCustomerId = SubCustomerId;
            getCustomerReviewsInput.PageNumber = PageNumber;
            getCustomerReviewsInput.PageSize = PageSize;
            getCustomerReviewsInput.OpenReviewsOnly = OpenReviewsOnly;
            getCustomerReviewsInput.ClosedReviewsOnly = ClosedReviewsOnly;
            getCustomerReviewsInput.SortKeyword = SortKeyword;
            getCustomerReviewsInput.RateStructuresString = RateStructuresString;
            getCustomerReviewsInput.CurrencyCode = CurrencyCode;
            return getCustomerReviewsInput;
        }
        #region Primitive Properties
    
        /// <summary>
        /// EntityKeyProperty=true makes this the entity key. Passing false to SetValidValue means a
        /// null assignment over a non-null value raises a ConstraintException instead of being
        /// stored.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, so assigning an equal string, for example "A1" over
                // "A1", returns early and raises no notifications. The same early return applies
                // in every setter below.
                if (_InternalKey != value)
                {
                    // The changing notification goes out before the field is written and the
                    // changed notification after it, so listeners see the old value first and the
                    // new value second; swapping the order would hand them the wrong snapshot.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so clearing NavigationKey is allowed.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private string _MasterCustomerId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Int32? comparison is lifted: null != null is false, and null != 5 is true.
                // Setting null on an unset value therefore does nothing, while the first non-null
                // value is always stored and reported.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The nullable overload of SetValidValue returns the value as given, including
                    // null, so no range check is applied to the customer number, page number or
                    // page size.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32? _SubCustomerId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? PageNumber
        {
            get
            {
                return _PageNumber;
            }
            set
            {
                if (_PageNumber != value)
                {
                    ReportPropertyChanging("PageNumber");
                    _PageNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                }
            }
        }
        private global::System.Int32? _PageNumber;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                }
            }
        }
        private global::System.Int32? _PageSize;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? OpenReviewsOnly
        {
            get
            {
                return _OpenReviewsOnly;
            }
            set
            {
                // Each flag is set and stored independently. Nothing in this class stops
                // OpenReviewsOnly and ClosedReviewsOnly from both being true or both null.
                if (_OpenReviewsOnly != value)
                {
                    ReportPropertyChanging("OpenReviewsOnly");
                    _OpenReviewsOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OpenReviewsOnly");
                }
            }
        }
        private global::System.Boolean? _OpenReviewsOnly;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? ClosedReviewsOnly
        {
            get
            {
                return _ClosedReviewsOnly;
            }
            set
            {
                if (_ClosedReviewsOnly != value)
                {
                    ReportPropertyChanging("ClosedReviewsOnly");
                    _ClosedReviewsOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ClosedReviewsOnly");
                }
            }
        }
        private global::System.Boolean? _ClosedReviewsOnly;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string SortKeyword
        {
            get
            {
                return _SortKeyword;
            }
            set
            {
                if (_SortKeyword != value)
                {
                    ReportPropertyChanging("SortKeyword");
                    // The sort keyword and the rate-structure and currency strings below are
                    // stored exactly as given. Null is accepted and no format is checked.
                    _SortKeyword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortKeyword");
                }
            }
        }
        private string _SortKeyword;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RateStructuresString
        {
            get
            {
                return _RateStructuresString;
            }
            set
            {
                if (_RateStructuresString != value)
                {
                    ReportPropertyChanging("RateStructuresString");
                    _RateStructuresString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructuresString");
                }
            }
        }
        private string _RateStructuresString;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private string _CurrencyCode;

        #endregion
    
    }
}
