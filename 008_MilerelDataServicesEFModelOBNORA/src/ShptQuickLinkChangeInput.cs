/*
 * Defines an Entity Framework entity of five strings: InternalKey, the only non-nullable entity
 * key, plus nullable NavigationKey, StaffLogin, CustomerId and Action. The factory assigns all
 * five through the setters. Each setter acts only when the new value differs: it reports the
 * pending change, validates nullability with StructuralObject.SetValidValue, stores, then reports
 * the completed change. No property is derived from another, so the values are kept exactly as
 * given.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {

    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Interfaces;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptQuickLinkChangeInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ShptQuickLinkChangeInput : BusinessEntity {

        #region Factory Method
    	/// <summary>
    	/// Create a new ShptQuickLinkChangeInput object.
    	/// </summary>
    	/// <param name="InternalKey">Initial value of the InternalKey property.</param>
    	/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    	/// <param name="StaffLogin">Initial value of the StaffLogin property.</param>
    	/// <param name="CustomerId">Initial value of the CustomerId property.</param>
    	/// <param name="Action">Initial value of the Action property.</param>
        public static ShptQuickLinkChangeInput CreateShptQuickLinkChangeInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String StaffLogin, global::System.String CustomerId, global::System.String Action) {
            // Every field starts null, so null arguments match the current values and skip
            // validation; even a null InternalKey is accepted here.
            ShptQuickLinkChangeInput shptQuickLinkChangeInput = new ShptQuickLinkChangeInput();
            shptQuickLinkChangeInput.InternalKey = InternalKey;
            shptQuickLinkChangeInput.NavigationKey = NavigationKey;
            shptQuickLinkChangeInput.StaffLogin = StaffLogin;
            shptQuickLinkChangeInput.CustomerId = CustomerId;
            // Action is stored as any string; nothing here restricts it to a fixed set of values.
            shptQuickLinkChangeInput.Action = Action;
            // The object is returned without being attached to any context.
            return shptQuickLinkChangeInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // The comparison is by content, so setting the same key text again raises no
                // notifications.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false rejects null: replacing "K1" with null throws after the
                    // changing notice and leaves "K1" in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// The only non-nullable field of this type, and its entity key.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets NavigationKey be cleared to null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StaffLogin
        {
            get
            {
                return _StaffLogin;
            }
            set
            {
                // Only differing values pass; null over null and "a" over "a" are both no-ops.
                if (_StaffLogin != value)
                {
                    this.ReportPropertyChanging("StaffLogin");
                    // Nullable, so null causes no exception.
                    _StaffLogin = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StaffLogin");
                }
            }
        }
        private global::System.String _StaffLogin;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerId
        {
            get
            {
                return _CustomerId;
            }
            set
            {
                if (_CustomerId != value)
                {
                    this.ReportPropertyChanging("CustomerId");
                    // Here CustomerId is nullable and not part of the key, unlike in ShptMyMember.
                    _CustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CustomerId");
                }
            }
        }
        private global::System.String _CustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Action
        {
            get
            {
                return _Action;
            }
            set
            {
                // Nothing else is recomputed when Action changes; only the two notifications are
                // raised.
                if (_Action != value)
                {
                    this.ReportPropertyChanging("Action");
                    // Passing true permits null, so Action may be absent.
                    _Action = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Action");
                }
            }
        }
        /// <summary>
        /// Backing field; it is null until a non-null value is assigned.
        /// </summary>
        private global::System.String _Action;

        #endregion
    }
}
