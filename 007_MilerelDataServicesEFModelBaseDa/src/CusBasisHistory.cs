// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusBasisHistory")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusBasisHistory : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CusBasisHistory object.
        /// </summary>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="basisCategoryCodeString">Initial value of the BasisCategoryCodeString property.</param>
        /// <param name="startDate">Initial value of the StartDate property.</param>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="addedOn">Initial value of the AddedOn property.</param>
        /// <param name="basisDate">Initial value of the BasisDate property.</param>
        /// <param name="basisTypeCodeString">Initial value of the BasisTypeCodeString property.</param>
        /// <param name="basisValue">Initial value of the BasisValue property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="changedOn">Initial value of the ChangedOn property.</param>
        /// <param name="concurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="endDate">Initial value of the EndDate property.</param>
        public static CusBasisHistory CreateCusBasisHistory(global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String basisCategoryCodeString, global::System.DateTime startDate, global::System.String organizationId, global::System.String addedBy, global::System.DateTime addedOn, global::System.DateTime basisDate, global::System.String basisTypeCodeString, global::System.Decimal basisValue, global::System.String changedBy, global::System.DateTime changedOn, global::System.Int64 concurrencyId, global::System.DateTime endDate)
        {
            // Builds the history row through the setters, so every value passes the same equality
            // check, validation and change reporting as later edits. A fresh instance holds null
            // in every string and Nullable field, 0 in SubCustomerId and DateTime.MinValue in
            // StartDate. Passing 0 or DateTime.MinValue for those two parameters therefore leaves
            // their setters idle, and neither is reported as changed.
            CusBasisHistory cusBasisHistory = new CusBasisHistory();
            // The first five assignments fill the key columns. A null masterCustomerId,
            // basisCategoryCodeString or organizationId throws inside its setter, which stops
            // construction before the later values are assigned.
            cusBasisHistory.MasterCustomerId = masterCustomerId;
            cusBasisHistory.SubCustomerId = subCustomerId;
            cusBasisHistory.BasisCategoryCodeString = basisCategoryCodeString;
            cusBasisHistory.StartDate = startDate;
            cusBasisHistory.OrganizationId = organizationId;
            // addedBy, basisTypeCodeString and changedBy may be null. Null matches the starting
            // field, so such a setter skips its hooks and reports.
            cusBasisHistory.AddedBy = addedBy;
            // addedOn, basisDate, basisValue, changedOn, concurrencyId and endDate arrive as
            // non-nullable parameters and are converted implicitly to their Nullable property
            // types. An entity built here therefore never holds null in these columns. For
            // example, an endDate of DateTime.MinValue still differs from the starting null, so it
            // is stored and reported. Setting one of them to null takes a later assignment to the
            // property.
            cusBasisHistory.AddedOn = addedOn;
            cusBasisHistory.BasisDate = basisDate;
            cusBasisHistory.BasisTypeCodeString = basisTypeCodeString;
            cusBasisHistory.BasisValue = basisValue;
            cusBasisHistory.ChangedBy = changedBy;
            cusBasisHistory.ChangedOn = changedOn;
            cusBasisHistory.ConcurrencyId = concurrencyId;
            cusBasisHistory.EndDate = endDate;
            return cusBasisHistory;
        }

        #endregion
        #region Simple Properties
        
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // An unchanged assignment returns here without hooks or reports. Only a value that
                // differs by string contents goes on to validation.
                if (_MasterCustomerId != value)
                {
                    // The Changing hook receives the incoming value while the getter still returns
                    // the old one. Then come the changing report, the write, the changed report
                    // and the Changed hook, in that order.
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // The false argument makes this first key part non-nullable, so null throws
                    // after the changing report and before the field is written.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // SubCustomerId is the second key part. An int cannot be null, so its overload
                    // takes no flag.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String BasisCategoryCodeString
        {
            get
            {
                return _BasisCategoryCodeString;
            }
            set
            {
                if (_BasisCategoryCodeString != value)
                {
                    OnBasisCategoryCodeStringChanging(value);
                    ReportPropertyChanging("BasisCategoryCodeString");
                    // BasisCategoryCodeString is the third key part and, like MasterCustomerId,
                    // rejects null here.
                    _BasisCategoryCodeString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("BasisCategoryCodeString");
                    OnBasisCategoryCodeStringChanged();
                }
            }
        }
        private global::System.String _BasisCategoryCodeString;
        partial void OnBasisCategoryCodeStringChanging(global::System.String value);
        partial void OnBasisCategoryCodeStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.DateTime StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // DateTime equality compares only ticks and ignores Kind. A value that differs
                // only in Kind from the stored StartDate is treated as unchanged, so it is neither
                // stored nor reported.
                if (_StartDate != value)
                {
                    OnStartDateChanging(value);
                    ReportPropertyChanging("StartDate");
                    // StartDate is the fourth key part. Its overload has no nullability flag
                    // because a DateTime always holds a value.
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                    OnStartDateChanged();
                }
            }
        }
        private global::System.DateTime _StartDate;
        partial void OnStartDateChanging(global::System.DateTime value);
        partial void OnStartDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // OrganizationId is the fifth and last key part, and null is rejected. Two
                    // history rows for the same customer and category can exist only if they
                    // differ in StartDate or OrganizationId.
                    _OrganizationId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // AddedBy is optional, so the true argument lets null through unchanged.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // The comparison is the lifted Nullable one. Two nulls count as equal and skip the
                // update. Null against a date, in either direction, counts as a change. Two dates
                // are compared by their ticks. So clearing a set AddedOn back to null is stored
                // and reported.
                if (_AddedOn != value)
                {
                    OnAddedOnChanging(value);
                    ReportPropertyChanging("AddedOn");
                    // The Nullable<DateTime> overload accepts null, which matches IsNullable=true
                    // on the attribute.
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                    OnAddedOnChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
        partial void OnAddedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnAddedOnChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> BasisDate
        {
            get
            {
                return _BasisDate;
            }
            set
            {
                // BasisDate follows the same lifted comparison as AddedOn: moving between null and
                // a date always counts as a change.
                if (_BasisDate != value)
                {
                    OnBasisDateChanging(value);
                    ReportPropertyChanging("BasisDate");
                    _BasisDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BasisDate");
                    OnBasisDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _BasisDate;
        partial void OnBasisDateChanging(Nullable<global::System.DateTime> value);
        partial void OnBasisDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BasisTypeCodeString
        {
            get
            {
                return _BasisTypeCodeString;
            }
            set
            {
                if (_BasisTypeCodeString != value)
                {
                    OnBasisTypeCodeStringChanging(value);
                    ReportPropertyChanging("BasisTypeCodeString");
                    _BasisTypeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BasisTypeCodeString");
                    OnBasisTypeCodeStringChanged();
                }
            }
        }
        private global::System.String _BasisTypeCodeString;
        partial void OnBasisTypeCodeStringChanging(global::System.String value);
        partial void OnBasisTypeCodeStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> BasisValue
        {
            get
            {
                return _BasisValue;
            }
            set
            {
                // Decimal equality compares numeric value and ignores scale. For example,
                // assigning 1.00m when 1.0m is stored counts as equal, so the setter returns early
                // and the stored 1.0m keeps its single decimal place.
                if (_BasisValue != value)
                {
                    OnBasisValueChanging(value);
                    ReportPropertyChanging("BasisValue");
                    // The Nullable<decimal> overload takes no flag and accepts null, so BasisValue
                    // can be cleared.
                    _BasisValue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BasisValue");
                    OnBasisValueChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _BasisValue;
        partial void OnBasisValueChanging(Nullable<global::System.Decimal> value);
        partial void OnBasisValueChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // ChangedBy, like AddedBy, is an optional string, and the true argument
                    // permits null.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                if (_ChangedOn != value)
                {
                    OnChangedOnChanging(value);
                    ReportPropertyChanging("ChangedOn");
                    // ChangedOn is written the same way as AddedOn. Nothing in this setter
                    // compares it with AddedOn, so any date or null is accepted.
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                    OnChangedOnChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
        partial void OnChangedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnChangedOnChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // The attribute does not mark ConcurrencyId as a key, and this setter imposes no
                // range, so any long, including 0 or a negative number, or null is stored once it
                // differs from the current value.
                if (_ConcurrencyId != value)
                {
                    OnConcurrencyIdChanging(value);
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                    OnConcurrencyIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ConcurrencyId;
        partial void OnConcurrencyIdChanging(Nullable<global::System.Int64> value);
        partial void OnConcurrencyIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // Nothing in this setter compares EndDate with StartDate. A null EndDate, or one
                // earlier than StartDate, is accepted as long as it differs from the stored value.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    // The write of EndDate falls between the two change reports. If the Changing
                    // hook throws, neither the field nor the reports are touched.
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();

        #endregion

    
    }
}
