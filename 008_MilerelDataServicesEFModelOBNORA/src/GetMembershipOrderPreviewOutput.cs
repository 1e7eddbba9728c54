/*
 * Carries the result of a membership order preview as an Entity Framework entity that also
 * serializes through WCF data contracts and binary serialization. The result holds membership
 * begin and end dates, billed and payable amounts, display strings for rate structures, a
 * renewable flag and an overall result flag. Only InternalKey, the entity key, is required; every
 * other property is nullable, so a partly filled result can be represented. The static factory
 * takes non-nullable date, decimal and boolean arguments, so an object it builds always has values
 * for those. Direct assignment can still leave them null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    /// <summary>
    /// Container of information about an order preview operation for memberships
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMembershipOrderPreviewOutput")]
    public partial class GetMembershipOrderPreviewOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMembershipOrderPreviewOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MembershipBeginDate">Initial value of the MembershipBeginDate property.</param>
        /// <param name="MembershipEndDate">Initial value of the MembershipEndDate property.</param>
        /// <param name="Amount">Initial value of the Amount property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        /// <param name="BestRateStructure">Initial value of the BestRateStructure property.</param>
        /// <param name="ProductRenewableFlag">Initial value of the ProductRenewableFlag property.</param>
        /// <param name="AmountToPay">Initial value of the AmountToPay property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMembershipOrderPreviewOutput CreateGetMembershipOrderPreviewOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.DateTime MembershipBeginDate, global::System.DateTime MembershipEndDate, global::System.Decimal Amount, global::System.String RateStructures, global::System.String BestRateStructure, global::System.Boolean ProductRenewableFlag, global::System.Decimal AmountToPay, global::System.Boolean operationResult)
        {
            // Each argument goes through its setter, so notifications fire and the key check runs.
            // A fresh object's fields start null, so each non-null argument counts as a change. A
            // null string argument equals the empty field and is skipped.
            GetMembershipOrderPreviewOutput getMembershipOrderPreviewOutput = new GetMembershipOrderPreviewOutput();
            // A null InternalKey throws here, and the remaining arguments are never applied.
            getMembershipOrderPreviewOutput.InternalKey = InternalKey;
            getMembershipOrderPreviewOutput.NavigationKey = NavigationKey;
            // The DateTime argument converts implicitly to DateTime?, so the stored value always
            // has HasValue true. The factory offers no way to leave either date empty.
            getMembershipOrderPreviewOutput.MembershipBeginDate = MembershipBeginDate;
            getMembershipOrderPreviewOutput.MembershipEndDate = MembershipEndDate;
            // Amount and AmountToPay are stored independently. Nothing here derives one from the
            // other or checks that they agree.
            getMembershipOrderPreviewOutput.Amount = Amount;
            // RateStructures and BestRateStructure are plain strings copied as given; neither is
            // parsed or compared with the other.
            getMembershipOrderPreviewOutput.RateStructures = RateStructures;
            getMembershipOrderPreviewOutput.BestRateStructure = BestRateStructure;
            // The bool argument widens to bool?, so a factory-built object never carries the
            // third, null state of ProductRenewableFlag.
            getMembershipOrderPreviewOutput.ProductRenewableFlag = ProductRenewableFlag;
            getMembershipOrderPreviewOutput.AmountToPay = AmountToPay;
            // The lower-case operationResult is the property name declared in the model. Entity
            // Framework matches CLR properties to model properties by name, so renaming it here
            // breaks the mapping.
            getMembershipOrderPreviewOutput.operationResult = operationResult;
            return getMembershipOrderPreviewOutput;
        }
        
        #endregion
        
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                // Equal key text is a no-op, so re-assigning the same key never touches the
                // tracker.
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // False makes the key mandatory; SetValidValue throws a ConstraintException on
                    // null, so a key cannot be cleared after creation.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        
        /// <summary>
        /// Date of the beginning of the membership
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.DateTime? MembershipBeginDate
        {
            get
            {
                return this._MembershipBeginDate;
            }
            set
            {
                // Comparison uses lifted DateTime? inequality. Null against null counts as equal,
                // and null against a value counts as different. Clearing an already-empty date
                // reports nothing, while setting the first date reports a change.
                if (this._MembershipBeginDate != value)
                {
                    this.ReportPropertyChanging("MembershipBeginDate");
                    // The nullable overload of SetValidValue accepts null, in line with
                    // IsNullable=true, and returns the value unchanged.
                    this._MembershipBeginDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MembershipBeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MembershipBeginDate;
        
        /// <summary>
        /// Date of the end of the membership
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.DateTime? MembershipEndDate
        {
            get
            {
                return this._MembershipEndDate;
            }
            set
            {
                // No check ties the end date to the begin date. Either can be set alone, in any
                // order, and an end before the begin is stored as given.
                if (this._MembershipEndDate != value)
                {
                    this.ReportPropertyChanging("MembershipEndDate");
                    this._MembershipEndDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MembershipEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MembershipEndDate;
        
        /// <summary>
        /// Amount of the bill in the order
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Decimal? Amount
        {
            get
            {
                return this._Amount;
            }
            set
            {
                // Decimal equality ignores scale, so 10.0m and 10.00m compare equal. Replacing one
                // with the other reports no change and keeps the scale already stored.
                if (this._Amount != value)
                {
                    this.ReportPropertyChanging("Amount");
                    this._Amount = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Amount");
                }
            }
        }
        private Nullable<global::System.Decimal> _Amount;
        
        /// <summary>
        /// A string containing information about the rate structures applied in the order preview operation, for display purposes
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string RateStructures
        {
            get
            {
                return this._RateStructures;
            }
            set
            {
                if (this._RateStructures != value)
                {
                    this.ReportPropertyChanging("RateStructures");
                    // True lets null through, so the rate structure text can be absent even when
                    // amounts are present.
                    this._RateStructures = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateStructures");
                }
            }
        }
        private string _RateStructures;
        
        /// <summary>
        /// A string containing information about the rate structure applied in the order preview operation (the ideal rate structure out of the available), for display purposes
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string BestRateStructure
        {
            get
            {
                return this._BestRateStructure;
            }
            set
            {
                if (this._BestRateStructure != value)
                {
                    this.ReportPropertyChanging("BestRateStructure");
                    // Stored independently of RateStructures; nothing checks that the best
                    // structure appears in that list.
                    this._BestRateStructure = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BestRateStructure");
                }
            }
        }
        private string _BestRateStructure;
        
        /// <summary>
        /// Flag indicating whether this is renewable
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? ProductRenewableFlag
        {
            get
            {
                return this._ProductRenewableFlag;
            }
            set
            {
                // A bool? has three states, so moving from null to false counts as a change and
                // raises notifications even though neither value is true.
                if (this._ProductRenewableFlag != value)
                {
                    this.ReportPropertyChanging("ProductRenewableFlag");
                    this._ProductRenewableFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductRenewableFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ProductRenewableFlag;
        
        /// <summary>
        /// The amount to pay
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Decimal? AmountToPay
        {
            get
            {
                return this._AmountToPay;
            }
            set
            {
                // Same scale-insensitive decimal comparison as Amount: 5m and 5.00m are treated as
                // the same amount.
                if (this._AmountToPay != value)
                {
                    this.ReportPropertyChanging("AmountToPay");
                    // Any decimal is accepted, including zero or a negative amount; no range or
                    // sign check applies.
                    this._AmountToPay = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AmountToPay");
                }
            }
        }
        private Nullable<global::System.Decimal> _AmountToPay;
        
        /// <summary>
        /// A value indicating if the entire operation result
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Boolean? operationResult
        {
            get
            {
                return this._operationResult;
            }
            set
            {
                // Null is distinct from false here. A caller testing for failure must decide how
                // to treat a result that was never set.
                if (this._operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The string passed to both reports must keep the same lower-case spelling as
                    // the property for the notifications to match it.
                    this._operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
    
    }
}
