/*
 * Defines an Entity Framework entity of five strings: InternalKey, the only non-nullable entity
 * key, plus nullable NavigationKey, StaffLogin, Origin and Status. The factory assigns each
 * argument through its setter, so construction and later edits share one path. Every setter
 * compares by content and returns quietly on an equal value. Otherwise it reports the pending
 * change, validates nullability with StructuralObject.SetValidValue, stores, and reports the
 * completed change. No property depends on another.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {

    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Interfaces;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptSubDefaultChangeInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ShptSubDefaultChangeInput : BusinessEntity {

        #region Factory Method
    	/// <summary>
    	/// Create a new ShptSubDefaultChangeInput object.
    	/// </summary>
    	/// <param name="InternalKey">Initial value of the InternalKey property.</param>
    	/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    	/// <param name="StaffLogin">Initial value of the StaffLogin property.</param>
    	/// <param name="Origin">Initial value of the Origin property.</param>
    	/// <param name="Status">Initial value of the Status property.</param>
        public static ShptSubDefaultChangeInput CreateShptSubDefaultChangeInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String StaffLogin, global::System.String Origin, global::System.String Status) {
            // All fields of a new instance are null, so null arguments skip validation; a null
            // InternalKey is therefore accepted by the factory.
            ShptSubDefaultChangeInput shptSubDefaultChangeInput = new ShptSubDefaultChangeInput();
            shptSubDefaultChangeInput.InternalKey = InternalKey;
            shptSubDefaultChangeInput.NavigationKey = NavigationKey;
            // StaffLogin is nullable here, so a null argument is always accepted.
            shptSubDefaultChangeInput.StaffLogin = StaffLogin;
            shptSubDefaultChangeInput.Origin = Origin;
            // Status is stored as any string; no set of allowed values is checked here.
            shptSubDefaultChangeInput.Status = Status;
            // The object is returned without being added to any context.
            return shptSubDefaultChangeInput;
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
                // Assigning equal key text causes no notifications.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Example: key "K1" set to null passes the comparison and raises the changing
                    // notice, then SetValidValue throws. "K1" remains, and no changed notice is
                    // raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Entity key field; it is null until the first non-null assignment.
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
                    // Passing true allows NavigationKey to be cleared.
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
                // Only a different StaffLogin triggers notifications.
                if (_StaffLogin != value)
                {
                    this.ReportPropertyChanging("StaffLogin");
                    // Nullable, so null is stored without error.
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
        public global::System.String Origin
        {
            get
            {
                return _Origin;
            }
            set
            {
                // The comparison is by content, so "X" replacing "X" is ignored.
                if (_Origin != value)
                {
                    this.ReportPropertyChanging("Origin");
                    // Origin is nullable and is not checked against any other field.
                    _Origin = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Origin");
                }
            }
        }
        private global::System.String _Origin;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                // As with the other strings, this is a no-op when the value is unchanged.
                if (_Status != value)
                {
                    this.ReportPropertyChanging("Status");
                    // Passing true permits a null Status.
                    _Status = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Status");
                }
            }
        }
        /// <summary>
        /// Backing field; it is null until a non-null value is assigned.
        /// </summary>
        private global::System.String _Status;

        #endregion
    }
}
