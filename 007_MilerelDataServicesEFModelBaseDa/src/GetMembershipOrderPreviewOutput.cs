/*
 * Holds the result fields of a membership order preview as an Entity Framework entity: a required
 * key, a navigation string, begin and end dates, two decimal amounts, two rate-structure strings,
 * a renewable flag and a boolean operation result. Every property except InternalKey is nullable
 * in the model. However, the static factory takes non-nullable DateTime, Decimal and Boolean
 * arguments, so an object it builds always has those six values set. All setters follow the same
 * order: skip when unchanged, raise the inherited changing notification, store through
 * StructuralObject.SetValidValue, then raise the changed notification.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    
    /// <summary>
    /// Same EDM, binary and data-contract mapping as the other entity types. IsReference=true means
    /// a shared instance is serialized once and referenced elsewhere.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMembershipOrderPreviewOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetMembershipOrderPreviewOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetMembershipOrderPreviewOutput object.
        /// </summary>
        public static GetMembershipOrderPreviewOutput CreateGetMembershipOrderPreviewOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.DateTime MembershipBeginDate, global::System.DateTime MembershipEndDate, global::System.Decimal Amount, global::System.String RateStructures, global::System.String BestRateStructure, global::System.Boolean ProductRenewableFlag, global::System.Decimal AmountToPay, global::System.Boolean operationResult)
        {
            // Each non-nullable argument is implicitly converted to its Nullable property type.
            // For example, Amount 10.5m is stored as a Decimal? holding 10.5. The factory
            // therefore cannot leave the dates, amounts or flags null, and callers who need a null
            // must set the property after creation.
            GetMembershipOrderPreviewOutput getMembershipOrderPreviewOutput = new GetMembershipOrderPreviewOutput();
            // On the new object _InternalKey is null, so a null argument fails the setter's
            // inequality guard and the non-null check is skipped.
            getMembershipOrderPreviewOutput.InternalKey = InternalKey;
            getMembershipOrderPreviewOutput.NavigationKey = NavigationKey;
            getMembershipOrderPreviewOutput.MembershipBeginDate = MembershipBeginDate;
            getMembershipOrderPreviewOutput.MembershipEndDate = MembershipEndDate;
            getMembershipOrderPreviewOutput.Amount = Amount;
            getMembershipOrderPreviewOutput.RateStructures = RateStructures;
            getMembershipOrderPreviewOutput.BestRateStructure = BestRateStructure;
            getMembershipOrderPreviewOutput.ProductRenewableFlag = ProductRenewableFlag;
            getMembershipOrderPreviewOutput.AmountToPay = AmountToPay;
            // The parameter shares its name with the lower-case property; the instance qualifier
            // on the left makes this assign the property.
            getMembershipOrderPreviewOutput.operationResult = operationResult;
            return getMembershipOrderPreviewOutput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// The single entity key of this type, declared non-nullable.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null by throwing once the guard
                    // lets a change through.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        #endregion

        #region Primitive Properties
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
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
                    // Passing true lets a null navigation key be stored as given.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        #endregion
    
        #region Primitive Properties
        /// <summary>
        /// Nullable in both the model and the CLR type, so an unset date is held as null rather
        /// than as any DateTime value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MembershipBeginDate
        {
            get
            {
                return _MembershipBeginDate;
            }
            set
            {
                // Comparison is lifted over Nullable: null against null counts as equal and skips
                // notifications, while null against a date, or two different dates, counts as a
                // change.
                if (_MembershipBeginDate != value)
                {
                    ReportPropertyChanging("MembershipBeginDate");
                    // This SetValidValue overload takes no isNullable argument, so it performs no
                    // null check.
                    _MembershipBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipBeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MembershipBeginDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MembershipEndDate
        {
            get
            {
                return _MembershipEndDate;
            }
            set
            {
                if (_MembershipEndDate != value)
                {
                    ReportPropertyChanging("MembershipEndDate");
                    _MembershipEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MembershipEndDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Amount
        {
            get
            {
                return _Amount;
            }
            set
            {
                // Decimal equality ignores trailing zeros. Changing 10.50m to 10.5m therefore
                // counts as no change, and the stored value keeps its original scale.
                if (_Amount != value)
                {
                    ReportPropertyChanging("Amount");
                    _Amount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Amount");
                }
            }
        }
        private Nullable<global::System.Decimal> _Amount;
    
        /// <summary>
        /// Nullable string; the factory forwards whatever it receives, including null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                if (_RateStructures != value)
                {
                    ReportPropertyChanging("RateStructures");
                    // Passing true lets SetValidValue accept null here.
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        private global::System.String _RateStructures;
    
        /// <summary>
        /// Kept as its own string; no code in this type relates it to RateStructures.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BestRateStructure
        {
            get
            {
                return _BestRateStructure;
            }
            set
            {
                if (_BestRateStructure != value)
                {
                    ReportPropertyChanging("BestRateStructure");
                    _BestRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BestRateStructure");
                }
            }
        }
        private global::System.String _BestRateStructure;
    
        /// <summary>
        /// Three states are possible: true, false, or null when no value has been set or it was
        /// cleared after creation.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ProductRenewableFlag
        {
            get
            {
                return _ProductRenewableFlag;
            }
            set
            {
                // Changing between false and null counts as a change and raises both
                // notifications.
                if (_ProductRenewableFlag != value)
                {
                    ReportPropertyChanging("ProductRenewableFlag");
                    _ProductRenewableFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductRenewableFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ProductRenewableFlag;
    
        /// <summary>
        /// A second nullable decimal, independent of Amount; nothing here derives one from the
        /// other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> AmountToPay
        {
            get
            {
                return _AmountToPay;
            }
            set
            {
                // Same lifted comparison as Amount, so 0m and null are different values and
                // switching between them notifies.
                if (_AmountToPay != value)
                {
                    ReportPropertyChanging("AmountToPay");
                    _AmountToPay = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AmountToPay");
                }
            }
        }
        private Nullable<global::System.Decimal> _AmountToPay;
    
        /// <summary>
        /// Nullable flag whose lower-case name is what the change notifications and serialized
        /// member use, so renaming it changes the reported property name.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // A null-to-true transition counts as a change; setting the same flag twice raises
                // notifications only the first time.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        #endregion
    
    }
}
