/*
 * Defines an Entity Framework entity with one non-nullable entity key, InternalKey, six nullable
 * strings and a nullable operationResult flag. The static factory builds an instance and passes
 * every value through the public setters, so construction takes the same path as any later edit.
 * Each setter compares, reports the pending change, validates through
 * StructuralObject.SetValidValue, stores, and then reports the completed change, in that order.
 * The DataContract attribute with IsReference=true keeps object identity when the entity is
 * serialized, and Serializable allows binary serialization.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {

    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Interfaces;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptMemberSearchOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ShptMemberSearchOutput : BusinessEntity {

        #region Factory Method
    	/// <summary>
    	/// Create a new ShptMemberSearchOutput object.
    	/// </summary>
    	/// <param name="InternalKey">Initial value of the InternalKey property.</param>
    	/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    	/// <param name="CustomerId">Initial value of the CustomerId property.</param>
    	/// <param name="Organization">Initial value of the Organization property.</param>
    	/// <param name="Parent">Initial value of the Parent property.</param>
    	/// <param name="SiteCollection">Initial value of the SiteCollection property.</param>
    	/// <param name="SiteUrl">Initial value of the SiteUrl property.</param>
    	/// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ShptMemberSearchOutput CreateShptMemberSearchOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerId, global::System.String Organization, global::System.String Parent, global::System.String SiteCollection, global::System.String SiteUrl, global::System.Boolean operationResult) {
            // A new instance starts with every field null, so a null string argument equals the
            // current value and its setter skips validation entirely. For example,
            // CreateShptMemberSearchOutput(null, ...) does not throw even though InternalKey is
            // declared non-nullable.
            ShptMemberSearchOutput shptMemberSearchOutput = new ShptMemberSearchOutput();
            // The order of these assignments does not matter, because no setter reads any other
            // field.
            shptMemberSearchOutput.InternalKey = InternalKey;
            shptMemberSearchOutput.NavigationKey = NavigationKey;
            shptMemberSearchOutput.CustomerId = CustomerId;
            shptMemberSearchOutput.Organization = Organization;
            shptMemberSearchOutput.Parent = Parent;
            shptMemberSearchOutput.SiteCollection = SiteCollection;
            shptMemberSearchOutput.SiteUrl = SiteUrl;
            // The bool argument is implicitly converted to bool?, so after the factory runs
            // operationResult is always true or false, never null. Because the field starts null,
            // this assignment always raises both change notifications.
            shptMemberSearchOutput.operationResult = operationResult;
            // The method only builds the object; it does not add it to any context or object set.
            return shptMemberSearchOutput;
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
                // String != compares contents, so assigning an equal string held in a different
                // instance does nothing and raises no notifications.
                if (_InternalKey != value)
                {
                    // The changing notice goes out while the field still holds the old value,
                    // which is why it comes before the assignment.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null. Example: with InternalKey
                    // "K1", setting null passes the comparison and reports the pending change,
                    // then throws. The field keeps "K1" and no changed notice follows.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This line runs only if validation succeeded, so listeners never see a
                    // changed notice for a rejected value.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key; it is null until the first non-null assignment, and in
        /// this code only the setter writes it.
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
                // Moving from "A" to null counts as a change here and is allowed, because this
                // property is nullable.
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so NavigationKey can be cleared after it has
                    // been set.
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
        public global::System.String CustomerId
        {
            get
            {
                return _CustomerId;
            }
            set
            {
                // This uses the same value comparison as the key, so writing the current
                // CustomerId again raises no notifications.
                if (_CustomerId != value)
                {
                    this.ReportPropertyChanging("CustomerId");
                    // Because the property is nullable, a null CustomerId is stored without error,
                    // unlike InternalKey.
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
        public global::System.String Organization
        {
            get
            {
                return _Organization;
            }
            set
            {
                if (_Organization != value)
                {
                    this.ReportPropertyChanging("Organization");
                    // Null is accepted and simply replaces any earlier Organization string.
                    _Organization = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Organization");
                }
            }
        }
        private global::System.String _Organization;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Parent
        {
            get
            {
                return _Parent;
            }
            set
            {
                if (_Parent != value)
                {
                    this.ReportPropertyChanging("Parent");
                    // Null is accepted; the value is only a string, and nothing here checks it
                    // against another entity.
                    _Parent = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Parent");
                }
            }
        }
        private global::System.String _Parent;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SiteCollection
        {
            get
            {
                return _SiteCollection;
            }
            set
            {
                if (_SiteCollection != value)
                {
                    this.ReportPropertyChanging("SiteCollection");
                    // Null is accepted, as for the other non-key strings.
                    _SiteCollection = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SiteCollection");
                }
            }
        }
        private global::System.String _SiteCollection;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SiteUrl
        {
            get
            {
                return _SiteUrl;
            }
            set
            {
                if (_SiteUrl != value)
                {
                    this.ReportPropertyChanging("SiteUrl");
                    // No URL format check is made; SetValidValue with true only decides whether
                    // null is allowed.
                    _SiteUrl = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SiteUrl");
                }
            }
        }
        private global::System.String _SiteUrl;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted != on bool? treats null and false as different. Going from null to
                // false raises notifications, while writing true over true does not.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The bool? overload of SetValidValue has no nullability flag and returns the
                    // value unchanged, so null, true and false are all stored.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Objects made by the factory always hold a non-null value here, but the setter may later
        /// store null.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
    }
}
