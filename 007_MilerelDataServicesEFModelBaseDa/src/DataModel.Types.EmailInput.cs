/*
 * Carries a single email identifier, plus the InternalKey and NavigationKey pair, as an Entity
 * Framework entity, with a factory that fills all three through the property setters. Each setter
 * does nothing when the value is unchanged. Otherwise it wraps the store in ReportPropertyChanging
 * and ReportPropertyChanged so change tracking records the edit.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="EmailInput")]
    [global::System.Serializable()]
    public class EmailInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new EmailInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="emailId">Initial value of the EmailId property.</param>

        public static EmailInput CreateEmailInput(global::System.String internalKey, global::System.String navigationKey, global::System.String emailId)
        {
            // Because the factory goes through the setters, a null internalKey matches the field's
            // initial null on this fresh object and is accepted without reaching SetValidValue.
            EmailInput emailInput = new EmailInput();
            emailInput.InternalKey = internalKey;
            emailInput.NavigationKey = navigationKey;
            emailInput.EmailId = emailId;
            return emailInput;
        }
        #endregion
        #region Primitive Properties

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
                if (_InternalKey != value)
                {
                    // Changing must come before the field is overwritten and Changed after it, so
                    // the tracker captures the old value first; these three lines must keep this
                    // order.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable, so replacing a set key with
                    // null throws instead of storing it.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmailId
        {
            get
            {
                return _EmailId;
            }
            set
            {
                // Strings compare by content here, so reassigning the same email identifier is a
                // no-op that sends no notifications.
                if (_EmailId != value)
                {
                    this.ReportPropertyChanging("EmailId");
                    // Passing true accepts null, so an EmailInput can exist with no EmailId.
                    _EmailId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EmailId");
                }
            }
        }
        private global::System.String _EmailId;

        #endregion
    }

    #endregion
    
}
