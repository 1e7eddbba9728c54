/*
 * Holds the parameters for fetching a shopping cart order: an entity key, a navigation key, an
 * order session state key, an order number, and two nullable flags, UseBPAAudit and IsRenewal. The
 * static factory fills every member through the public setters, so each value passes the same
 * inequality check, partial hooks, change reports and SetValidValue call as a direct assignment. A
 * setter does nothing when the new value equals the stored one. Each string setter passes a flag
 * that decides whether SetValidValue accepts null; the Boolean setters store null as given.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [DataContract(IsReference = true), Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetShoppingCartOrderInput")]
    public partial class GetShoppingCartOrderInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetShoppingCartOrderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderSessionStateKey">Initial value of the OrderSessionStateKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="UseBPAAudit">Initial value of the UseBPAAudit property.</param>
        /// <param name="IsRenewal">Initial value of the IsRenewal property.</param>
        public static GetShoppingCartOrderInput CreateGetShoppingCartOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderSessionStateKey, global::System.String OrderNumber, global::System.Boolean UseBPAAudit, global::System.Boolean IsRenewal)
        {
            // Every field of the new instance starts null. Assignments of null below are therefore
            // skipped by the setters' inequality checks and raise no exceptions or notifications.
            GetShoppingCartOrderInput getShoppingCartOrderInput = new GetShoppingCartOrderInput();
            getShoppingCartOrderInput.InternalKey = InternalKey;
            getShoppingCartOrderInput.NavigationKey = NavigationKey;
            getShoppingCartOrderInput.OrderSessionStateKey = OrderSessionStateKey;
            getShoppingCartOrderInput.OrderNumber = OrderNumber;
            // UseBPAAudit and IsRenewal arrive as plain bool and widen to Nullable<bool>. For
            // example, passing false and true yields UseBPAAudit == false and IsRenewal == true,
            // not null.
            getShoppingCartOrderInput.UseBPAAudit = UseBPAAudit;
            getShoppingCartOrderInput.IsRenewal = IsRenewal;
            return getShoppingCartOrderInput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the entity key; its setter passes false so SetValidValue rejects a null
        /// that would replace a non-null key.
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
                // The comparison guards the whole body, so repeating an assignment of the same key
                // causes no hook calls or change reports.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // A ConstraintException here leaves _InternalKey unchanged, but
                    // ReportPropertyChanging and OnInternalKeyChanging have already run for the
                    // attempted value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so NavigationKey can be cleared by assigning
                    // null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// OrderSessionStateKey is marked IsNullable=false in its attribute.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrderSessionStateKey
        {
            get
            {
                return _OrderSessionStateKey;
            }
            set
            {
                if (_OrderSessionStateKey != value)
                {
                    OnOrderSessionStateKeyChanging(value);
                    ReportPropertyChanging("OrderSessionStateKey");
                    // The setter passes true to SetValidValue, so this line stores null without
                    // throwing.
                    _OrderSessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionStateKey");
                    OnOrderSessionStateKeyChanged();
                }
            }
        }
        private global::System.String _OrderSessionStateKey;
        partial void OnOrderSessionStateKeyChanging(global::System.String value);
        partial void OnOrderSessionStateKeyChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    // OrderNumber is kept as a string, so values such as "00123" keep their
                    // leading zeros; no numeric parsing happens here.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
        /// <summary>
        /// UseBPAAudit can be null, true or false after construction; only the factory path
        /// guarantees an initial non-null value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> UseBPAAudit
        {
            get
            {
                return _UseBPAAudit;
            }
            set
            {
                // Lifted comparison: changing from null to false counts as a change, and false to
                // false does not.
                if (_UseBPAAudit != value)
                {
                    OnUseBPAAuditChanging(value);
                    ReportPropertyChanging("UseBPAAudit");
                    // The Nullable overload of SetValidValue has no null check, so clearing the
                    // flag with null is allowed.
                    _UseBPAAudit = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UseBPAAudit");
                    OnUseBPAAuditChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _UseBPAAudit;
        partial void OnUseBPAAuditChanging(Nullable<global::System.Boolean> value);
        partial void OnUseBPAAuditChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsRenewal
        {
            get
            {
                return _IsRenewal;
            }
            set
            {
                // IsRenewal follows the same lifted comparison: true over true is skipped, and
                // null over true runs the full change sequence.
                if (_IsRenewal != value)
                {
                    OnIsRenewalChanging(value);
                    ReportPropertyChanging("IsRenewal");
                    _IsRenewal = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsRenewal");
                    OnIsRenewalChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance created with new and holds the factory's bool value
        /// otherwise.
        /// </summary>
        private Nullable<global::System.Boolean> _IsRenewal;
        partial void OnIsRenewalChanging(Nullable<global::System.Boolean> value);
        partial void OnIsRenewalChanged();

        #endregion

    }
}
