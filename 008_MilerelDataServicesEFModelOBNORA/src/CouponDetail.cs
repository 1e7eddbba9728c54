// Entity class that this model names; it was declared only in the Base model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CouponDetail")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class CouponDetail : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CouponDetail object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="Amount">Initial value of the Amount property.</param>
        /// <param name="SystemFlag">Initial value of the SystemFlag property.</param>
        public static CouponDetail CreateCouponDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description, global::System.Decimal Amount, global::System.Boolean SystemFlag)
        {
            // Builds a detached CouponDetail through the setters, so the hooks and notifications
            // run. The decimal and bool arguments convert implicitly to Nullable, so Amount and
            // SystemFlag start non-null. For example, passing 10.50m gives Amount.HasValue true
            // with the value 10.50.
            CouponDetail couponDetail = new CouponDetail();
            // A null InternalKey goes through without error on a new object. The field is already
            // null, so the setter returns before its null check and the key stays null.
            couponDetail.InternalKey = InternalKey;
            couponDetail.NavigationKey = NavigationKey;
            couponDetail.Code = Code;
            couponDetail.Description = Description;
            couponDetail.Amount = Amount;
            couponDetail.SystemFlag = SystemFlag;
            return couponDetail;
        }
        #endregion

        #region Primitive Properties

        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Compares string content ordinally, so assigning the same key text again is
                // skipped with no notifications.
                if (_InternalKey != value)
                {
                    // The hook sees the old field and the new argument before anything changes. An
                    // exception thrown from an implementation stops the assignment before the
                    // tracker hears of it.
                    OnInternalKeyChanging(value);
                    // Notifies before the store. InternalKey is the entity key, so the tracker
                    // refuses this change on an attached entity that is not newly added.
                    ReportPropertyChanging("InternalKey");
                    // Null gets here only when the key already holds a value, and the false
                    // argument then makes SetValidValue throw rather than store null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Only the InternalKey property writes this field. A direct write elsewhere would skip the
        /// hooks and leave the tracker unaware of the new key.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // True allows null, so NavigationKey, Code and Description can all be cleared
                    // by assigning null. The assignment is reported like any other change.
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
        /// There are no comments for Property Code in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                if (_Code != value)
                {
                    OnCodeChanging(value);
                    ReportPropertyChanging("Code");
                    _Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                    OnCodeChanged();
                }
            }
        }
        private global::System.String _Code;
        partial void OnCodeChanging(global::System.String value);
        partial void OnCodeChanged();

        /// <summary>
        /// There are no comments for Property Description in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();

        /// <summary>
        /// There are no comments for Property Amount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> Amount
        {
            get
            {
                return _Amount;
            }
            set
            {
                // Decimal equality compares numeric value, not scale. Assigning 10.5 over a stored
                // 10.50 is therefore skipped, and the field keeps its two decimal places. Going
                // from null to 0 is a change.
                if (_Amount != value)
                {
                    OnAmountChanging(value);
                    ReportPropertyChanging("Amount");
                    // The single-argument overload stores the nullable decimal as given, including
                    // null.
                    _Amount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Amount");
                    OnAmountChanged();
                }
            }
        }
        /// <summary>
        /// This field holds the amount exactly as assigned, because only an unequal value replaces
        /// it. It can still be null after construction if a caller sets Amount to null later.
        /// </summary>
        private Nullable<global::System.Decimal> _Amount;
        partial void OnAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnAmountChanged();

        /// <summary>
        /// There are no comments for Property SystemFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> SystemFlag
        {
            get
            {
                return _SystemFlag;
            }
            set
            {
                // Moving from null to false is reported as a change even though both read as "not
                // set" to a caller that tests only for true.
                if (_SystemFlag != value)
                {
                    OnSystemFlagChanging(value);
                    ReportPropertyChanging("SystemFlag");
                    _SystemFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SystemFlag");
                    OnSystemFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SystemFlag;
        partial void OnSystemFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSystemFlagChanged();
        #endregion

        #region Navigation Properties

        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail in the schema.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "ShoppingCartOrderSummaryOutput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput CouponSavings
        {
            get
            {
                // Reads through the EntityReference for the ShoppingCartOrderSummaryOutput end of
                // the relationship. Value is null when no related entity is present or loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "ShoppingCartOrderSummaryOutput").Value;
            }
            // Writes through the same reference's Value. Assigning an entity replaces any current
            // link, and assigning null removes the link rather than being ignored.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "ShoppingCartOrderSummaryOutput").Value = value;
            }
        }

        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput> CouponSavingsReference
        {
            get
            {
                // Returns the EntityReference object itself, which gives access to Load, IsLoaded
                // and EntityKey for the same relationship that CouponSavings reads through.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "ShoppingCartOrderSummaryOutput");
            }
            set
            {
                // Null is ignored here, unlike in CouponSavings. A non-null reference goes to
                // InitializeRelatedReference, which attaches a reference built elsewhere, such as
                // during deserialization, to this entity.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }

        #endregion

    }
}
